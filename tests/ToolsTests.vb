Imports System.Runtime.InteropServices
Imports System.Threading

''' <summary>
''' Each test runs on the shared UI thread through Run, works the main window's menu items and then
''' polls TextBox1, where the program writes its output, until the expected text appears.
''' </summary>
Public Class ToolsTests

    <Fact>
    Public Sub SystemInformationShowsThisMachine()
        Run(Sub()
                Window.Show()
                Window.SystemInformationToolStripMenuItem.PerformClick()
                ' The systeminfo output arrives asynchronously, so the test pumps messages until
                ' its memory line shows up before checking the host name.
                WaitFor(Function() Window.TextBox1.Text.Contains("Total Physical Memory:"), "systeminfo")
                ' The run of spaces must match the program's column alignment exactly, or Contains
                ' fails.
                Assert.Contains("Host Name:                 " & Environment.MachineName, Window.TextBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub CleanTemporaryFilesDeletesOnlyUnderTheScratchDrive()
        Run(Sub()
                Dim drive As String = Scratch()
                ' The assertions below expect the program to treat this scratch folder as drive C.
                Environment.SetEnvironmentVariable("SYTATO_DRIVE_C", drive)
                Directory.CreateDirectory(Path.Combine(drive, "Windows", "Temp", "sub"))
                File.WriteAllText(Path.Combine(drive, "Windows", "Temp", "a.tmp"), "a")
                File.WriteAllText(Path.Combine(drive, "Windows", "Temp", "sub", "b.tmp"), "b")
                ' The test writes keep.txt next to Temp rather than inside it, and it must survive
                ' the cleanup.
                File.WriteAllText(Path.Combine(drive, "Windows", "keep.txt"), "k")
                Window.Show()
                Window.CleanWindowsTemporaryFilesToolStripMenuItem.PerformClick()
                WaitFor(Function() Window.TextBox1.Text.Contains("b.tmp") AndAlso Window.TextBox1.Text.Contains("a.tmp"), "del")

                Assert.Contains("Deleted file - C:\Windows\Temp\a.tmp", Window.TextBox1.Text)
                Assert.Contains("Deleted file - C:\Windows\Temp\sub\b.tmp", Window.TextBox1.Text)
                ' Searching AllDirectories also catches b.tmp in the nested folder. Only files are
                ' counted, so the emptied sub directory may remain.
                Assert.Empty(Directory.GetFiles(Path.Combine(drive, "Windows", "Temp"), "*", SearchOption.AllDirectories))
                Assert.True(File.Exists(Path.Combine(drive, "Windows", "keep.txt")))
            End Sub)
    End Sub

    ''' <summary>
    ''' These libc entry points let the test redirect file descriptor 1 of the process, which the
    ''' started process inherits.
    ''' </summary>
    <DllImport("libc")>
    Private Shared Function dup(fd As Integer) As Integer
    End Function
    <DllImport("libc")>
    Private Shared Function dup2(fd As Integer, target As Integer) As Integer
    End Function
    <DllImport("libc", CharSet:=CharSet.Ansi)>
    Private Shared Function open(path As String, flags As Integer, mode As Integer) As Integer
    End Function

    ' explorer.exe prints to the standard output it inherits, so this test points ours at a file
    ' while Sytato starts it.
    <Fact>
    Public Sub OpenFileLocationAsksExplorerToSelectTheFile()
        Run(Sub()
                Dim folder As String = Scratch()
                Dim file As String = Path.Combine(folder, "a b.txt")
                IO.File.WriteAllText(file, "x")
                Window.Show()
                ChooseFiles("Open Files ...", file)
                Window.ToolStripButton3.PerformClick()
                ' The location command acts on the selected grid row, which is the file just
                ' added.
                Window.DataGridView1.Rows(0).Selected = True

                Dim output As String = Path.Combine(folder, "explorer.out")
                ' The test keeps a duplicate of the current descriptor 1 so it can put it back
                ' afterwards.
                Dim saved As Integer = dup(1)
                dup2(open(output, &H241, &O644), 1)
                Try
                    Window.OpenFileLocationToolStripMenuItem.PerformClick()
                Finally
                    ' Restoring descriptor 1 in Finally keeps later output off the file even if
                    ' the click throws.
                    dup2(saved, 1)
                End Try
                WaitFor(Function() IO.File.ReadAllText(output).Contains("Select: "), "explorer.exe")
                ' The pause lets any output still in flight after "Select: " land before the exact
                ' comparison.
                Thread.Sleep(200)
                ' The whole file must hold exactly these two lines, so the path containing a space
                ' must arrive as one argument.
                Assert.Equal("Open folder: " & folder & vbLf & "Select: " & file & vbLf, IO.File.ReadAllText(output))
            End Sub)
    End Sub

    <Fact>
    Public Sub BenchmarkShowsProcessorAndTimes()
        Run(Sub()
                Window.Show()
                Window.BenchmarkToolStripMenuItem.PerformClick()
                Dim bench As Benchmark = Global.Sytato.My.MyProject.Forms.Benchmark
                ' "000 ms" and a "%%" prefix are the values before any pass, so both must have
                ' changed.
                WaitFor(Function() bench.lblCompressionTime.Text <> "000 ms" AndAlso Not bench.Label7.Text.StartsWith("%%"), "a benchmark pass")
                Assert.Matches("^\d+ ms$", bench.lblDecompressionTime.Text)
                ' Each bar shows its share of the pass, over the size that the size box shows.
                Assert.InRange(bench.progressCompression.Value + bench.progressDecompression.Value, 99, 101)
                Assert.Equal("1MB", bench.cbDataSize.Text)
                ' The test reads the private data field by reflection; "1MB" must mean 1024 × 1024
                ' = 1,048,576 bytes.
                Assert.Equal(1024 * 1024, CType(GetType(Benchmark).GetField("data", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(bench), Byte()).Length)
                Assert.NotEmpty(bench.Label7.Text)
                bench.Close()
                ' Closing the form must leave the background worker not busy.
                Assert.False(bench.bgWorkerBenchmark.IsBusy)
            End Sub)
    End Sub

End Class
