''' <summary>The three edit buttons open a game's file in its editor window, and Save writes it back.</summary>
Public Class EditorTests

    ''' <summary>
    ''' Runs once for each game row; both games keep server.cfg in a cfg folder under the game
    ''' folder, so one path shape fits both.
    ''' </summary>
    <Theory>
    <InlineData("Team Fortress 2", "orangebox/tf")>
    <InlineData("Age Of Chivalry", "orangebox/ageofchivalry")>
    Public Sub EditServerConfigShowsTheFileAndSaveWritesItBack(ByVal game As String, ByVal gameFolder As String)
        ' Each test gets a fresh copy of the server folder as the working directory; Using
        ' disposes it, closing windows and deleting the copy even when an assertion fails.
        Using folder As New ServerFolder()
            Dim cfg = folder.PathOf(gameFolder & "/cfg/server.cfg")
            ' Known text is written first so the editor contents can prove this exact file was
            ' read.
            File.WriteAllText(cfg, "hostname old")
            folder.Choose(game)
            ' Answer returns the text of every message box opened during the click, so an empty
            ' list means the editor opened with no prompt or error.
            Assert.Empty(ServerFolder.Answer(Sub() folder.Main.editservercfg.PerformClick()))
            Dim editor = MSS.My.Forms.Form3
            Assert.True(editor.Visible)
            Assert.Equal("hostname old", editor.TextBox1.Text)
            editor.TextBox1.Text = "hostname new"
            ' Save overwrites rather than appends, so reading the file back yields exactly the new
            ' text.
            editor.save.PerformClick()
            Assert.Equal("hostname new", File.ReadAllText(cfg))
        End Using
    End Sub

    ''' <summary>
    ''' The test relies on the copied folder having no mapcycle.txt for these games at the start.
    ''' </summary>
    <Theory>
    <InlineData("Team Fortress 2", "orangebox/tf")>
    <InlineData("Age Of Chivalry", "orangebox/ageofchivalry")>
    Public Sub EditMapCycleCreatesTheMissingFileOnlyWhenAnsweredYesAndReopensIt(ByVal game As String, ByVal gameFolder As String)
        Using folder As New ServerFolder()
            Dim cycle = folder.PathOf(gameFolder & "/mapcycle.txt")
            folder.Choose(game)
            ' Answering No must show the offer and then a warning, in that order, and create no
            ' file.
            Dim shown = ServerFolder.Answer(Sub() folder.Main.editmaplist.PerformClick(), DialogResult.No)
            Assert.Equal(New String() {"No mapcycle file was found. Would you like to create one?", "Your server will not have a mapcycle!"}, shown)
            Assert.False(File.Exists(cycle))
            ' Answering Yes creates the file with a fixed placeholder line and opens it in Form5
            ' with that same text.
            ServerFolder.Answer(Sub() folder.Main.editmaplist.PerformClick(), DialogResult.Yes)
            Dim placeholder = "< Enter map name to be used on the server (Delete This Text) >"
            Assert.Equal(placeholder, File.ReadAllText(cycle))
            Assert.Equal(placeholder, MSS.My.Forms.Form5.TextBox1.Text)
            MSS.My.Forms.Form5.TextBox1.Text = "ctf_2fort"
            MSS.My.Forms.Form5.save.PerformClick()
            Assert.Equal("ctf_2fort", File.ReadAllText(cycle))
            ' Once the file exists, the button opens it with no prompt, and Form5 shows the saved
            ' text instead of the placeholder.
            Assert.Empty(ServerFolder.Answer(Sub() folder.Main.editmaplist.PerformClick()))
            Assert.Equal("ctf_2fort", MSS.My.Forms.Form5.TextBox1.Text)
            ' A second save checks that the reopened editor still writes back to the same file.
            MSS.My.Forms.Form5.TextBox1.Text = "cp_dustbowl"
            MSS.My.Forms.Form5.save.PerformClick()
            Assert.Equal("cp_dustbowl", File.ReadAllText(cycle))
        End Using
    End Sub

    ''' <summary>
    ''' The test builds the left4dead2/left4dead2 tree itself, including the empty bin/server.dll
    ''' that the installed check looks for.
    ''' </summary>
    <Fact>
    Public Sub EditServerConfigForLeft4Dead2UsesSettingsDefaultInForm4()
        Using folder As New ServerFolder()
            Directory.CreateDirectory(folder.PathOf("left4dead2/left4dead2/bin"))
            Directory.CreateDirectory(folder.PathOf("left4dead2/left4dead2/cfg"))
            File.WriteAllText(folder.PathOf("left4dead2/left4dead2/bin/server.dll"), "")
            Dim scr = folder.PathOf("left4dead2/left4dead2/cfg/settings_default.scr")
            File.WriteAllText(scr, "old")
            folder.Choose("Left 4 Dead 2")
            ' For this game the server config button opens settings_default.scr in Form4, not
            ' server.cfg in Form3.
            Assert.Empty(ServerFolder.Answer(Sub() folder.Main.editservercfg.PerformClick()))
            Assert.Equal("old", MSS.My.Forms.Form4.TextBox1.Text)
            MSS.My.Forms.Form4.TextBox1.Text = "new"
            MSS.My.Forms.Form4.save.PerformClick()
            Assert.Equal("new", File.ReadAllText(scr))
        End Using
    End Sub

    <Theory>
    <InlineData("Team Fortress 2", "orangebox/tf")>
    <InlineData("Age Of Chivalry", "orangebox/ageofchivalry")>
    Public Sub EditMotdSavesThroughForm2AndGarrysModOnlyShowsANotice(ByVal game As String, ByVal gameFolder As String)
        Using folder As New ServerFolder()
            Dim motd = folder.PathOf(gameFolder & "/motd.txt")
            File.WriteAllText(motd, "<p>old</p>")
            folder.Choose(game)
            Assert.Empty(ServerFolder.Answer(Sub() folder.Main.editmotd.PerformClick()))
            Assert.Equal("<p>old</p>", MSS.My.Forms.Form2.TextBox1.Text)
            MSS.My.Forms.Form2.TextBox1.Text = "<p>new</p>"
            MSS.My.Forms.Form2.save.PerformClick()
            Assert.Equal("<p>new</p>", File.ReadAllText(motd))

            ' Garrys Mod only needs its folder and an empty gameinfo.txt here for choosing it to
            ' raise no not-installed box.
            Directory.CreateDirectory(folder.PathOf("orangebox/garrysmod"))
            File.WriteAllText(folder.PathOf("orangebox/garrysmod/gameinfo.txt"), "")
            ' Choosing and clicking run inside one Answer so boxes from either step are captured;
            ' only the notice may appear.
            Dim shown = ServerFolder.Answer(Sub()
                                                folder.Choose("Garrys Mod")
                                                folder.Main.editmotd.PerformClick()
                                            End Sub)
            Assert.Equal(New String() {"Garrys Mod does not use standard motd's."}, shown)
            ' The notice takes the place of an editor, so no motd.txt gets written for Garrys Mod.
            Assert.False(File.Exists(folder.PathOf("orangebox/garrysmod/motd.txt")))
        End Using
    End Sub
End Class
