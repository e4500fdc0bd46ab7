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
    Public Sub CheckForUpdatesShowsNewerVersionOrTheError()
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

                    ' A download that fails gives the button back for another try.
                    Dim installer As String = Path.Combine(Path.GetDirectoryName(versionFile), "arixsetup_x86_64.exe")
                    File.Move(installer, installer & ".away")
                    Try
                        Dim shown As Func(Of Boolean) = ExpectMessage("")
                        check.Button2.PerformClick()
                        WaitFor(shown, "the download error")
                        WaitFor(Function() check.Button2.Enabled, "the button")
                        Assert.Equal("Download Now", check.Button2.Text)
                    Finally
                        File.Move(installer & ".away", installer)
                    End Try
                End Sub)

            ' A version that cannot be read is an error, not the latest version.
            File.Delete(versionFile)
            Run(Sub()
                    Window.Show()
                    Dim shown As Func(Of Boolean) = ExpectMessage("")
                    Window.CheckForUpdatesToolStripMenuItem.PerformClick()
                    Assert.True(shown())
                    Assert.Equal("Checking Update failed!", Global.Sytato.My.MyProject.Forms.checkUpdates.Label1.Text)
                End Sub)
        Finally
            File.WriteAllText(versionFile, served)
        End Try
    End Sub

End Class
