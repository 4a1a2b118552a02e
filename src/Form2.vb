Public Class Form2
    'Writes the edited text back to the game's motd.txt, the file Form1 opened it from
    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        Dim fso As New System.IO.StreamWriter(My.Computer.FileSystem.CurrentDirectory & Form1.gamepath & "\motd.txt", False, System.Text.Encoding.Default)
        fso.Write(TextBox1.Text)
        fso.Close()
    End Sub
End Class
