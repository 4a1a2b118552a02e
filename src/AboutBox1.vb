Public Class AboutBox1
    'Reads the product name and version from the assembly
    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelProductName.Text = My.Application.Info.ProductName
        LabelVersion.Text = "Version " & My.Application.Info.Version.ToString()
    End Sub
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Me.Close()
    End Sub
End Class
