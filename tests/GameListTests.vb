''' <summary>Choosing a game in GameBox: the map list, the edit buttons and the installed check.</summary>
Public Class GameListTests

    ''' <summary>
    ''' The extra a.b.bsp appears as a, so a map name is cut at its first dot, not its last.
    ''' </summary>
    <Fact>
    Public Sub ChoosingAGameListsItsMapsAndTurnsTheEditButtonsOn()
        Using folder As New ServerFolder()
            IO.File.WriteAllText(folder.PathOf("orangebox/tf/maps/a.b.bsp"), "")
            Dim shown = ServerFolder.Answer(Sub() folder.Choose("Team Fortress 2"))
            Assert.Empty(shown)
            ' List1 order is not asserted, so the items are sorted before comparing.
            Dim maps = folder.Main.List1.Items.Cast(Of String)().OrderBy(Function(m) m).ToArray()
            Assert.Equal(New String() {"a", "cp_dustbowl", "ctf_2fort", "pl_goldrush"}, maps)
            Assert.True(folder.Main.editservercfg.Enabled AndAlso folder.Main.editmotd.Enabled AndAlso folder.Main.editmaplist.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub AGameWithoutServerDllIsNotInstalled()
        Using folder As New ServerFolder()
            ' Removing only server.dll makes the game count as not installed: one box, an empty
            ' map list and every edit button off.
            IO.File.Delete(folder.PathOf("orangebox/tf/bin/server.dll"))
            Dim shown = ServerFolder.Answer(Sub() folder.Choose("Team Fortress 2"))
            Assert.Equal(New String() {"Game is not installed or can not be found in current directory!"}, shown)
            Assert.Empty(folder.Main.List1.Items)
            Assert.False(folder.Main.editservercfg.Enabled OrElse folder.Main.editmotd.Enabled OrElse folder.Main.editmaplist.Enabled)
        End Using
    End Sub
End Class
