Imports System.Diagnostics

Public Class ArchiveTests

    <Fact>
    Public Sub CreateOpenAndExtractSelectedRoundTrip()
        Run(Sub()
                Dim folder As String = Scratch()
                Dim a As String = Path.Combine(folder, "a.txt")
                Dim b As String = Path.Combine(folder, "b.bin")
                Dim archive As String = Path.Combine(folder, "pair.98")
                File.WriteAllText(a, "first file")
                Dim data(300 * 1024 - 1) As Byte
                Call New Random(7).NextBytes(data)
                File.WriteAllBytes(b, data)
                Window.Show()
                ChooseFiles("Open Files ...", a, b)
                Window.ToolStripButton3.PerformClick()

                ChooseFiles("Save As", archive)
                Window.btnsave.PerformClick()
                EnterPassword("p4ss")
                WaitFor(Function() Window.TextBox1.Text.Contains("OK !"), "packing")
                Assert.Contains("Packing Complete", Window.TextBox1.Text)

                Window.ToolStripButton11.PerformClick()
                ChooseFiles("Open Archive ...", archive)
                Window.ToolStripButton6.PerformClick()
                EnterPassword("p4ss")
                WaitFor(Function() Window.TextBox1.Text.Contains("OK !"), "listing")
                Assert.Equal({"a.txt|.txt|10 B", "b.bin|.bin|300 KB"}, Window.DataGridView2.Rows.Cast(Of DataGridViewRow)().
                             Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value))))
                Assert.Equal("Total Size : 300.01 KB", Window.lbtotal.Text)

                Dim extracted As String = Path.Combine(folder, "out.bin")
                Window.ToolStripButton11.PerformClick()
                Window.DataGridView2.Rows(1).Selected = True
                ChooseFiles("Extract to...", extracted)
                Window.ToolStripButton2.PerformClick()
                EnterPassword("p4ss")
                WaitFor(Function() Window.TextBox1.Text.Contains("OK !"), "extracting")
                Assert.Equal(data, File.ReadAllBytes(extracted))

                Window.ToolStripButton11.PerformClick()
                ChooseFiles("Extract to...", Path.Combine(folder, "wrong.bin"))
                Window.ToolStripButton2.PerformClick()
                EnterPassword("wrong")
                WaitFor(Function() Window.TextBox1.Text.Contains("Error: ") OrElse Window.TextBox1.Text.Contains("cancelled"), "the failed extraction")
                Assert.Contains("Error: You have an incorrect password!", Window.TextBox1.Text)
                Assert.False(File.Exists(Path.Combine(folder, "wrong.bin")))

                Window.ToolStripButton3.PerformClick()
                Assert.Equal("Open Files ...", Window.ToolStripButton3.Text)
                Assert.Equal("Sytato - New Archive *", Window.Text)
                Assert.Equal(0, Window.DataGridView1.Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub CreateArchiveReportsAFileThatCannotBeRead()
        Run(Sub()
                Dim folder As String = Scratch()
                Dim gone As String = Path.Combine(folder, "gone.txt")
                File.WriteAllText(gone, "x")
                Window.Show()
                ChooseFiles("Open Files ...", gone)
                Window.ToolStripButton3.PerformClick()
                File.Delete(gone)

                ChooseFiles("Save As", Path.Combine(folder, "gone.98"))
                Window.btnsave.PerformClick()
                Dim shown As Func(Of Boolean) = ExpectMessage("Error")
                EnterPassword("p4ss")
                WaitFor(shown, "the error message")
                WaitFor(Function() Window.TextBox1.Text.Contains("Error:System.IO.FileNotFoundException"), "the failed packing")
                Assert.DoesNotContain("OK !", Window.TextBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub OpenArchiveRefusesWrongAndEmptyPassword()
        Run(Sub()
                Window.Show()
                ChooseFiles("Open Archive ...", Fixture)
                Window.ToolStripButton6.PerformClick()
                Dim wrongShown As Func(Of Boolean) = ExpectMessage("Please Check Again")
                EnterPassword("wrong")
                WaitFor(wrongShown, "the incorrect-password message")
                WaitFor(Function() Window.TextBox1.Text.Contains("OK !"), "listing")
                Assert.Contains("You have an incorrect password! Please Check Again", Window.TextBox1.Text)
                Assert.Equal(0, Window.DataGridView2.Rows.Count)

                ChooseFiles("Open Archive ...", Fixture)
                Window.OpenArchiveToolStripMenuItem1.PerformClick()
                Dim emptyShown As Func(Of Boolean) = ExpectMessage("Error")
                EnterPassword("")
                Assert.True(emptyShown())
            End Sub)
    End Sub

    ' Sytato.Tests.exe, started with the archive as its command line, runs Sytato's own start (see
    ' CommandLineHost), answers frmPassword and prints the viewer's rows.
    <Fact>
    Public Sub ArchiveOnCommandLineIsListedAfterPassword()
        Dim start As New ProcessStartInfo("mono", """" & GetType(ArchiveTests).Assembly.Location & """ """ & Fixture & """") With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        start.EnvironmentVariables("SYTATO_TEST_PASSWORD") = "secret"
        Using host As Process = Process.Start(start)
            Dim output As Threading.Tasks.Task(Of String) = host.StandardOutput.ReadToEndAsync()
            If Not host.WaitForExit(60000) Then host.Kill()
            Assert.Equal("Archive Viewer : " & Fixture & vbLf & "a.txt|.txt|11 B" & vbLf & "b.txt|.txt|29 B" & vbLf, output.Result.Replace(vbCr, ""))
        End Using
    End Sub

End Class
