''' <summary>Start Server checks the fields and runs the stand-in srcds.exe with the command line.</summary>
Public Class StartServerTests

    ''' <summary>
    ''' Deleting the top-level srcds.exe means the logged lines can only come from
    ''' orangebox/srcds.exe.
    ''' </summary>
    <Fact>
    Public Sub StartServerRunsTheOrangeboxServerFromTheButtonAndTheMenu()
        Using folder As New ServerFolder()
            File.Delete(folder.PathOf("srcds.exe"))
            folder.Choose("Team Fortress 2")
            folder.Fill("ctf_2fort", "24", "27015", "66")
            Assert.Empty(ServerFolder.Answer(Sub() folder.Main.start.PerformClick()))
            ' The first launch must finish logging before the menu item launches again, so the
            ' second run adds a second line.
            folder.WaitForLog(1)
            Assert.Empty(ServerFolder.Answer(Sub() folder.Main.StartServerToolStripMenuItem.PerformClick()))
            ' The button and the menu item must build the same command line from the filled
            ' fields.
            Dim line = "-console -game tf +map ctf_2fort -maxplayers 24 -port 27015 -tickrate 66 -autoupdate"
            Assert.Equal(New String() {line, line}, folder.WaitForLog(2))
        End Using
    End Sub

    ''' <summary>
    ''' Here orangebox/srcds.exe is removed instead, so the logged line proves Counter-Strike:Source
    ''' runs the top-level executable with game cstrike.
    ''' </summary>
    <Fact>
    Public Sub CounterStrikeRunsTheServerAtTheTopOfTheFolder()
        Using folder As New ServerFolder()
            File.Delete(folder.PathOf("orangebox/srcds.exe"))
            folder.Choose("Counter-Strike:Source")
            folder.Fill("de_dust2", "16", "27016", "")
            Assert.Empty(ServerFolder.Answer(Sub() folder.Main.start.PerformClick()))
            ' The stand-in logs its arguments joined by single spaces, so the empty tickrate leaves "-tickrate" alone.
            Assert.Equal(New String() {"-console -game cstrike +map de_dust2 -maxplayers 16 -port 27016 -tickrate -autoupdate"}, folder.WaitForLog(1))
        End Using
    End Sub

    ''' <summary>
    ''' Each failed check shows a single box and starts nothing; a missing map is reported before
    ''' the field checks.
    ''' </summary>
    <Fact>
    Public Sub StartChecksStopAtTheFirstProblemAndStartNothing()
        Using folder As New ServerFolder()
            folder.Choose("Team Fortress 2")
            folder.Main.maxplayers.Text = "24"
            folder.Main.portset.Text = "27015"
            Assert.Equal(New String() {"Please Select Map!"}, ServerFolder.Answer(Sub() folder.Main.start.PerformClick()))
            ' A letter in the port fails the number check, and a decimal tickrate on the next line
            ' fails it too, through the menu item as well.
            folder.Fill("ctf_2fort", "24", "abc", "66")
            Assert.Equal(New String() {"Max Players, Port and Tickrate must be numbers!"}, ServerFolder.Answer(Sub() folder.Main.start.PerformClick()))
            folder.Fill("ctf_2fort", "24", "27015", "6.6")
            Assert.Equal(New String() {"Max Players, Port and Tickrate must be numbers!"}, ServerFolder.Answer(Sub() folder.Main.StartServerToolStripMenuItem.PerformClick()))
            ' The tickrate is still 6.6 here, so getting the max players box shows the empty check
            ' runs before the number check.
            folder.Main.maxplayers.Text = ""
            Assert.Equal(New String() {"Please Select Max Players!"}, ServerFolder.Answer(Sub() folder.Main.start.PerformClick()))
            ' No log file means none of the refused starts ran the server.
            Assert.False(File.Exists(folder.PathOf("srcds.log")))
        End Using
    End Sub

    <Fact>
    Public Sub ClearAllEmptiesTheFormAndTurnsTheControlsOff()
        Using folder As New ServerFolder()
            folder.Choose("Team Fortress 2")
            folder.Fill("ctf_2fort", "24", "27015", "66")
            folder.Main.ClearToolStripMenuItem.PerformClick()
            Dim main = folder.Main
            Assert.Empty(main.List1.Items)
            Assert.Equal("", main.maxplayers.Text & main.portset.Text & main.tickrate.Text)
            ' Control.Name is the failure message, so a failure names the control that is still
            ' enabled.
            For Each control As Control In {main.maxplayers, main.portset, main.tickrate, main.start, main.editservercfg, main.editmotd, main.editmaplist}
                Assert.False(control.Enabled, control.Name)
            Next
            Assert.False(main.StartServerToolStripMenuItem.Enabled)
        End Using
    End Sub
End Class
