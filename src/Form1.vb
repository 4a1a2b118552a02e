' Drives one window that launches a dedicated game server from folders under the current working
' directory. Choosing an entry in GameBox sets three shared fields (game, gamepath, ob), fills
' List1 with the .bsp map names found in that game's maps folder and checks for the game's server
' files; every later handler reads those fields to build paths. The max-players, port and tickrate
' boxes and the start controls are unlocked one after another by change handlers. The start button
' and the start menu item validate the inputs and run srcds.exe with a command line built from
' them. Three edit buttons open or create a config file, motd.txt and mapcycle.txt in the game
' folder and load their text into other forms.
Imports System.Text
Imports System.IO
Public Class Form1
    'Declares the variables for use in the run of Monster's Server Starter
    Private game As String
    ''' <summary>
    ''' Folder, relative to the current directory, that holds srcds.exe for the chosen game. It is
    ''' an empty string when the executable sits in the current directory itself, otherwise a path
    ''' with a leading backslash such as "\orangebox", so Current &amp; ob &amp; "\srcds.exe" always
    ''' forms a full path. In every block that sets it, ob is the leading part of gamepath.
    ''' </summary>
    Private ob As String
    ''' <summary>
    ''' Game folder relative to the current directory, always with a leading backslash and no
    ''' trailing one, such as "\orangebox\tf". The map scan prefixes "." and the edit handlers
    ''' prefix the full current directory, so both resolve to the same folder as long as the working
    ''' directory does not change in between.
    ''' </summary>
    Public gamepath As String

    'Sets up everthing when a game folder is selected
    Private Sub GameBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GameBox.SelectedIndexChanged
        'Clears Map, MaxPlayers, Port, Tickrate, and port values when Game is changed.
        List1.Items.Clear()
        ' Clearing a non-empty box raises maxplayers_TextChanged, which enables portset and, if a
        ' port is still typed, enables the start controls. The two lines below that disable start
        ' and its menu item therefore have to run after this call, or launching would stay enabled
        ' for a game whose map list was just emptied.
        maxplayers.Clear()
        maxplayers.Text = ""
        ' Max players stays locked until a map is picked, because List1_SelectedIndexChanged is
        ' what enables it; this keeps the unlock order game, map, players, port.
        maxplayers.Enabled = False
        ' Start stays off until port_TextChanged or maxplayers_TextChanged turns it back on after
        ' new input.
        start.Enabled = False
        StartServerToolStripMenuItem.Enabled = False
        'If Gamebox is set to Age Of Chivalry then it preforms the included actions.
        If GameBox.Text = "Age Of Chivalry" Then
            ' Each block follows the same steps: enable the three edit buttons, set game, gamepath
            ' and ob, list the maps, then run the install check that can undo the buttons and the
            ' list. The edit buttons are not reset before the blocks, so if no name matches they
            ' keep whatever state they had.
            editmotd.Enabled = True
            editservercfg.Enabled = True
            editmaplist.Enabled = True
            ' For this name the launch path becomes .\orangebox\srcds.exe with -game
            ' ageofchivalry, and maps are read from .\orangebox\ageofchivalry\maps.
            game = "ageofchivalry"
            gamepath = "\orangebox\ageofchivalry"
            ob = "\orangebox"
            ' Dir$ with a pattern starts a new enumeration; each argument-less Dir() returns the
            ' next match and an empty string when none are left, so Len(file) becoming 0 ends the
            ' loop. With no .bsp files at all the first call already returns an empty string and
            ' the list stays empty.
            Dim file As String
            'Lists the maps found in the game's maps folder
            file = Dir$("." & gamepath & "\maps\" & "*.bsp", FileAttribute.Normal)
            ' Retrieve first entry.
            Do While Len(file)
                ' Keeps the text before the first dot: for "arena.bsp" InStr returns 6 and
                ' Mid(file, 1, 5) gives "arena", the name later passed after +map. A file named
                ' "a.b.bsp" would be listed as "a".
                List1.Items.Add(Mid(file, 1, InStr(file, ".") - 1))
                ' Get next entry.
                file = Dir()
            Loop
            'Checks that the game is installed in the current directory
            If Dir("." & gamepath & "\bin\" & "server.dll", FileAttribute.Normal) = "" Then
                ' The install check calls Dir again, which restarts the single enumeration Dir
                ' keeps; it runs only after the map loop has finished, so the listing is not cut
                ' short. On failure the listed maps are removed and the edit buttons turned off,
                ' but game, gamepath and ob keep the values just set.
                List1.Items.Clear()
                editmotd.Enabled = False
                editmaplist.Enabled = False
                editservercfg.Enabled = False
                MsgBox("Game is not installed or can not be found in current directory!")
            End If
        End If
        ' The name tests are separate If statements, not ElseIf, so each is evaluated on every
        ' change; since the names differ, at most one block runs.
        If GameBox.Text = "Counter-Strike:Source" Then
            editmotd.Enabled = True
            editservercfg.Enabled = True
            editmaplist.Enabled = True
            ' ob is empty here, so the launch runs srcds.exe straight from the current directory,
            ' and maps come from .\cstrike\maps.
            game = "cstrike"
            gamepath = "\cstrike"
            ob = ""
            Dim file As String
            'Lists the maps found in the game's maps folder
            file = Dir$("." & gamepath & "\maps\" & "*.bsp", FileAttribute.Normal)
            ' Retrieve first entry.
            Do While Len(file)
                List1.Items.Add(Mid(file, 1, InStr(file, ".") - 1))
                ' Get next entry.
                file = Dir()
            Loop
            'Checks that the game is installed in the current directory
            If Dir("." & gamepath & "\bin\" & "server.dll", FileAttribute.Normal) = "" Then
                ' The failure handling matches the first block: no server.dll under .\cstrike\bin
                ' means the map list is dropped and editing is turned off.
                editmotd.Enabled = False
                editservercfg.Enabled = False
                editmaplist.Enabled = False
                List1.Items.Clear()
                MsgBox("Game is not installed or can not be found in current directory!")
            End If
        End If
        If GameBox.Text = "Day Of Defeat:Source" Then
            editmotd.Enabled = True
            editservercfg.Enabled = True
            editmaplist.Enabled = True
            ' Launches .\orangebox\srcds.exe with -game dod; maps come from .\orangebox\dod\maps
            ' and the server.dll test looks in .\orangebox\dod\bin.
            game = "dod"
            gamepath = "\orangebox\dod"
            ob = "\orangebox"
            Dim file As String
            'Lists the maps found in the game's maps folder
            file = Dir$("." & gamepath & "\maps\" & "*.bsp", FileAttribute.Normal)
            ' Retrieve first entry.
            Do While Len(file)
                List1.Items.Add(Mid(file, 1, InStr(file, ".") - 1))
                ' Get next entry.
                file = Dir()
            Loop
            'Checks that the game is installed in the current directory
            If Dir("." & gamepath & "\bin\" & "server.dll", FileAttribute.Normal) = "" Then
                editmotd.Enabled = False
                editservercfg.Enabled = False
                editmaplist.Enabled = False
                List1.Items.Clear()
                MsgBox("Game is not installed or can not be found in current directory!")
            End If
        End If
        If GameBox.Text = "Garrys Mod" Then
            editmotd.Enabled = True
            editservercfg.Enabled = True
            editmaplist.Enabled = True
            ' Launch path .\orangebox\srcds.exe with -game garrysmod; maps from
            ' .\orangebox\garrysmod\maps.
            game = "garrysmod"
            gamepath = "\orangebox\garrysmod"
            ob = "\orangebox"
            Dim file As String
            'Lists the maps found in the game's maps folder
            file = Dir$("." & gamepath & "\maps\" & "*.bsp", FileAttribute.Normal)
            ' Retrieve first entry.
            Do While Len(file)
                List1.Items.Add(Mid(file, 1, InStr(file, ".") - 1))
                ' Get next entry.
                file = Dir()
            Loop
            'Checks that the game is installed in the current directory
            If Dir("." & gamepath & "\", FileAttribute.Normal) = "" Then
                ' This block's install check tests the game folder itself instead of
                ' bin\server.dll: Dir on a path ending in a backslash returns a file name from
                ' that folder, and an empty string when it yields nothing, which leads here.
                editmotd.Enabled = False
                editservercfg.Enabled = False
                editmaplist.Enabled = False
                List1.Items.Clear()
                MsgBox("Game is not installed or can not be found in current directory!")
            End If
        End If
        If GameBox.Text = "Half-Life 2:Death Match" Then
            editmotd.Enabled = True
            editservercfg.Enabled = True
            editmaplist.Enabled = True
            ' Like the block with ob empty: srcds.exe in the current directory, maps from
            ' .\hl2mp\maps and the server.dll test in .\hl2mp\bin.
            game = "hl2mp"
            gamepath = "\hl2mp"
            ob = ""
            Dim file As String
            'Lists the maps found in the game's maps folder
            file = Dir$("." & gamepath & "\maps\" & "*.bsp", FileAttribute.Normal)
            ' Retrieve first entry.
            Do While Len(file)
                List1.Items.Add(Mid(file, 1, InStr(file, ".") - 1))
                ' Get next entry.
                file = Dir()
            Loop
            'Checks that the game is installed in the current directory
            If Dir("." & gamepath & "\bin\" & "server.dll", FileAttribute.Normal) = "" Then
                editmotd.Enabled = False
                editservercfg.Enabled = False
                editmaplist.Enabled = False
                List1.Items.Clear()
                MsgBox("Game is not installed or can not be found in current directory!")
            End If
        End If
        If GameBox.Text = "Insurgency" Then
            editmotd.Enabled = True
            editservercfg.Enabled = True
            editmaplist.Enabled = True
            ' Also launched from the current directory; the game folder is .\insurgency.
            game = "insurgency"
            gamepath = "\insurgency"
            ob = ""
            Dim file As String
            'Lists the maps found in the game's maps folder
            file = Dir$("." & gamepath & "\maps\" & "*.bsp", FileAttribute.Normal)
            ' Retrieve first entry.
            Do While Len(file)
                List1.Items.Add(Mid(file, 1, InStr(file, ".") - 1))
                ' Get next entry.
                file = Dir()
            Loop
            'Checks that the game is installed in the current directory
            If Dir("." & gamepath & "\bin\" & "server.dll", FileAttribute.Normal) = "" Then
                editmotd.Enabled = False
                editservercfg.Enabled = False
                editmaplist.Enabled = False
                List1.Items.Clear()
                MsgBox("Game is not installed or can not be found in current directory!")
            End If
        End If
        If GameBox.Text = "Left 4 Dead" Then
            editmotd.Enabled = True
            editservercfg.Enabled = True
            editmaplist.Enabled = True
            ' Here ob is "\l4d", so the launch path is .\l4d\srcds.exe and the game folder
            ' .\l4d\left4dead, again with ob as the leading part of gamepath.
            game = "left4dead"
            gamepath = "\l4d\left4dead"
            ob = "\l4d"
            Dim file As String
            'Lists the maps found in the game's maps folder
            file = Dir$("." & gamepath & "\maps\" & "*.bsp", FileAttribute.Normal)
            ' Retrieve first entry.
            Do While Len(file)
                List1.Items.Add(Mid(file, 1, InStr(file, ".") - 1))
                ' Get next entry.
                file = Dir()
            Loop
            'Checks that the game is installed in the current directory
            If Dir("." & gamepath & "\bin\" & "server.dll", FileAttribute.Normal) = "" Then
                editmotd.Enabled = False
                editservercfg.Enabled = False
                editmaplist.Enabled = False
                List1.Items.Clear()
                MsgBox("Game is not installed or can not be found in current directory!")
            End If
        End If
        If GameBox.Text = "Left 4 Dead 2" Then
            editmotd.Enabled = True
            editservercfg.Enabled = True
            editmaplist.Enabled = True
            ' The executable folder and the game folder share a name, giving
            ' .\left4dead2\srcds.exe and maps in .\left4dead2\left4dead2\maps.
            game = "left4dead2"
            gamepath = "\left4dead2\left4dead2"
            ob = "\left4dead2"
            Dim file As String
            'Lists the maps found in the game's maps folder
            file = Dir$("." & gamepath & "\maps\" & "*.bsp", FileAttribute.Normal)
            ' Retrieve first entry.
            Do While Len(file)
                List1.Items.Add(Mid(file, 1, InStr(file, ".") - 1))
                ' Get next entry.
                file = Dir()
            Loop
            'Checks that the game is installed in the current directory
            If Dir("." & gamepath & "\bin\" & "server.dll", FileAttribute.Normal) = "" Then
                editmotd.Enabled = False
                editservercfg.Enabled = False
                editmaplist.Enabled = False
                List1.Items.Clear()
                MsgBox("Game is not installed or can not be found in current directory!")
            End If
        End If
        If GameBox.Text = "Synergy" Then
            editmotd.Enabled = True
            editservercfg.Enabled = True
            editmaplist.Enabled = True
            ' Launch path .\orangebox\srcds.exe with -game synergy; the edit handlers later treat
            ' this name differently for the server config file.
            game = "synergy"
            gamepath = "\orangebox\synergy"
            ob = "\orangebox"
            Dim file As String
            'Lists the maps found in the game's maps folder
            file = Dir$("." & gamepath & "\maps\" & "*.bsp", FileAttribute.Normal)
            ' Retrieve first entry.
            Do While Len(file)
                List1.Items.Add(Mid(file, 1, InStr(file, ".") - 1))
                ' Get next entry.
                file = Dir()
            Loop
            'Checks that the game is installed in the current directory
            If Dir("." & gamepath & "\bin\" & "server.dll", FileAttribute.Normal) = "" Then
                editmotd.Enabled = False
                editservercfg.Enabled = False
                editmaplist.Enabled = False
                List1.Items.Clear()
                MsgBox("Game is not installed or can not be found in current directory!")
            End If
        End If
        If GameBox.Text = "Team Fortress 2" Then
            editmotd.Enabled = True
            editservercfg.Enabled = True
            editmaplist.Enabled = True
            ' Launch path .\orangebox\srcds.exe with -game tf; maps from .\orangebox\tf\maps.
            game = "tf"
            gamepath = "\orangebox\tf"
            ob = "\orangebox"
            Dim file As String
            'Lists the maps found in the game's maps folder
            file = Dir$("." & gamepath & "\maps\" & "*.bsp", FileAttribute.Normal)
            ' Retrieve first entry.
            Do While Len(file)
                List1.Items.Add(Mid(file, 1, InStr(file, ".") - 1))
                ' Get next entry.
                file = Dir()
            Loop
            'Checks that the game is installed in the current directory
            If Dir("." & gamepath & "\bin\" & "server.dll", FileAttribute.Normal) = "" Then
                editmotd.Enabled = False
                editservercfg.Enabled = False
                editmaplist.Enabled = False
                List1.Items.Clear()
                MsgBox("Game is not installed or can not be found in current directory!")
            End If
        End If
        If GameBox.Text = "Zombie Panic:Source" Then
            editmotd.Enabled = True
            editservercfg.Enabled = True
            editmaplist.Enabled = True
            ' Launch path .\orangebox\srcds.exe with -game zps; maps from .\orangebox\zps\maps.
            game = "zps"
            gamepath = "\orangebox\zps"
            ob = "\orangebox"
            Dim file As String
            'Lists the maps found in the game's maps folder
            file = Dir$("." & gamepath & "\maps\" & "*.bsp", FileAttribute.Normal)
            ' Retrieve first entry.
            Do While Len(file)
                List1.Items.Add(Mid(file, 1, InStr(file, ".") - 1))
                ' Get next entry.
                file = Dir()
            Loop
            'Checks that the game is installed in the current directory
            If Dir("." & gamepath & "\bin\" & "server.dll", FileAttribute.Normal) = "" Then
                editmotd.Enabled = False
                editservercfg.Enabled = False
                editmaplist.Enabled = False
                List1.Items.Clear()
                MsgBox("Game is not installed or can not be found in current directory!")
            End If
        End If
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close() 'Exits application.
    End Sub
    ''' <summary>
    ''' Reports whether the text parses as a 32-bit Integer and discards the parsed value. "24" and
    ''' " 24 " pass, "-5" passes as well, while "", "1.5", "24a" and "3000000000" (above
    ''' Integer.MaxValue) fail. Parsing follows the current culture.
    ''' </summary>
    Private Function IsWholeNumber(ByVal value As String) As Boolean
        Dim number As Integer
        Return Integer.TryParse(value, number)
    End Function
    ''' <summary>
    ''' Checks the inputs in a fixed order and shows only the first problem: game, map, max players,
    ''' port, then number format. So an empty max players is reported as missing rather than as not
    ''' numeric, while an empty tickrate passes every check. StartServerToolStripMenuItem_Click
    ''' repeats this logic line for line, so a change to one needs the same change in the other.
    ''' </summary>
    Private Sub start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles start.Click
        'If Game Type is blank
        If GameBox.Text = "" Then
            MsgBox("Please Select Game Type!")
            'If Map is blank
        ElseIf List1.Text = "" Then
            ' List1.Text is empty when no map is selected, which includes the moment after a game
            ' change cleared the list.
            MsgBox("Please Select Map!")
            'If Max Players is (again...) blank
        ElseIf maxplayers.Text = "" Then
            MsgBox("Please Select Max Players!")
        ElseIf portset.Text = "" Then
            MsgBox("Please Select Port! (Not sure? Use 27015)")
        ElseIf Not IsWholeNumber(maxplayers.Text) OrElse Not IsWholeNumber(portset.Text) OrElse (tickrate.Text <> "" AndAlso Not IsWholeNumber(tickrate.Text)) Then
            ' Reached when max players or port is not an Integer, or when tickrate is non-empty
            ' and not one. Values are not range-checked, so a port of 99999 passes and goes onto
            ' the command line.
            MsgBox("Max Players, Port and Tickrate must be numbers!")
        Else
            'Starts the server.
            Dim Current As String = My.Computer.FileSystem.CurrentDirectory
            Dim themap As String
            ' The selected item is one of the strings added by the map scan, so themap is a file
            ' name without its .bsp extension.
            themap = CStr(List1.SelectedItem)
            ' With current directory C:\srv, ob "\orangebox", game "tf", map "arena", 24 players,
            ' port 27015 and tickrate 66 this runs C:\srv\orangebox\srcds.exe -console -game tf
            ' +map arena -maxplayers 24 -port 27015 -tickrate 66 -autoupdate. Shell starts the
            ' process without waiting and returns its id, which is discarded here. An empty
            ' tickrate is concatenated as an empty string after -tickrate.
            Shell(Current & ob & "\srcds.exe -console -game " & game & " +map " & themap & " -maxplayers " & maxplayers.Text & " -port " & portset.Text & " -tickrate " & tickrate.Text & " -autoupdate")
        End If
    End Sub
    Private Sub ProgramDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgramDetailsToolStripMenuItem.Click
        'Opens About Box
        AboutBox1.Show()
    End Sub
    Private Sub porthelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles porthelp.Click
        'Opens Port Help Window
        porthelpwindow.Show()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Opens Tickrate help Window
        tickratewindow.Show()
    End Sub
    ''' <summary>
    ''' Picking a map is the step that unlocks max players; maxplayers_TextChanged then unlocks the
    ''' port box in turn.
    ''' </summary>
    Private Sub List1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged
        'Enables the max player box
        maxplayers.Enabled = True 'Enables the Max Players Box
    End Sub
    Private Sub maxplayers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Enables the box below it
        portset.Enabled = True
    End Sub
    ''' <summary>
    ''' Any change to the port text, including clearing it, enables tickrate and both start
    ''' controls. An empty or non-numeric port is caught afterwards by the start handlers'
    ''' validation, not here.
    ''' </summary>
    Private Sub port_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles portset.TextChanged
        'Enables the box below it and the start server button
        tickrate.Enabled = True
        start.Enabled = True
        StartServerToolStripMenuItem.Enabled = True
    End Sub
    Private Sub tickrate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tickrate.TextChanged

    End Sub
    ''' <summary>
    ''' Menu twin of start_Click with the same checks and the same command line; it also depends on
    ''' game and ob having been set by a GameBox change first.
    ''' </summary>
    Private Sub StartServerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartServerToolStripMenuItem.Click
        'If Game Type is blank
        If GameBox.Text = "" Then
            MsgBox("Please Select Game Type!")
            'If Map is blank
        ElseIf List1.Text = "" Then
            MsgBox("Please Select Map!")
            'If Max Players is (again...) blank
        ElseIf maxplayers.Text = "" Then
            MsgBox("Please Select Max Players!")
        ElseIf portset.Text = "" Then
            MsgBox("Please Select Port! (Not sure? Use 27015)")
        ElseIf Not IsWholeNumber(maxplayers.Text) OrElse Not IsWholeNumber(portset.Text) OrElse (tickrate.Text <> "" AndAlso Not IsWholeNumber(tickrate.Text)) Then
            MsgBox("Max Players, Port and Tickrate must be numbers!")
        Else
            'Starts the server.
            Dim Current As String = My.Computer.FileSystem.CurrentDirectory
            Dim themap As String
            themap = CStr(List1.SelectedItem)
            ' Same argument order and flags as the start button; the two copies must stay
            ' identical for both entry points to launch the same server.
            Shell(Current & ob & "\srcds.exe -console -game " & game & " +map " & themap & " -maxplayers " & maxplayers.Text & " -port " & portset.Text & " -tickrate " & tickrate.Text & " -autoupdate")
        End If
    End Sub
    ''' <summary>
    ''' Resets the input controls to their first-run state. The fields game, gamepath and ob are
    ''' left as they were, so they still hold the last chosen game until GameBox changes again.
    ''' </summary>
    Private Sub ClearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearToolStripMenuItem.Click
        'Clears all the input boxes that a user may have altered
        GameBox.Text = "<Select Game Type>"
        List1.Items.Clear()
        ' Clearing max players raises maxplayers_TextChanged, which enables portset; portset is
        ' turned off again just below, so that step has to stay after this one.
        maxplayers.Text = ""
        maxplayers.Enabled = False
        ' Clearing the port raises port_TextChanged, which enables tickrate and both start
        ' controls; the steps that turn them off rely on running after this one.
        portset.Text = ""
        portset.Enabled = False
        tickrate.Text = ""
        tickrate.Enabled = False
        editmotd.Enabled = False
        editservercfg.Enabled = False
        editmaplist.Enabled = False
        StartServerToolStripMenuItem.Enabled = False
        start.Enabled = False
    End Sub
    Private Sub AstxtFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        Me.Close() 'Closes Application
    End Sub

    ''' <summary>
    ''' Sets the window back to its normal size from minimized or maximized.
    ''' </summary>
    Private Sub MaxToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaxToolStripMenuItem.Click
        'Restores the window
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub ProgramDetailsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgramDetailsToolStripMenuItem1.Click
        'Launches About Box
        AboutBox1.Show()
    End Sub
    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Opens the chosen game's server config file for editing. The nested If/Else chain tests
    ''' GameBox.Text against each name in turn; each Else first disables the button and a matching
    ''' branch enables it again, so the button ends enabled only when some name matched. Paths are
    ''' the current directory plus gamepath plus a file name, such as
    ''' C:\srv\orangebox\tf\cfg\server.cfg. An existing file is read whole into Form3.TextBox1, or
    ''' into Form4 for the settings_default.scr branches; a missing one can be created holding only
    ''' placeholder text.
    ''' </summary>
    Private Sub editservercfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editservercfg.Click
        If GameBox.Text = "Age Of Chivalry" Then
            editservercfg.Enabled = True
            Dim path As String
            Dim filestring As String
            path = My.Computer.FileSystem.CurrentDirectory
            filestring = "\cfg\server.cfg"
            ' File.Exists returns False both for a missing file and when the path cannot be
            ' checked, so an unreadable location leads to the create prompt rather than an
            ' exception at this point.
            If File.Exists(path & gamepath & filestring) = True Then
                Dim readfile As New StreamReader(path & gamepath & filestring)
                ' The form is shown first and then receives the whole file as one string from
                ' ReadToEnd; Close afterwards releases the file handle.
                Form3.Show()
                Form3.TextBox1.Text = readfile.ReadToEnd()
                readfile.Close()
            Else
                ' nofile is inferred as MsgBoxResult; only Yes creates the file, No leads to the
                ' warning below.
                Dim nofile = MsgBox("No server.cfg file was found. Would you like to create on?", MsgBoxStyle.YesNo, "No server.cfg Found")
                If nofile = MsgBoxResult.Yes Then
                    Form3.Show()
                    ' The placeholder is set before it is read back below, so the new
                    ' file holds exactly this text.
                    Form3.TextBox1.Text = "< Etnter Server settings and svars>"
                    ' False means overwrite rather than append. The cfg folder must already exist,
                    ' because StreamWriter does not create directories and throws if the folder is
                    ' missing. Encoding.Default is the system's ANSI code page on .NET Framework.
                    Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                    fso.Write(Form3.TextBox1.Text)
                    fso.Close()
                Else
                    MsgBox("Your server will not have a server.cfg and may not run!", MsgBoxStyle.OkOnly, "No server.cfg")
                End If
            End If
        Else
            editservercfg.Enabled = False
            If GameBox.Text = "Counter-Strike:Source" Then
                ' For this name gamepath is "\cstrike", so the file read or created is
                ' C:\srv\cstrike\cfg\server.cfg when the current directory is C:\srv.
                editservercfg.Enabled = True
                Dim path As String
                Dim filestring As String
                path = My.Computer.FileSystem.CurrentDirectory
                filestring = "\cfg\server.cfg"
                If File.Exists(path & gamepath & filestring) = True Then
                    Dim readfile As New StreamReader(path & gamepath & filestring)
                    Form3.Show()
                    Form3.TextBox1.Text = readfile.ReadToEnd()
                    readfile.Close()
                Else
                    Dim nofile = MsgBox("No server.cfg file was found. Would you like to create on?", MsgBoxStyle.YesNo, "No server.cfg Found")
                    If nofile = MsgBoxResult.Yes Then
                        Form3.Show()
                        Form3.TextBox1.Text = "< Etnter Server settings and svars>"
                        Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                        fso.Write(Form3.TextBox1.Text)
                        fso.Close()
                    Else
                        MsgBox("Your server will not have a server.cfg and may not run!", MsgBoxStyle.OkOnly, "No server.cfg")
                    End If
                End If
            Else
                editservercfg.Enabled = False
                If GameBox.Text = "Day Of Defeat:Source" Then
                    ' Resolves to the current directory plus \orangebox\dod\cfg\server.cfg.
                    editservercfg.Enabled = True
                    Dim path As String
                    Dim filestring As String
                    path = My.Computer.FileSystem.CurrentDirectory
                    filestring = "\cfg\server.cfg"
                    If File.Exists(path & gamepath & filestring) = True Then
                        Dim readfile As New StreamReader(path & gamepath & filestring)
                        Form3.Show()
                        Form3.TextBox1.Text = readfile.ReadToEnd()
                        readfile.Close()
                    Else
                        Dim nofile = MsgBox("No server.cfg file was found. Would you like to create on?", MsgBoxStyle.YesNo, "No server.cfg Found")
                        If nofile = MsgBoxResult.Yes Then
                            Form3.Show()
                            Form3.TextBox1.Text = "< Etnter Server settings and svars>"
                            Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                            fso.Write(Form3.TextBox1.Text)
                            fso.Close()
                        Else
                            MsgBox("Your server will not have a server.cfg and may not run!", MsgBoxStyle.OkOnly, "No server.cfg")
                        End If
                    End If
                Else
                    editservercfg.Enabled = False
                    If GameBox.Text = "Garrys Mod" Then
                        ' Resolves to the current directory plus
                        ' \orangebox\garrysmod\cfg\server.cfg; unlike the motd and map cycle
                        ' handlers, this handler edits a real file for this name.
                        editservercfg.Enabled = True
                        Dim path As String
                        Dim filestring As String
                        path = My.Computer.FileSystem.CurrentDirectory
                        filestring = "\cfg\server.cfg"
                        If File.Exists(path & gamepath & filestring) = True Then
                            Dim readfile As New StreamReader(path & gamepath & filestring)
                            Form3.Show()
                            Form3.TextBox1.Text = readfile.ReadToEnd()
                            readfile.Close()
                        Else
                            Dim nofile = MsgBox("No server.cfg file was found. Would you like to create on?", MsgBoxStyle.YesNo, "No server.cfg Found")
                            If nofile = MsgBoxResult.Yes Then
                                Form3.Show()
                                Form3.TextBox1.Text = "< Etnter Server settings and svars>"
                                Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                                fso.Write(Form3.TextBox1.Text)
                                fso.Close()
                            Else
                                MsgBox("Your server will not have a server.cfg and may not run!", MsgBoxStyle.OkOnly, "No server.cfg")
                            End If
                        End If
                    Else
                        editservercfg.Enabled = False
                        If GameBox.Text = "Half-Life 2:Death Match" Then
                            ' Resolves to the current directory plus \hl2mp\cfg\server.cfg.
                            editservercfg.Enabled = True
                            Dim path As String
                            Dim filestring As String
                            path = My.Computer.FileSystem.CurrentDirectory
                            filestring = "\cfg\server.cfg"
                            If File.Exists(path & gamepath & filestring) = True Then
                                Dim readfile As New StreamReader(path & gamepath & filestring)
                                Form3.Show()
                                Form3.TextBox1.Text = readfile.ReadToEnd()
                                readfile.Close()
                            Else
                                Dim nofile = MsgBox("No server.cfg file was found. Would you like to create on?", MsgBoxStyle.YesNo, "No server.cfg Found")
                                If nofile = MsgBoxResult.Yes Then
                                    Form3.Show()
                                    Form3.TextBox1.Text = "< Etnter Server settings and svars>"
                                    Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                                    fso.Write(Form3.TextBox1.Text)
                                    fso.Close()
                                Else
                                    MsgBox("Your server will not have a server.cfg and may not run!", MsgBoxStyle.OkOnly, "No server.cfg")
                                End If
                            End If
                        Else
                            editservercfg.Enabled = False
                            If GameBox.Text = "Insurgency" Then
                                ' Resolves to the current directory plus
                                ' \insurgency\cfg\server.cfg.
                                editservercfg.Enabled = True
                                Dim path As String
                                Dim filestring As String
                                path = My.Computer.FileSystem.CurrentDirectory
                                filestring = "\cfg\server.cfg"
                                If File.Exists(path & gamepath & filestring) = True Then
                                    Dim readfile As New StreamReader(path & gamepath & filestring)
                                    Form3.Show()
                                    Form3.TextBox1.Text = readfile.ReadToEnd()
                                    readfile.Close()
                                Else
                                    Dim nofile = MsgBox("No server.cfg file was found. Would you like to create on?", MsgBoxStyle.YesNo, "No server.cfg Found")
                                    If nofile = MsgBoxResult.Yes Then
                                        Form3.Show()
                                        Form3.TextBox1.Text = "< Etnter Server settings and svars>"
                                        Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                                        fso.Write(Form3.TextBox1.Text)
                                        fso.Close()
                                    Else
                                        MsgBox("Your server will not have a server.cfg and may not run!", MsgBoxStyle.OkOnly, "No server.cfg")
                                    End If
                                End If
                            Else
                                editservercfg.Enabled = False
                                If GameBox.Text = "Left 4 Dead" Then
                                    ' Resolves to the current directory plus
                                    ' \l4d\left4dead\cfg\server.cfg.
                                    editservercfg.Enabled = True
                                    Dim path As String
                                    Dim filestring As String
                                    path = My.Computer.FileSystem.CurrentDirectory
                                    filestring = "\cfg\server.cfg"
                                    If File.Exists(path & gamepath & filestring) = True Then
                                        Dim readfile As New StreamReader(path & gamepath & filestring)
                                        Form3.Show()
                                        Form3.TextBox1.Text = readfile.ReadToEnd()
                                        readfile.Close()
                                    Else
                                        Dim nofile = MsgBox("No server.cfg file was found. Would you like to create on?", MsgBoxStyle.YesNo, "No server.cfg Found")
                                        If nofile = MsgBoxResult.Yes Then
                                            Form3.Show()
                                            Form3.TextBox1.Text = "< Etnter Server settings and svars>"
                                            Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                                            fso.Write(Form3.TextBox1.Text)
                                            fso.Close()
                                        Else
                                            MsgBox("Your server will not have a server.cfg and may not run!", MsgBoxStyle.OkOnly, "No server.cfg")
                                        End If
                                    End If
                                Else
                                    editservercfg.Enabled = False
                                    If GameBox.Text = "Left 4 Dead 2" Then
                                        ' This branch, and two later ones, edit
                                        ' cfg\settings_default.scr through Form4 instead of
                                        ' server.cfg through Form3; the prompt, warning and
                                        ' placeholder follow the same pattern with that file name.
                                        editservercfg.Enabled = True
                                        Dim path As String
                                        Dim filestring As String
                                        path = My.Computer.FileSystem.CurrentDirectory
                                        filestring = "\cfg\settings_default.scr"
                                        If File.Exists(path & gamepath & filestring) = True Then
                                            Dim readfile As New StreamReader(path & gamepath & filestring)
                                            Form4.Show()
                                            Form4.TextBox1.Text = readfile.ReadToEnd()
                                            readfile.Close()
                                        Else
                                            Dim nofile = MsgBox("No settings_default.scr file was found. Would you like to create on?", MsgBoxStyle.YesNo, "No settings_default.scr Found")
                                            If nofile = MsgBoxResult.Yes Then
                                                Form4.Show()
                                                Form4.TextBox1.Text = "< Etnter Server settings and svars>"
                                                Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                                                fso.Write(Form4.TextBox1.Text)
                                                fso.Close()
                                            Else
                                                MsgBox("Your server will not have a settings_default.scr and may not run!", MsgBoxStyle.OkOnly, "No settings_default.scr")
                                            End If
                                        End If
                                    Else
                                        editservercfg.Enabled = False
                                        If GameBox.Text = "Synergy" Then
                                            ' Also settings_default.scr through Form4, here under
                                            ' \orangebox\synergy\cfg.
                                            editservercfg.Enabled = True
                                            Dim path As String
                                            Dim filestring As String
                                            path = My.Computer.FileSystem.CurrentDirectory
                                            filestring = "\cfg\settings_default.scr"
                                            If File.Exists(path & gamepath & filestring) = True Then
                                                Dim readfile As New StreamReader(path & gamepath & filestring)
                                                Form4.Show()
                                                Form4.TextBox1.Text = readfile.ReadToEnd()
                                                readfile.Close()
                                            Else
                                                Dim nofile = MsgBox("No settings_default.scr file was found. Would you like to create on?", MsgBoxStyle.YesNo, "No settings_default.scr Found")
                                                If nofile = MsgBoxResult.Yes Then
                                                    Form4.Show()
                                                    Form4.TextBox1.Text = "< Etnter Server settings and svars>"
                                                    Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                                                    fso.Write(Form4.TextBox1.Text)
                                                    fso.Close()
                                                Else
                                                    MsgBox("Your server will not have a settings_default.scr and may not run!", MsgBoxStyle.OkOnly, "No settings_default.scr")
                                                End If
                                            End If
                                        Else
                                            editservercfg.Enabled = False
                                            If GameBox.Text = "Team Fortress 2" Then
                                                ' This name goes back to server.cfg through Form3,
                                                ' at the current directory plus
                                                ' \orangebox\tf\cfg\server.cfg.
                                                editservercfg.Enabled = True
                                                Dim path As String
                                                Dim filestring As String
                                                path = My.Computer.FileSystem.CurrentDirectory
                                                filestring = "\cfg\server.cfg"
                                                If File.Exists(path & gamepath & filestring) = True Then
                                                    Dim readfile As New StreamReader(path & gamepath & filestring)
                                                    Form3.Show()
                                                    Form3.TextBox1.Text = readfile.ReadToEnd()
                                                    readfile.Close()
                                                Else
                                                    Dim nofile = MsgBox("No server.cfg file was found. Would you like to create on?", MsgBoxStyle.YesNo, "No server.cfg Found")
                                                    If nofile = MsgBoxResult.Yes Then
                                                        Form3.Show()
                                                        Form3.TextBox1.Text = "< Etnter Server settings and svars>"
                                                        Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                                                        fso.Write(Form3.TextBox1.Text)
                                                        fso.Close()
                                                    Else
                                                        MsgBox("Your server will not have a server.cfg and may not run!", MsgBoxStyle.OkOnly, "No server.cfg")
                                                    End If
                                                End If
                                            Else
                                                editservercfg.Enabled = False
                                                If GameBox.Text = "Zombie Panic:Source" Then
                                                    ' settings_default.scr through Form4 again, under
                                                    ' \orangebox\zps\cfg.
                                                    editservercfg.Enabled = True
                                                    Dim path As String
                                                    Dim filestring As String
                                                    path = My.Computer.FileSystem.CurrentDirectory
                                                    filestring = "\cfg\settings_default.scr"
                                                    If File.Exists(path & gamepath & filestring) = True Then
                                                        Dim readfile As New StreamReader(path & gamepath & filestring)
                                                        Form4.Show()
                                                        Form4.TextBox1.Text = readfile.ReadToEnd()
                                                        readfile.Close()
                                                    Else
                                                        Dim nofile = MsgBox("No settings_default.scr file was found. Would you like to create on?", MsgBoxStyle.YesNo, "No settings_default.scr Found")
                                                        If nofile = MsgBoxResult.Yes Then
                                                            Form4.Show()
                                                            Form4.TextBox1.Text = "< Etnter Server settings and svars>"
                                                            Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                                                            fso.Write(Form4.TextBox1.Text)
                                                            fso.Close()
                                                        Else
                                                            MsgBox("Your server will not have a settings_default.scr and may not run!", MsgBoxStyle.OkOnly, "No settings_default.scr")
                                                        End If
                                                    End If
                                                Else
                                                    ' No name matched, for instance after Clear set the
                                                    ' prompt text, so the button is left disabled and
                                                    ' nothing is opened.
                                                    editservercfg.Enabled = False
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works like editservercfg_Click for motd.txt, which lives directly in the game folder (for
    ''' example C:\srv\orangebox\dod\motd.txt) and is shown in Form2. Two names only show a message
    ''' and touch no file, yet the button stays enabled for them.
    ''' </summary>
    Private Sub editmotd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editmotd.Click
        If GameBox.Text = "Age Of Chivalry" Then
            editmotd.Enabled = True

            Dim path As String
            Dim filestring As String
            path = My.Computer.FileSystem.CurrentDirectory
            filestring = "\motd.txt"
            ' Same existence test as the config handler; an unreadable path is treated like a
            ' missing file and leads to the create prompt.
            If File.Exists(path & gamepath & filestring) = True Then
                Dim readfile As New StreamReader(path & gamepath & filestring)
                Form2.Show()
                Form2.TextBox1.Text = readfile.ReadToEnd()
                readfile.Close()
            Else
                Dim nofile = MsgBox("No motd file was found. Would you like to create one?", MsgBoxStyle.YesNo, "No motd Found")
                If nofile = MsgBoxResult.Yes Then
                    Form2.Show()
                    ' Set before the write below, so a newly created motd.txt contains exactly
                    ' this line; anything typed into Form2 afterwards is not part of this write.
                    Form2.TextBox1.Text = "< Enter HTML for the motd here (Delete This Text) >"
                    ' The game folder itself must exist for this writer, which is always true when
                    ' the install check passed for the selected name.
                    Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                    fso.Write(Form2.TextBox1.Text)
                    fso.Close()
                Else
                    MsgBox("Your server will not have a motd!", MsgBoxStyle.OkOnly, "No motd")
                End If
            End If
        Else
            editmotd.Enabled = False
            If GameBox.Text = "Counter-Strike:Source" Then
                editmotd.Enabled = True
                Dim path As String
                Dim filestring As String
                path = My.Computer.FileSystem.CurrentDirectory
                filestring = "\motd.txt"
                If File.Exists(path & gamepath & filestring) = True Then
                    Dim readfile As New StreamReader(path & gamepath & filestring)
                    Form2.Show()
                    Form2.TextBox1.Text = readfile.ReadToEnd()
                    readfile.Close()
                Else
                    Dim nofile = MsgBox("No motd file was found. Would you like to create one?", MsgBoxStyle.YesNo, "No motd Found")
                    If nofile = MsgBoxResult.Yes Then
                        Form2.Show()
                        Form2.TextBox1.Text = "< Enter HTML for the motd here (Delete This Text) >"
                        Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                        fso.Write(Form2.TextBox1.Text)
                        fso.Close()
                    Else
                        MsgBox("Your server will not have a motd!", MsgBoxStyle.OkOnly, "No motd")
                    End If
                End If
            Else
                editmotd.Enabled = False
                If GameBox.Text = "Day Of Defeat:Source" Then
                    editmotd.Enabled = True
                    Dim path As String
                    Dim filestring As String
                    path = My.Computer.FileSystem.CurrentDirectory
                    filestring = "\motd.txt"
                    If File.Exists(path & gamepath & filestring) = True Then
                        Dim readfile As New StreamReader(path & gamepath & filestring)
                        Form2.Show()
                        Form2.TextBox1.Text = readfile.ReadToEnd()
                        readfile.Close()
                    Else
                        Dim nofile = MsgBox("No motd file was found. Would you like to create one?", MsgBoxStyle.YesNo, "No motd Found")
                        If nofile = MsgBoxResult.Yes Then
                            Form2.Show()
                            Form2.TextBox1.Text = "< Enter HTML for the motd here (Delete This Text) >"
                            Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                            fso.Write(Form2.TextBox1.Text)
                            fso.Close()
                        Else
                            MsgBox("Your server will not have a motd!", MsgBoxStyle.OkOnly, "No motd")
                        End If
                    End If
                Else
                    editmotd.Enabled = False
                    If GameBox.Text = "Garrys Mod" Then
                        editmotd.Enabled = True
                        ' This branch only shows a message; no path is built and no file is read
                        ' or written, so gamepath plays no part here.
                        MsgBox("Garrys Mod does not use standard motd's.", MsgBoxStyle.OkOnly, "No motd")
                    Else
                        editmotd.Enabled = False
                        If GameBox.Text = "Half-Life 2:Death Match" Then
                            editmotd.Enabled = True
                            Dim path As String
                            Dim filestring As String
                            path = My.Computer.FileSystem.CurrentDirectory
                            filestring = "\motd.txt"
                            If File.Exists(path & gamepath & filestring) = True Then
                                Dim readfile As New StreamReader(path & gamepath & filestring)
                                Form2.Show()
                                Form2.TextBox1.Text = readfile.ReadToEnd()
                                readfile.Close()
                            Else
                                Dim nofile = MsgBox("No motd file was found. Would you like to create one?", MsgBoxStyle.YesNo, "No motd Found")
                                If nofile = MsgBoxResult.Yes Then
                                    Form2.Show()
                                    Form2.TextBox1.Text = "< Enter HTML for the motd here (Delete This Text) >"
                                    Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                                    fso.Write(Form2.TextBox1.Text)
                                    fso.Close()
                                Else
                                    MsgBox("Your server will not have a motd!", MsgBoxStyle.OkOnly, "No motd")
                                End If
                            End If
                        Else
                            editmotd.Enabled = False
                            If GameBox.Text = "Insurgency" Then
                                editmotd.Enabled = True
                                ' Message only, like the other such branch; no motd.txt is looked
                                ' up.
                                MsgBox("Insurgency does not use standard motd's.", MsgBoxStyle.OkOnly, "No motd")
                            Else
                                editmotd.Enabled = False
                                If GameBox.Text = "Left 4 Dead" Then
                                    editmotd.Enabled = True
                                    Dim path As String
                                    Dim filestring As String
                                    path = My.Computer.FileSystem.CurrentDirectory
                                    filestring = "\motd.txt"
                                    If File.Exists(path & gamepath & filestring) = True Then
                                        Dim readfile As New StreamReader(path & gamepath & filestring)
                                        Form2.Show()
                                        Form2.TextBox1.Text = readfile.ReadToEnd()
                                        readfile.Close()
                                    Else
                                        Dim nofile = MsgBox("No motd file was found. Would you like to create one?", MsgBoxStyle.YesNo, "No motd Found")
                                        If nofile = MsgBoxResult.Yes Then
                                            Form2.Show()
                                            Form2.TextBox1.Text = "< Enter HTML for the motd here (Delete This Text) >"
                                            Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                                            fso.Write(Form2.TextBox1.Text)
                                            fso.Close()
                                        Else
                                            MsgBox("Your server will not have a motd!", MsgBoxStyle.OkOnly, "No motd")
                                        End If
                                    End If
                                Else
                                    editmotd.Enabled = False
                                    If GameBox.Text = "Left 4 Dead 2" Then
                                        editmotd.Enabled = True
                                        Dim path As String
                                        Dim filestring As String
                                        path = My.Computer.FileSystem.CurrentDirectory
                                        filestring = "\motd.txt"
                                        If File.Exists(path & gamepath & filestring) = True Then
                                            Dim readfile As New StreamReader(path & gamepath & filestring)
                                            Form2.Show()
                                            Form2.TextBox1.Text = readfile.ReadToEnd()
                                            readfile.Close()
                                        Else
                                            Dim nofile = MsgBox("No motd file was found. Would you like to create one?", MsgBoxStyle.YesNo, "No motd Found")
                                            If nofile = MsgBoxResult.Yes Then
                                                Form2.Show()
                                                Form2.TextBox1.Text = "< Enter HTML for the motd here (Delete This Text) >"
                                                Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                                                fso.Write(Form2.TextBox1.Text)
                                                fso.Close()
                                            Else
                                                MsgBox("Your server will not have a motd!", MsgBoxStyle.OkOnly, "No motd")
                                            End If
                                        End If
                                    Else
                                        editmotd.Enabled = False
                                        If GameBox.Text = "Synergy" Then
                                            editmotd.Enabled = True
                                            Dim path As String
                                            Dim filestring As String
                                            path = My.Computer.FileSystem.CurrentDirectory
                                            filestring = "\motd.txt"
                                            If File.Exists(path & gamepath & filestring) = True Then
                                                Dim readfile As New StreamReader(path & gamepath & filestring)
                                                Form2.Show()
                                                Form2.TextBox1.Text = readfile.ReadToEnd()
                                                readfile.Close()
                                            Else
                                                Dim nofile = MsgBox("No motd file was found. Would you like to create one?", MsgBoxStyle.YesNo, "No motd Found")
                                                If nofile = MsgBoxResult.Yes Then
                                                    Form2.Show()
                                                    Form2.TextBox1.Text = "< Enter HTML for the motd here (Delete This Text) >"
                                                    Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                                                    fso.Write(Form2.TextBox1.Text)
                                                    fso.Close()
                                                Else
                                                    MsgBox("Your server will not have a motd!", MsgBoxStyle.OkOnly, "No motd")
                                                End If
                                            End If
                                        Else
                                            editmotd.Enabled = False
                                            If GameBox.Text = "Team Fortress 2" Then
                                                editmotd.Enabled = True
                                                Dim path As String
                                                Dim filestring As String
                                                path = My.Computer.FileSystem.CurrentDirectory
                                                filestring = "\motd.txt"
                                                If File.Exists(path & gamepath & filestring) = True Then
                                                    Dim readfile As New StreamReader(path & gamepath & filestring)
                                                    Form2.Show()
                                                    Form2.TextBox1.Text = readfile.ReadToEnd()
                                                    readfile.Close()
                                                Else
                                                    Dim nofile = MsgBox("No motd file was found. Would you like to create one?", MsgBoxStyle.YesNo, "No motd Found")
                                                    If nofile = MsgBoxResult.Yes Then
                                                        Form2.Show()
                                                        Form2.TextBox1.Text = "< Enter HTML for the motd here (Delete This Text) >"
                                                        Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                                                        fso.Write(Form2.TextBox1.Text)
                                                        fso.Close()
                                                    Else
                                                        MsgBox("Your server will not have a motd!", MsgBoxStyle.OkOnly, "No motd")
                                                    End If
                                                End If
                                            Else
                                                editmotd.Enabled = False
                                                ' Last name in the chain; if it does not match
                                                ' either, the final Else leaves the button disabled.
                                                If GameBox.Text = "Zombie Panic:Source" Then
                                                    editmotd.Enabled = True
                                                    Dim path As String
                                                    Dim filestring As String
                                                    path = My.Computer.FileSystem.CurrentDirectory
                                                    filestring = "\motd.txt"
                                                    If File.Exists(path & gamepath & filestring) = True Then
                                                        Dim readfile As New StreamReader(path & gamepath & filestring)
                                                        Form2.Show()
                                                        Form2.TextBox1.Text = readfile.ReadToEnd()
                                                        readfile.Close()
                                                    Else
                                                        Dim nofile = MsgBox("No motd file was found. Would you like to create one?", MsgBoxStyle.YesNo, "No motd Found")
                                                        If nofile = MsgBoxResult.Yes Then
                                                            Form2.Show()
                                                            Form2.TextBox1.Text = "< Enter HTML for the motd here (Delete This Text) >"
                                                            Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                                                            fso.Write(Form2.TextBox1.Text)
                                                            fso.Close()
                                                        Else
                                                            MsgBox("Your server will not have a motd!", MsgBoxStyle.OkOnly, "No motd")
                                                        End If
                                                    End If
                                                Else
                                                    ' Falling through every name leaves the button off,
                                                    ' matching the config and map cycle handlers.
                                                    editmotd.Enabled = False
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ReportBugToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportBugToolStripMenuItem.Click
        ' Opens the bug report page in the default browser; Process.Start with a web address hands
        ' it to the shell instead of starting an executable.
        System.Diagnostics.Process.Start("http://tracker.example/bugs/new")
    End Sub

    Private Sub SubmitFeedbackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubmitFeedbackToolStripMenuItem.Click
        ' Same shell launch of a web page as the bug report item.
        System.Diagnostics.Process.Start("https://tracker.example/feedback/new")
    End Sub

    ''' <summary>
    ''' Edits mapcycle.txt in the game folder through Form5, with the same match-and-fall-through
    ''' chain as the other edit handlers; one name only shows a message.
    ''' </summary>
    Private Sub editmaplist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editmaplist.Click
        If GameBox.Text = "Age Of Chivalry" Then
            editmaplist.Enabled = True

            Dim path As String
            Dim filestring As String
            path = My.Computer.FileSystem.CurrentDirectory
            ' The map cycle file sits at the top of the game folder beside motd.txt, for example
            ' C:\srv\cstrike\mapcycle.txt.
            filestring = "\mapcycle.txt"
            If File.Exists(path & gamepath & filestring) = True Then
                Dim readfile As New StreamReader(path & gamepath & filestring)
                Form5.Show()
                Form5.TextBox1.Text = readfile.ReadToEnd()
                readfile.Close()
            Else
                Dim nofile = MsgBox("No mapcycle file was found. Would you like to create one?", MsgBoxStyle.YesNo, "No mapcycle Found")
                If nofile = MsgBoxResult.Yes Then
                    Form5.Show()
                    ' Placeholder becomes the entire content of the new file, since it is written
                    ' immediately below.
                    Form5.TextBox1.Text = "< Enter map name to be used on the server (Delete This Text) >"
                    Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                    fso.Write(Form5.TextBox1.Text)
                    fso.Close()
                Else
                    MsgBox("Your server will not have a mapcycle!", MsgBoxStyle.OkOnly, "No mapcycle")
                End If
            End If
        Else
            editmaplist.Enabled = False
            If GameBox.Text = "Counter-Strike:Source" Then
                editmaplist.Enabled = True
                Dim path As String
                Dim filestring As String
                path = My.Computer.FileSystem.CurrentDirectory
                filestring = "\mapcycle.txt"
                If File.Exists(path & gamepath & filestring) = True Then
                    Dim readfile As New StreamReader(path & gamepath & filestring)
                    Form5.Show()
                    Form5.TextBox1.Text = readfile.ReadToEnd()
                    readfile.Close()
                Else
                    Dim nofile = MsgBox("No mapcycle file was found. Would you like to create one?", MsgBoxStyle.YesNo, "No mapcycle Found")
                    If nofile = MsgBoxResult.Yes Then
                        Form5.Show()
                        Form5.TextBox1.Text = "< Enter map name to be used on the server (Delete This Text) >"
                        Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                        fso.Write(Form5.TextBox1.Text)
                        fso.Close()
                    Else
                        MsgBox("Your server will not have a mapcycle!", MsgBoxStyle.OkOnly, "No mapcycle")
                    End If
                End If
            Else
                editmaplist.Enabled = False
                If GameBox.Text = "Day Of Defeat:Source" Then
                    editmaplist.Enabled = True
                    Dim path As String
                    Dim filestring As String
                    path = My.Computer.FileSystem.CurrentDirectory
                    filestring = "\mapcycle.txt"
                    If File.Exists(path & gamepath & filestring) = True Then
                        Dim readfile As New StreamReader(path & gamepath & filestring)
                        Form5.Show()
                        Form5.TextBox1.Text = readfile.ReadToEnd()
                        readfile.Close()
                    Else
                        Dim nofile = MsgBox("No mapcycle file was found. Would you like to create one?", MsgBoxStyle.YesNo, "No mapcycle Found")
                        If nofile = MsgBoxResult.Yes Then
                            Form5.Show()
                            Form5.TextBox1.Text = "< Enter map name to be used on the server (Delete This Text) >"
                            Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                            fso.Write(Form5.TextBox1.Text)
                            fso.Close()
                        Else
                            MsgBox("Your server will not have a mapcycle!", MsgBoxStyle.OkOnly, "No mapcycle")
                        End If
                    End If
                Else
                    editmaplist.Enabled = False
                    If GameBox.Text = "Garrys Mod" Then
                        editmaplist.Enabled = True
                        ' Message only; no mapcycle.txt is read or created for this name.
                        MsgBox("Garrys Mod does not use standard mapcycle's.", MsgBoxStyle.OkOnly, "No mapcycle")
                    Else
                        editmaplist.Enabled = False
                        If GameBox.Text = "Half-Life 2:Death Match" Then
                            editmaplist.Enabled = True
                            Dim path As String
                            Dim filestring As String
                            path = My.Computer.FileSystem.CurrentDirectory
                            filestring = "\mapcycle.txt"
                            If File.Exists(path & gamepath & filestring) = True Then
                                Dim readfile As New StreamReader(path & gamepath & filestring)
                                Form5.Show()
                                Form5.TextBox1.Text = readfile.ReadToEnd()
                                readfile.Close()
                            Else
                                Dim nofile = MsgBox("No mapcycle file was found. Would you like to create one?", MsgBoxStyle.YesNo, "No mapcycle Found")
                                If nofile = MsgBoxResult.Yes Then
                                    Form5.Show()
                                    Form5.TextBox1.Text = "< Enter map name to be used on the server (Delete This Text) >"
                                    Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                                    fso.Write(Form5.TextBox1.Text)
                                    fso.Close()
                                Else
                                    MsgBox("Your server will not have a mapcycle!", MsgBoxStyle.OkOnly, "No mapcycle")
                                End If
                            End If
                        Else
                            editmaplist.Enabled = False
                            ' For this name the file is the current directory plus
                            ' \insurgency\mapcycle.txt, unlike the motd handler, which only shows
                            ' a message for it.
                            If GameBox.Text = "Insurgency" Then
                                editmaplist.Enabled = True
                                Dim path As String
                                Dim filestring As String
                                path = My.Computer.FileSystem.CurrentDirectory
                                filestring = "\mapcycle.txt"
                                If File.Exists(path & gamepath & filestring) = True Then
                                    Dim readfile As New StreamReader(path & gamepath & filestring)
                                    Form5.Show()
                                    Form5.TextBox1.Text = readfile.ReadToEnd()
                                    readfile.Close()
                                Else
                                    Dim nofile = MsgBox("No mapcycle file was found. Would you like to create one?", MsgBoxStyle.YesNo, "No mapcycle Found")
                                    If nofile = MsgBoxResult.Yes Then
                                        Form5.Show()
                                        Form5.TextBox1.Text = "< Enter map name to be used on the server (Delete This Text) >"
                                        Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                                        fso.Write(Form5.TextBox1.Text)
                                        fso.Close()
                                    Else
                                        MsgBox("Your server will not have a mapcycle!", MsgBoxStyle.OkOnly, "No mapcycle")
                                    End If
                                End If
                            Else
                                editmaplist.Enabled = False
                                If GameBox.Text = "Left 4 Dead" Then
                                    editmaplist.Enabled = True
                                    Dim path As String
                                    Dim filestring As String
                                    path = My.Computer.FileSystem.CurrentDirectory
                                    filestring = "\mapcycle.txt"
                                    If File.Exists(path & gamepath & filestring) = True Then
                                        Dim readfile As New StreamReader(path & gamepath & filestring)
                                        Form5.Show()
                                        Form5.TextBox1.Text = readfile.ReadToEnd()
                                        readfile.Close()
                                    Else
                                        Dim nofile = MsgBox("No mapcycle file was found. Would you like to create one?", MsgBoxStyle.YesNo, "No mapcycle Found")
                                        If nofile = MsgBoxResult.Yes Then
                                            Form5.Show()
                                            Form5.TextBox1.Text = "< Enter map name to be used on the server (Delete This Text) >"
                                            Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                                            fso.Write(Form5.TextBox1.Text)
                                            fso.Close()
                                        Else
                                            MsgBox("Your server will not have a mapcycle!", MsgBoxStyle.OkOnly, "No mapcycle")
                                        End If
                                    End If
                                Else
                                    editmaplist.Enabled = False
                                    If GameBox.Text = "Left 4 Dead 2" Then
                                        editmaplist.Enabled = True
                                        Dim path As String
                                        Dim filestring As String
                                        path = My.Computer.FileSystem.CurrentDirectory
                                        filestring = "\mapcycle.txt"
                                        If File.Exists(path & gamepath & filestring) = True Then
                                            Dim readfile As New StreamReader(path & gamepath & filestring)
                                            Form5.Show()
                                            Form5.TextBox1.Text = readfile.ReadToEnd()
                                            readfile.Close()
                                        Else
                                            Dim nofile = MsgBox("No mapcycle file was found. Would you like to create one?", MsgBoxStyle.YesNo, "No mapcycle Found")
                                            If nofile = MsgBoxResult.Yes Then
                                                Form5.Show()
                                                Form5.TextBox1.Text = "< Enter map name to be used on the server (Delete This Text) >"
                                                Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                                                fso.Write(Form5.TextBox1.Text)
                                                fso.Close()
                                            Else
                                                MsgBox("Your server will not have a mapcycle!", MsgBoxStyle.OkOnly, "No mapcycle")
                                            End If
                                        End If
                                    Else
                                        editmaplist.Enabled = False
                                        If GameBox.Text = "Synergy" Then
                                            editmaplist.Enabled = True
                                            Dim path As String
                                            Dim filestring As String
                                            path = My.Computer.FileSystem.CurrentDirectory
                                            filestring = "\mapcycle.txt"
                                            If File.Exists(path & gamepath & filestring) = True Then
                                                Dim readfile As New StreamReader(path & gamepath & filestring)
                                                Form5.Show()
                                                Form5.TextBox1.Text = readfile.ReadToEnd()
                                                readfile.Close()
                                            Else
                                                Dim nofile = MsgBox("No mapcycle file was found. Would you like to create one?", MsgBoxStyle.YesNo, "No mapcycle Found")
                                                If nofile = MsgBoxResult.Yes Then
                                                    Form5.Show()
                                                    Form5.TextBox1.Text = "< Enter map name to be used on the server (Delete This Text) >"
                                                    Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                                                    fso.Write(Form5.TextBox1.Text)
                                                    fso.Close()
                                                Else
                                                    MsgBox("Your server will not have a mapcycle!", MsgBoxStyle.OkOnly, "No mapcycle")
                                                End If
                                            End If
                                        Else
                                            editmaplist.Enabled = False
                                            If GameBox.Text = "Team Fortress 2" Then
                                                editmaplist.Enabled = True
                                                Dim path As String
                                                Dim filestring As String
                                                path = My.Computer.FileSystem.CurrentDirectory
                                                filestring = "\mapcycle.txt"
                                                If File.Exists(path & gamepath & filestring) = True Then
                                                    Dim readfile As New StreamReader(path & gamepath & filestring)
                                                    Form5.Show()
                                                    Form5.TextBox1.Text = readfile.ReadToEnd()
                                                    readfile.Close()
                                                Else
                                                    Dim nofile = MsgBox("No mapcycle file was found. Would you like to create one?", MsgBoxStyle.YesNo, "No mapcycle Found")
                                                    If nofile = MsgBoxResult.Yes Then
                                                        Form5.Show()
                                                        Form5.TextBox1.Text = "< Enter map name to be used on the server (Delete This Text) >"
                                                        Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                                                        fso.Write(Form5.TextBox1.Text)
                                                        fso.Close()
                                                    Else
                                                        MsgBox("Your server will not have a mapcycle!", MsgBoxStyle.OkOnly, "No mapcycle")
                                                    End If
                                                End If
                                            Else
                                                editmaplist.Enabled = False
                                                If GameBox.Text = "Zombie Panic:Source" Then
                                                    editmaplist.Enabled = True
                                                    Dim path As String
                                                    Dim filestring As String
                                                    path = My.Computer.FileSystem.CurrentDirectory
                                                    filestring = "\mapcycle.txt"
                                                    If File.Exists(path & gamepath & filestring) = True Then
                                                        Dim readfile As New StreamReader(path & gamepath & filestring)
                                                        Form5.Show()
                                                        Form5.TextBox1.Text = readfile.ReadToEnd()
                                                        readfile.Close()
                                                    Else
                                                        Dim nofile = MsgBox("No mapcycle file was found. Would you like to create one?", MsgBoxStyle.YesNo, "No mapcycle Found")
                                                        If nofile = MsgBoxResult.Yes Then
                                                            Form5.Show()
                                                            Form5.TextBox1.Text = "< Enter map name to be used on the server (Delete This Text) >"
                                                            Dim fso As New System.IO.StreamWriter(path & gamepath & filestring, False, System.Text.Encoding.Default)
                                                            fso.Write(Form5.TextBox1.Text)
                                                            fso.Close()
                                                        Else
                                                            MsgBox("Your server will not have a mapcycle!", MsgBoxStyle.OkOnly, "No mapcycle")
                                                        End If
                                                    End If
                                                Else
                                                    ' No name matched, so the button stays disabled.
                                                    editmaplist.Enabled = False
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub MakeADonationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MakeADonationToolStripMenuItem.Click
        ' Same shell launch of a web page as the other link items.
        System.Diagnostics.Process.Start("http://project.example/donate/")
    End Sub

    ''' <summary>
    ''' Runs on every edit of max players, including the clears done by GameBox_SelectedIndexChanged
    ''' and Clear. It always unlocks portset and enables the start controls only while the port box
    ''' is non-empty: typing "16" with "27015" already in the port box enables start, and clearing
    ''' max players with a port still set also leaves start enabled, which is why those callers
    ''' disable start after clearing.
    ''' </summary>
    Private Sub maxplayers_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles maxplayers.TextChanged
        portset.Enabled = True
        If portset.Text <> "" Then
            start.Enabled = True
            StartServerToolStripMenuItem.Enabled = True
        Else
            start.Enabled = False
            StartServerToolStripMenuItem.Enabled = False
        End If
    End Sub

    Private Sub HowToUseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HowToUseToolStripMenuItem.Click
        ' Opens the tutorial page through the shell, like the other link items.
        System.Diagnostics.Process.Start("http://project.example/tutorial/")
    End Sub


End Class
