Imports System.Collections.Specialized
Imports Microsoft.Win32

Public Class MainWindowTests

    <Fact>
    Public Sub StartShowsMainWindowAndRegistersArchiveType()
        Run(Sub()
                Registry.ClassesRoot.DeleteSubKeyTree(".98", False)
                Registry.ClassesRoot.DeleteSubKeyTree("Sytato", False)
                Window.Show()
                Assert.NotNull(Window.Icon)
                Assert.Equal("Sytato - New Archive *", Window.Text)
                Assert.Equal("Sytato", Registry.ClassesRoot.OpenSubKey(".98").GetValue(""))
                Assert.Equal("""" & Application.ExecutablePath & """ ""%1""", Registry.ClassesRoot.OpenSubKey("Sytato\shell\open\command").GetValue(""))

                Window.RemToolStripMenuItem.PerformClick()
                Assert.Null(Registry.ClassesRoot.OpenSubKey(".98"))
                Assert.Null(Registry.ClassesRoot.OpenSubKey("Sytato"))

                ' With the extension key already gone, the file type key is still removed.
                Registry.ClassesRoot.CreateSubKey("Sytato").Close()
                Window.RemToolStripMenuItem.PerformClick()
                Assert.Null(Registry.ClassesRoot.OpenSubKey("Sytato"))
            End Sub)
    End Sub

    <Fact>
    Public Sub OpenFilesSkipsListedLargeAndArchiveFiles()
        Run(Sub()
                Dim folder As String = Scratch()
                File.WriteAllBytes(Path.Combine(folder, "a.txt"), New Byte(1023) {})
                File.WriteAllBytes(Path.Combine(folder, "b.bin"), New Byte(2047) {})
                File.WriteAllText(Path.Combine(folder, "old.98"), "x")
                Using big As New FileStream(Path.Combine(folder, "big.iso"), FileMode.Create)
                    big.SetLength(100L * 1024 * 1024 + 1)
                End Using
                Window.Show()

                ChooseFiles("Open Files ...", Path.Combine(folder, "a.txt"))
                Window.ToolStripButton3.PerformClick()
                ChooseFiles("Open Files ...", Path.Combine(folder, "a.txt"), Path.Combine(folder, "b.bin"),
                            Path.Combine(folder, "old.98"), Path.Combine(folder, "big.iso"))
                Window.OpenFilesToolStripMenuItem.PerformClick()

                Assert.Equal(2, Window.DataGridView1.Rows.Count)
                Assert.Equal({"b.bin", ".bin", "2 KB", Path.Combine(folder, "b.bin")},
                             Window.DataGridView1.Rows(1).Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)))
                Assert.Equal("Total Size : 3 KB", Window.lbtotal.Text)
                Assert.True(Window.SaveToolStripMenuItem.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub RenameRenamesTheFileOnDisk()
        Run(Sub()
                Dim folder As String = Scratch()
                File.WriteAllText(Path.Combine(folder, "a.txt"), "data")
                Window.Show()
                ChooseFiles("Open Files ...", Path.Combine(folder, "a.txt"))
                Window.ToolStripButton3.PerformClick()
                Window.DataGridView1.Rows(0).Selected = True

                Answer("Rename File", Sub(f)
                                          All(f).OfType(Of TextBox)().First().Text = "renamed"
                                          Click(f, "OK")
                                      End Sub)
                Window.RenameToolStripMenuItem.PerformClick()

                Assert.False(File.Exists(Path.Combine(folder, "a.txt")))
                Assert.Equal("data", File.ReadAllText(Path.Combine(folder, "renamed.txt")))
                Assert.Equal("renamed.txt", Window.DataGridView1.Rows(0).Cells(0).Value)
                Assert.Equal(Path.Combine(folder, "renamed.txt"), Window.DataGridView1.Rows(0).Cells(3).Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub RemoveFileAndRemoveAllUpdateListAndTotal()
        Run(Sub()
                Dim folder As String = Scratch()
                Dim files As String() = {"a.txt", "b.txt", "c.txt"}.Select(Function(name) Path.Combine(folder, name)).ToArray()
                For Each file As String In files
                    IO.File.WriteAllBytes(file, New Byte(1023) {})
                Next
                Window.Show()
                ChooseFiles("Open Files ...", files)
                Window.ToolStripButton3.PerformClick()

                Window.DataGridView1.ClearSelection()
                Window.DataGridView1.Rows(1).Selected = True
                Window.RemoveFileToolStripMenuItem.PerformClick()
                Assert.Equal({"a.txt", "c.txt"}, Window.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)))
                Assert.Equal("Total Size : 2 KB", Window.lbtotal.Text)

                Window.RemoveAllFileToolStripMenuItem.PerformClick()
                Assert.Equal(0, Window.DataGridView1.Rows.Count)
                Assert.Equal("Total Size : 0 B", Window.lbtotal.Text)
                Assert.False(Window.EditToolStripMenuItem.Enabled)
                Assert.True(File.Exists(Path.Combine(folder, "b.txt")))
            End Sub)
    End Sub

    <Fact>
    Public Sub PasswordManagerKeepsEntriesThroughSettings()
        Run(Sub()
                Dim settings As Global.Sytato.My.MySettings = Global.Sytato.My.MySettings.Default
                settings.PasswordEntries = New StringCollection From {"old" & vbTab & "o0"}
                settings.Save()
                settings.Reload()
                Window.Show()
                Window.ToolStripButton4.PerformClick()
                Dim manager As frmPasswordManager = Global.Sytato.My.MyProject.Forms.frmPasswordManager
                For Each entry As String() In {({"mail", "m1"}), ({"bank", "b2"}), ({"", "x"}), ({"name", ""})}
                    manager.TextBox1.Text = entry(0)
                    manager.TextBox2.Text = entry(1)
                    manager.Button1.PerformClick()
                Next
                manager.ListView1.Items(0).Selected = True
                manager.ListView1.Items(1).Selected = True
                manager.Button2.PerformClick()
                settings.Save()
                settings.Reload()
                manager.Close()

                Assert.Equal({"bank" & vbTab & "b2"}, settings.PasswordEntries.Cast(Of String)())
                Window.ToolStripButton4.PerformClick()
                Dim reopened As frmPasswordManager = Global.Sytato.My.MyProject.Forms.frmPasswordManager
                Assert.Equal({"bank", "b2"}, reopened.ListView1.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))
                Assert.Equal(1, reopened.ListView1.Items.Count)
            End Sub)
    End Sub

End Class
