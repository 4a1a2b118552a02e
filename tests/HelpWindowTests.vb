''' <summary>The help buttons and About &gt; Program Details open their windows.</summary>
Public Class HelpWindowTests

    ''' <summary>
    ''' One folder serves all three windows; each click is checked by its default instance being
    ''' visible and a fixed piece of its label text.
    ''' </summary>
    <Fact>
    Public Sub PortHelpTickrateHelpAndProgramDetailsOpenTheirWindows()
        Using folder As New ServerFolder()
            folder.Main.porthelp.PerformClick()
            Assert.True(MSS.My.Forms.porthelpwindow.Visible)
            Assert.Contains("27015", MSS.My.Forms.porthelpwindow.Label1.Text)
            folder.Main.Button1.PerformClick()
            Assert.True(MSS.My.Forms.tickratewindow.Visible)
            Assert.Contains("times a second", MSS.My.Forms.tickratewindow.Label1.Text)
            folder.Main.ProgramDetailsToolStripMenuItem.PerformClick()
            Dim about = MSS.My.Forms.AboutBox1
            Assert.True(about.Visible)
            ' The expected string is built from the Form1 assembly version, the same source
            ' AboutBox1 reads.
            Assert.Equal("Version " & GetType(MSS.Form1).Assembly.GetName().Version.ToString(), about.LabelVersion.Text)
            Assert.NotEmpty(about.LabelProductName.Text)
        End Using
    End Sub
End Class
