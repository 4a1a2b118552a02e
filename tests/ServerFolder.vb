<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A temporary copy of stubs/srcds made the working directory, with Form1 shown as the program
''' makes it (its default instance). Dispose closes every window and removes the folder.
''' </summary>
Public NotInheritable Class ServerFolder
    Implements IDisposable

    Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Public ReadOnly Main As MSS.Form1
    Private ReadOnly before As String = Directory.GetCurrentDirectory()

    Public Sub New()
        Dim stubs = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(stubs, "stubs", "srcds"))
            stubs = Path.GetDirectoryName(stubs.TrimEnd("/"c))
        Loop
        CopyTree(Path.Combine(stubs, "stubs", "srcds"), Root)
        Directory.SetCurrentDirectory(Root)
        Main = MSS.My.Forms.Form1
        Main.Show()
    End Sub

    Private Shared Sub CopyTree(ByVal source As String, ByVal target As String)
        Directory.CreateDirectory(target)
        For Each name In Directory.GetFiles(source)
            File.Copy(name, Path.Combine(target, Path.GetFileName(name)))
        Next
        For Each folder In Directory.GetDirectories(source)
            CopyTree(folder, Path.Combine(target, Path.GetFileName(folder)))
        Next
    End Sub

    ''' <summary>A path below the folder, written with / between its parts.</summary>
    Public Function PathOf(ByVal relative As String) As String
        Return Path.Combine(Root, relative)
    End Function

    ''' <summary>Picks a game in GameBox as the user does from its list.</summary>
    Public Sub Choose(ByVal game As String)
        Main.GameBox.SelectedIndex = Main.GameBox.FindStringExact(game)
    End Sub

    ''' <summary>Picks the map and types the fields in the order the window enables them.</summary>
    Public Sub Fill(ByVal map As String, ByVal players As String, ByVal port As String, ByVal rate As String)
        Main.List1.SelectedItem = map
        Main.maxplayers.Text = players
        Main.portset.Text = port
        Main.tickrate.Text = rate
    End Sub

    ''' <summary>
    ''' Runs action while a timer answers every message box it opens with reply; returns the texts
    ''' of the boxes in the order shown.
    ''' </summary>
    Public Shared Function Answer(ByVal action As Action, Optional ByVal reply As DialogResult = DialogResult.OK) As List(Of String)
        Dim shown As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                    If answered.Add(box) Then
                        shown.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                        box.DialogResult = reply
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return shown
    End Function

    ''' <summary>Waits up to ten seconds for the stand-in srcds.exe to log count lines.</summary>
    Public Function WaitForLog(ByVal count As Integer) As String()
        Dim log = PathOf("srcds.log")
        For i = 1 To 200
            If File.Exists(log) AndAlso File.ReadAllLines(log).Length >= count Then Exit For
            Threading.Thread.Sleep(50)
        Next
        Return If(File.Exists(log), File.ReadAllLines(log), New String() {})
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each window In Application.OpenForms.Cast(Of Form)().ToList()
            window.Dispose()
        Next
        Directory.SetCurrentDirectory(before)
        Directory.Delete(Root, True)
    End Sub
End Class
