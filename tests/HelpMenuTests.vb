Public Class HelpMenuTests

    <Fact>
    Public Sub AboutShowsNameVersionAndCloses()
        Run(Sub()
                Window.Show()
                Window.AboutSytatoToolStripMenuItem.PerformClick()
                Dim about As frmAbout = Global.Sytato.My.MyProject.Forms.frmAbout
                Assert.True(about.Visible)
                Assert.Equal("Version 1.4 Build 1546", about.Label2.Text)
                about.Button1.PerformClick()
                Assert.False(about.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub HelpFileIsBuiltBesideTheProgram()
        Dim help As Byte() = File.ReadAllBytes(Path.Combine(Path.GetDirectoryName(GetType(Form1).Assembly.Location), "help.chm"))
        Assert.Equal("ITSF", Text.Encoding.ASCII.GetString(help, 0, 4))
        Assert.Contains("/help.html", Text.Encoding.ASCII.GetString(help))
    End Sub

    <Fact>
    Public Sub CheckForUpdatesShowsNewerVersionFromServer()
        Dim versionFile As String = Path.Combine(Environment.GetEnvironmentVariable("SYTATO_UPDATE_ROOT"), "SytatoArchive", "latest_version.txt")
        Dim served As String = File.ReadAllText(versionFile)
        File.WriteAllText(versionFile, "9.9 Build 9999")
        Try
            Run(Sub()
                    Window.Show()
                    Window.CheckForUpdatesToolStripMenuItem.PerformClick()
                    Dim check As checkUpdates = Global.Sytato.My.MyProject.Forms.checkUpdates
                    Assert.True(check.Label2.Visible)
                    Assert.True(check.Button2.Visible)
                    Assert.Equal("V.9.9 Build 9999", check.Label3.Text)
                End Sub)
        Finally
            File.WriteAllText(versionFile, served)
        End Try
    End Sub

End Class
