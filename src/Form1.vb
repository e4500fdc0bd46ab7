Imports System.IO
Imports System.IO.Compression
Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports System.Management
Imports System.Threading
Imports System.ComponentModel
Imports System.Text
Public Class Form1
    ''' <summary>
    ''' Path of the archive being viewed. It is set by both open-archive handlers and by a
    ''' command-line argument in Form1_Load. Listing, single-entry extraction, UnpackWorker and the
    ''' unpack form labels all read it.
    ''' </summary>
    Public archivePath As String
    ''' <summary>
    ''' Destination chosen in the save dialog for a new archive. PackWorker_DoWork copies it when
    ''' packing starts, and the pack progress and completion handlers put it in the title bar.
    ''' </summary>
    Public archivef As String
    ''' <summary>
    ''' Password used by openarchive, extractselected and PackWorker_DoWork. If it is empty,
    ''' openarchive and extractselected show "Please enter a password." and start nothing.
    ''' </summary>
    Public password As String
    ''' <summary>
    ''' Password for full extraction, kept apart from password. UnpackWorker_DoWork copies it when
    ''' the unpack starts.
    ''' </summary>
    Public passextract As String
    ''' <summary>
    ''' Destination folder for full extraction. UnpackWorker_DoWork reads it once at start, so later
    ''' changes do not affect a run in progress.
    ''' </summary>
    Public unpackdest As String
    ''' <summary>
    ''' Entry name of the current single-entry extraction. bgWorker_DoWork writes it on the worker
    ''' thread before any progress is reported, and bgWorker_ProgressChanged reads it for the title
    ''' bar.
    ''' </summary>
    Public filesel As String
    ''' <summary>
    ''' Started on the UI thread when packing begins and stopped in every PackWorker completion
    ''' branch, whether the run was cancelled, failed or succeeded.
    ''' </summary>
    Public stopwatch As New Stopwatch()
    ''' <summary>
    ''' Runs single-entry extraction. WithEvents lets the bgWorker_* handlers below attach through
    ''' Handles clauses.
    ''' </summary>
    Private WithEvents bgWorker As New BackgroundWorker
    ''' <summary>
    ''' The latest cmd.exe process started from the Tools menu. Each new run replaces this
    ''' reference, and FormClosing kills the process if it is still running.
    ''' </summary>
    Private cmdProcess As Process
    ''' <summary>
    ''' Reader thread for cmdProcess output. It is kept so FormClosing can stop it while it is still
    ''' marshalling text onto the form.
    ''' </summary>
    Private outputThread As Thread

    ''' <summary>
    ''' Both flags must be set before bgWorker starts. ReportProgress throws
    ''' InvalidOperationException when WorkerReportsProgress is False, and CancelAsync throws when
    ''' WorkerSupportsCancellation is False.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        bgWorker.WorkerReportsProgress = True
        bgWorker.WorkerSupportsCancellation = True
    End Sub

    ''' <summary>
    ''' Undoes what AssociateIconWithSytato writes under HKEY_CLASSES_ROOT. Passing False makes both
    ''' deletions quietly skip keys that are already gone, so a second call changes nothing. Only
    ''' access-denied failures reach the user; any other exception is swallowed.
    ''' </summary>
    Public Sub RemoveSytatoAssociation()
        Try

            ' Remove .98 extension key
            Registry.ClassesRoot.DeleteSubKey(".98", False)

            ' Remove Sytato file type key
            Registry.ClassesRoot.DeleteSubKeyTree("Sytato", False)

            ' Refresh system icon cache
            SHChangeNotify(&H8000000, &H1000, IntPtr.Zero, IntPtr.Zero)
        Catch ex As UnauthorizedAccessException
            ' Writing or deleting class-root keys usually needs elevated rights, so this is the
            ' failure an ordinary user is most likely to see.
            MsgBox("The .98 file type could not be removed: " & ex.Message, vbExclamation, "Error")
        Catch ex As Exception
            ' Handle the error if necessary
        End Try
    End Sub

    ''' <summary>
    ''' Shell32 import used after the registry keys change, so Explorer picks up the new or removed
    ''' file type. The two integer arguments are passed to the shell unchanged.
    ''' </summary>
    Public Declare Sub SHChangeNotify Lib "shell32.dll" (ByVal wEventId As Integer, ByVal uFlags As Integer, ByVal dwItem1 As IntPtr, ByVal dwItem2 As IntPtr)
    ''' <summary>
    ''' Called on every Load. The icon file is written to the temp folder on each launch, so the
    ''' DefaultIcon path keeps pointing at an existing file. The registry keys are created only when
    ''' the .98 default value is not already the expected type name. Every exception is swallowed,
    ''' so without write access to HKEY_CLASSES_ROOT the association simply stays as it was.
    ''' </summary>
    Public Sub AssociateIconWithSytato()
        Try

            ' Get the icon from resources
            Dim archiveIcon As Icon = My.Resources.arixlogo

            ' Save the icon to a temporary file
            Dim iconPath As String = Path.Combine(Path.GetTempPath(), "sytato.ico")
            ' FileMode.Create truncates an existing file, so each launch replaces the icon rather
            ' than appending to it.
            Using fileStream As New FileStream(iconPath, FileMode.Create)
                archiveIcon.Save(fileStream)
            End Using

            ' Get the current executable path
            Dim exePath As String = Application.ExecutablePath

            ' Define the file extension key
            Dim extensionKey As RegistryKey = Registry.ClassesRoot.OpenSubKey(".98", True)
            ' Stays False when the .98 key is missing, so a first run always goes on to create
            ' every key.
            Dim alreadyAssociated As Boolean = False

            ' Check if the .98 extension key exists and has the correct value
            If extensionKey IsNot Nothing Then
                ' TryCast yields Nothing for a default value that is not a string. That case fails
                ' the check and the keys are rewritten.
                Dim currentValue As String = TryCast(extensionKey.GetValue(""), String)
                If Not String.IsNullOrEmpty(currentValue) AndAlso currentValue = "Sytato" Then
                    alreadyAssociated = True
                End If
                ' The read-only check handle is closed here; CreateSubKey below opens its own
                ' handle.
                extensionKey.Close()
            End If

            ' Proceed only if the association doesn't already exist
            If Not alreadyAssociated Then
                ' Create the .98 extension key
                extensionKey = Registry.ClassesRoot.CreateSubKey(".98")
                ' CreateSubKey opens the key if it already exists. Re-running only overwrites the
                ' default value and never fails because the key is already there.
                If extensionKey IsNot Nothing Then
                    extensionKey.SetValue("", "Sytato")
                    extensionKey.Close()
                End If

                ' Create the Sytato file type key
                Dim fileTypeKey As RegistryKey = Registry.ClassesRoot.CreateSubKey("Sytato")
                If fileTypeKey IsNot Nothing Then
                    fileTypeKey.SetValue("", "Sytato Archive")
                    fileTypeKey.Close()
                End If

                ' Set the DefaultIcon key
                Dim defaultIconKey As RegistryKey = Registry.ClassesRoot.CreateSubKey("Sytato\DefaultIcon")
                If defaultIconKey IsNot Nothing Then
                    defaultIconKey.SetValue("", iconPath)
                    defaultIconKey.Close()
                End If

                ' Set the command to open with the executable
                Dim shellKey As RegistryKey = Registry.ClassesRoot.CreateSubKey("Sytato\shell\open\command")
                If shellKey IsNot Nothing Then
                    ' Builds the open command with the executable and %1 each wrapped in quotes,
                    ' so paths with spaces survive. The shell replaces %1 with the double-clicked
                    ' file, which Form1_Load then receives through Command().
                    shellKey.SetValue("", """" & exePath & """ ""%1""")
                    shellKey.Close()
                End If

                ' Refresh system icon cache
                SHChangeNotify(&H8000000, &H1000, IntPtr.Zero, IntPtr.Zero)
            End If
        Catch ex As Exception
            ' Handle the error if necessary
        End Try
    End Sub

    ''' <summary>
    ''' Closing is refused while PackWorker or UnpackWorker is busy. The listing worker and bgWorker
    ''' do not block it. The cmd process and reader thread are stopped below even when the close is
    ''' cancelled.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If PackWorker.IsBusy Then
            e.Cancel = True
        ElseIf UnpackWorker.IsBusy Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If

        ' HasExited is checked first so Kill is not called on a process that has already finished.
        If cmdProcess IsNot Nothing AndAlso Not cmdProcess.HasExited Then
            cmdProcess.Kill()
        End If

        ' Only a thread that is still alive is aborted. A finished reader needs nothing, and a
        ' live one could otherwise keep invoking onto a form that is going away.
        If outputThread IsNot Nothing AndAlso outputThread.IsAlive Then
            outputThread.Abort()
        End If
    End Sub
    ''' <summary>
    ''' Registers the file type, then shows the packing layout. If the program was started with an
    ''' argument, such as through the registered open command, it switches to the viewer layout,
    ''' disables the packing controls and opens the password form in "Open Archive" mode. Listing
    ''' therefore waits for a password instead of starting here.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AssociateIconWithSytato()
        SplitContainer2.Panel2Collapsed = True
        Me.Text = "Sytato - New Archive *"

        ' Command() returns the whole argument string. An empty string means a normal launch, and
        ' the Else branch does nothing.
        If Not Command() = "" Then
            ' Strips the double quotes added by the registered "%1" command. For example, "C:\My
            ' Files\a.98" including its quotes becomes C:\My Files\a.98.
            Dim cleanFilePath = Command().Trim(Chr(34))
            archivePath = cleanFilePath
            TextBox1.Clear()
            SplitContainer2.Panel2Collapsed = False
            Me.Text = "Sytato - New Archive *"
            SplitContainer2.Panel1Collapsed = True
            ToolStripButton3.Image = My.Resources.cabview_dll_14_105_0
            ToolStripButton3.Text = "New *"
            ToolStripButton3.Enabled = False
            OpenFilesToolStripMenuItem.Enabled = False
            SaveToolStripMenuItem.Enabled = False
            panelback.Visible = True
            Prog1.Visible = True
            ToolStrip2.Enabled = False
            ToolStripButton5.Enabled = False
            ContextMenuStrip2.Enabled = False
            btnsave.Visible = False
            sparsave.Visible = False

            ' The progress and completion handlers build the title from OpenFileDialog1.FileName,
            ' so it must hold this path even though no dialog was shown.
            OpenFileDialog1.FileName = cleanFilePath
            frmPassword.Label2.Text = "Open Archive"
            frmPassword.Label3.Text = "Command"
            Me.Text = "Archive Viewer : " & cleanFilePath
            frmPassword.Show()
            frmPassword.Activate()
        Else
        End If

    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        frmPasswordManager.Show()

    End Sub

    ''' <summary>
    ''' The button's caption doubles as its mode. "Open Files ..." adds files, while "New *" clears
    ''' the viewer and returns to the packing layout and then switches the caption back. The strings
    ''' compared here must match exactly the captions set here, in Form1_Load and in Worker_DoWork.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click

        If ToolStripButton3.Text = "Open Files ..." Then
            FileOperation.openfile()
        ElseIf ToolStripButton3.Text = "New *" Then
            DataGridView1.Rows.Clear()
            cekdata()
            MenuStrip1.Enabled = True
            ToolStripButton5.Enabled = True
            SplitContainer2.Panel2Collapsed = True
            SplitContainer2.Panel1Collapsed = False
            TextBox1.Clear()
            lbtotal.Text = "Total Size : 0 B"
            Me.Text = "Sytato - New Archive *"
            ToolStripButton3.Text = "Open Files ..."
            ToolStripButton3.Image = My.Resources.shell32_dll_14_5_4
            OpenFilesToolStripMenuItem.Enabled = True
            SaveToolStripMenuItem.Enabled = False
            lbtotal.Visible = True

        End If

    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' The toolbar buttons and menu items from here on pass straight to the same FileOperation
    ''' methods, so changing an operation means changing it there.
    ''' </summary>
    Private Sub ToolStripButton8_Click(sender As Object, e As EventArgs) Handles ToolStripButton8.Click
        FileOperation.renamefile()
    End Sub

    Private Sub ToolStripButton7_Click(sender As Object, e As EventArgs) Handles ToolStripButton7.Click
        FileOperation.openfilelocation()

    End Sub

    Private Sub ToolStripButton10_Click(sender As Object, e As EventArgs) Handles ToolStripButton10.Click
        FileOperation.removeselectedfiles()
    End Sub

    Private Sub ToolStripButton9_Click(sender As Object, e As EventArgs) Handles ToolStripButton9.Click
        FileOperation.clearall()
    End Sub

    Private Sub RenameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RenameToolStripMenuItem.Click
        FileOperation.renamefile()

    End Sub

    Private Sub OpenFileLocationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenFileLocationToolStripMenuItem.Click
        FileOperation.openfilelocation()
    End Sub

    Private Sub RemoveFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveFileToolStripMenuItem.Click
        FileOperation.removeselectedfiles()
    End Sub

    Private Sub RemoveAllFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveAllFileToolStripMenuItem.Click
        FileOperation.clearall()
    End Sub

    Private Sub OpenFilesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenFilesToolStripMenuItem.Click
        FileOperation.openfile()

    End Sub

    ''' <summary>
    ''' Only picks the archive and shows the password form in "Open Archive" mode. openarchive later
    ''' needs both archivePath and password before it lists anything.
    ''' </summary>
    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolStripButton6.Click


        OpenFileDialog1.Title = "Open Archive ..."
        OpenFileDialog1.Filter = "Sytato Archive (*.98)|*.98"
        ' Clearing FileName stops the dialog from preselecting the previous archive.
        OpenFileDialog1.FileName = ""

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            archivePath = OpenFileDialog1.FileName

            frmPassword.Text = "Enter Password"
            frmPassword.Label1.Text = "Enter Password"
            frmPassword.Label2.Text = "Open Archive"
            frmPassword.Show()
        End If
    End Sub

    ''' <summary>
    ''' Starts listing on a fresh BackgroundWorker. The path and password are passed as an argument
    ''' array, so the worker uses the values from the moment it starts, not the fields.
    ''' DataGridView2 is cleared first so rows from a previously opened archive do not mix with the
    ''' new ones.
    ''' </summary>
    Sub openarchive()
        Me.Text = "Sytato - Archive Viewer : " & OpenFileDialog1.FileName


        If Not String.IsNullOrEmpty(password) Then
            ' A new worker is created per call, so unlike extractselected there is no IsBusy check
            ' before starting.
            Dim worker As New BackgroundWorker()
            AddHandler worker.DoWork, AddressOf Worker_DoWork
            AddHandler worker.ProgressChanged, AddressOf Worker_ProgressChanged
            AddHandler worker.RunWorkerCompleted, AddressOf Worker_RunWorkerCompleted

            worker.WorkerReportsProgress = True
            worker.WorkerSupportsCancellation = True
            DataGridView2.Rows.Clear()
            ' The order matters: Worker_DoWork reads index 0 as the archive path and index 1 as
            ' the password.
            worker.RunWorkerAsync(New Object() {archivePath, password})
        Else
            MessageBox.Show("Please enter a password.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub

    ''' <summary>
    ''' Runs on a pool thread. The layout changes go through Invoke, which waits, so the viewer pane
    ''' is visible and the packing controls are disabled before the first row is added.
    ''' </summary>
    Private Sub Worker_DoWork(sender As Object, e As DoWorkEventArgs)

        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        Dim args As Object() = CType(e.Argument, Object())
        Dim archivePath As String = CStr(args(0))
        Dim password As String = CStr(args(1))

        Me.Invoke(New MethodInvoker(Sub()
                                        TextBox1.Clear()
                                        SplitContainer2.Panel2Collapsed = False
                                        SplitContainer2.Panel1Collapsed = True
                                        ToolStripButton3.Image = My.Resources.cabview_dll_14_105_0
                                        ToolStripButton3.Text = "New *"
                                        ToolStripButton3.Enabled = False
                                        OpenFilesToolStripMenuItem.Enabled = False
                                        SaveToolStripMenuItem.Enabled = False
                                        panelback.Visible = True
                                        Prog1.Visible = True
                                        ToolStrip2.Enabled = False
                                        ToolStripButton5.Enabled = False
                                        ContextMenuStrip2.Enabled = False
                                        btnsave.Visible = False
                                        sparsave.Visible = False

                                    End Sub))

        ' ListEncryptedArchiveContents catches its own exceptions and reports them as progress, so
        ' this worker's completion normally sees no Error.
        ListEncryptedArchiveContents(archivePath, password, worker)
    End Sub

    ''' <summary>
    ''' ProgressChanged is normally raised on the thread that called RunWorkerAsync, the UI thread
    ''' here. The InvokeRequired check still marshals it over if it arrives on another thread.
    ''' </summary>
    Private Sub Worker_ProgressChanged(sender As Object, e As ProgressChangedEventArgs)
        If Me.InvokeRequired Then
            Me.Invoke(New ProgressChangedEventHandler(AddressOf HandleProgressChanged), sender, e)
        Else
            HandleProgressChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Every ReportProgress in the listing code passes a string as UserState, which the ToString
    ''' call here relies on. The title shows the percentage in front of the archive path.
    ''' </summary>
    Private Sub HandleProgressChanged(sender As Object, e As ProgressChangedEventArgs)
        Prog1.Value = e.ProgressPercentage
        TextBox1.AppendText(e.UserState.ToString() & vbCrLf)
        lbpersen.Text = e.ProgressPercentage & "%"
        Me.Text = e.ProgressPercentage & "% Archive Viewer : " & OpenFileDialog1.FileName
        UpdateTotalFileSizeArchive()
    End Sub

    Private Sub Worker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs)
        If Me.InvokeRequired Then
            Me.Invoke(New RunWorkerCompletedEventHandler(AddressOf HandleRunWorkerCompleted), sender, e)
        Else
            HandleRunWorkerCompleted(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' All three branches re-enable the toolbar and context menu that Worker_DoWork disabled and
    ''' hide the progress panel. Only the success branch also resets the bar to 0 and the label to
    ''' "OK".
    ''' </summary>
    Private Sub HandleRunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs)
        If e.Cancelled Then

            TextBox1.AppendText("Cancelled" & vbCrLf)
            ToolStripButton3.Enabled = True
            Me.Text = "Archive Viewer : " & OpenFileDialog1.FileName
            panelback.Visible = False
            Prog1.Visible = False
            ToolStrip2.Enabled = True
            ContextMenuStrip2.Enabled = True
        ElseIf e.Error IsNot Nothing Then

            TextBox1.AppendText("Error: " & e.Error.Message & vbCrLf)
            ToolStripButton3.Enabled = True
            Me.Text = "Archive Viewer : " & OpenFileDialog1.FileName
            panelback.Visible = False
            Prog1.Visible = False
            ToolStrip2.Enabled = True
            ContextMenuStrip2.Enabled = True
        Else
            TextBox1.AppendText("OK !" & vbCrLf)
            Prog1.Value = 0
            lbpersen.Text = "OK"
            ToolStripButton3.Enabled = True
            Me.Text = "Archive Viewer : " & OpenFileDialog1.FileName
            panelback.Visible = False
            Prog1.Visible = False
            ToolStrip2.Enabled = True
            ContextMenuStrip2.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' The whole file is a single Deflate stream holding repeated records: a 4-byte data length, an
    ''' encoded name read by ReadString, then that many bytes whose first 16 are the salt. Each
    ''' record gets its own key, derived from the UTF-8 password and that salt, and is fully
    ''' decrypted. The listed size is the decrypted length, so listing costs as much work as
    ''' extracting every entry.
    ''' </summary>
    Public Sub ListEncryptedArchiveContents(archiveName As String, password As String, worker As BackgroundWorker)

        Try
            Using archive As New FileStream(archiveName, FileMode.Open)
                Using decompressionStream As New DeflateStream(archive, CompressionMode.Decompress)
                    While True
                        ' Cancellation is checked once per record, so a large entry still finishes
                        ' decrypting before the loop stops.
                        If worker.CancellationPending Then


                            Exit While
                        End If

                        ' Read the entry data length, the entry name and the entry data
                        Dim dataLengthBytes(3) As Byte
                        ' Zero bytes read means the stream ended cleanly between records, which is
                        ' the only normal way out of the loop.
                        Dim dataLengthRead As Integer = ReadFully(decompressionStream, dataLengthBytes)
                        If dataLengthRead = 0 Then Exit While
                        ' BitConverter uses the machine byte order, little-endian on x86 and x64.
                        ' For example, bytes 10 27 00 00 give 0x2710, which is 10000 bytes of
                        ' entry data.
                        Dim encryptedDataLength As Integer = BitConverter.ToInt32(dataLengthBytes, 0)

                        Dim encodedPath As String = ReadString(decompressionStream)
                        Dim encryptedData As Byte() = ReadEntryData(decompressionStream, encryptedDataLength)
                        Dim salt(15) As Byte
                        ' ReadEntryData has already rejected lengths under 16, so this copy always
                        ' has enough bytes to take the salt from.
                        Array.Copy(encryptedData, 0, salt, 0, 16) ' Extract salt (first 16 bytes)
                        ' A new key is hashed for every record because each record carries its own
                        ' salt. The catch below reports IncorrectPasswordException separately from
                        ' other failures.
                        Dim key As Byte() = ComputeSHA256Hash(Encoding.UTF8.GetBytes(password), salt)
                        Dim decryptedData As Byte() = DecryptData(encryptedData, key, salt)


                        ' The stored name is Base64 of the UTF-8 path. Text that is not valid
                        ' Base64 throws FormatException, which the general catch reports.
                        Dim originalPath As String = Encoding.UTF8.GetString(Convert.FromBase64String(encodedPath))
                        Dim originalLength As Long = decryptedData.Length
                        Dim sizeText As String = FormatFileSize(originalLength)
                        ' DataGridView2 belongs to the UI thread, so the row is added through
                        ' Invoke. Its columns are path, extension and formatted size.
                        DataGridView2.Invoke(New MethodInvoker(Sub() DataGridView2.Rows.Add(originalPath, Path.GetExtension(originalPath), sizeText)))

                        ' Position is read from the underlying FileStream, which the DeflateStream
                        ' fills in read-ahead chunks, so the percentage moves in steps. For
                        ' example, position 512000 of 1024000 gives 50.
                        worker.ReportProgress(CInt((archive.Position / archive.Length) * 100), "Listing " & originalPath)

                    End While

                End Using

            End Using
            ' A cancelled listing ends without the final 100% message.
            If Not worker.CancellationPending Then
                worker.ReportProgress(100, "Listing Complete")
            End If

        Catch wrongPassword As IncorrectPasswordException
            worker.ReportProgress(0, "You have an incorrect password! Please Check Again")
            MsgBox("You have an incorrect password!", vbExclamation, "Please Check Again")
        Catch ex As Exception
            worker.ReportProgress(0, "Error: " & ex.Message)
            MsgBox("An error occurred while listing the archive contents: " & ex.Message, vbExclamation, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Divides by 1024 until the value is under 1024 or the unit reaches GB. For example, 1536
    ''' gives "1.5 KB", 1024 gives "1 KB" because 0.## drops trailing zeros, and 2 TB gives "2048
    ''' GB". Negative values stay in B.
    ''' </summary>
    Private Function FormatFileSize(bytes As Long) As String
        Dim sizes As String() = {"B", "KB", "MB", "GB"}
        Dim len As Double = bytes
        Dim order As Integer = 0
        While len >= 1024 AndAlso order < sizes.Length - 1
            order += 1
            len = len / 1024
        End While

        Return String.Format("{0:0.##} {1}", len, sizes(order))
    End Function
    ''' <summary>
    ''' Lengths under 16, including negative ones, are rejected because every entry must at least
    ''' hold its salt. Stream.Read may return fewer bytes than asked, so the loop repeats with
    ''' 81920-byte chunks. For example, a 200000-byte entry reads 81920, then 81920, then 36160
    ''' bytes. A zero read before that means the archive is truncated.
    ''' </summary>
    Private Function ReadEntryData(source As Stream, length As Integer) As Byte()
        If length < 16 Then
            Throw New InvalidDataException("Invalid entry length in archive.")
        End If
        Using buffer As New MemoryStream()
            Dim chunk(81919) As Byte
            Dim remaining As Integer = length
            While remaining > 0
                Dim count As Integer = source.Read(chunk, 0, Math.Min(chunk.Length, remaining))
                If count = 0 Then
                    Throw New InvalidDataException("Unexpected end of archive.")
                End If
                buffer.Write(chunk, 0, count)
                remaining -= count
            End While
            Return buffer.ToArray()
        End Using
    End Function
    ''' <summary>
    ''' Scans the records in order, decrypting each one, until the decoded name equals entryName. It
    ''' writes only that first match and returns. If no name matches, it reports "not found" and
    ''' ends normally rather than with an error. A pending cancel sets e.Cancel so the completion
    ''' handler takes its cancelled branch. Errors are reported and then rethrown so they arrive as
    ''' e.Error.
    ''' </summary>
    Private Sub ExtractFile(archivePath As String, entryName As String, password As String, outputPath As String, worker As BackgroundWorker, e As DoWorkEventArgs)

        Try
            Using archive As New FileStream(archivePath, FileMode.Open)
                Using decompressionStream As New DeflateStream(archive, CompressionMode.Decompress)
                    Dim totalBytes As Long = archive.Length
                    Dim bytesRead As Long = 0
                    While True
                        If worker.CancellationPending Then
                            e.Cancel = True

                            Return
                        End If
                        ' Read the entry data length, the entry name and the entry data
                        Dim dataLengthBytes(3) As Byte
                        Dim dataLengthRead As Integer = ReadFully(decompressionStream, dataLengthBytes)
                        If dataLengthRead = 0 Then Exit While
                        Dim encryptedDataLength As Integer = BitConverter.ToInt32(dataLengthBytes, 0)

                        Dim encodedPath As String = ReadString(decompressionStream)
                        Dim encryptedData As Byte() = ReadEntryData(decompressionStream, encryptedDataLength)

                        ' Adds the 4-byte prefix and the entry data, but not the name bytes. These
                        ' are decompressed sizes compared with the compressed file length, so the
                        ' percentage is only an estimate. For example, 4 + 59996 bytes read of a
                        ' 120000-byte file gives 50.
                        bytesRead += dataLengthRead + encryptedDataLength

                        Dim salt(15) As Byte
                        Array.Copy(encryptedData, 0, salt, 0, 16) ' Extract salt (first 16 bytes)
                        Dim key As Byte() = ComputeSHA256Hash(Encoding.UTF8.GetBytes(password), salt)
                        Dim decryptedData As Byte() = DecryptData(encryptedData, key, salt)

                        ' Check if the decrypted file path matches the file to extract
                        Dim originalPath As String = Encoding.UTF8.GetString(Convert.FromBase64String(encodedPath))
                        If originalPath = entryName Then
                            ' WriteAllBytes creates the file or overwrites it if it already
                            ' exists.
                            File.WriteAllBytes(outputPath, decryptedData)

                            worker.ReportProgress(100, "File extracted successfully: " & entryName)
                            Return
                        Else
                            Dim progressPercentage = CInt((bytesRead / totalBytes) * 100)

                            worker.ReportProgress(progressPercentage, "Read Sector " & progressPercentage)
                        End If
                    End While

                    ' File not found in the archive
                    worker.ReportProgress(100, "File not found in the archive.")
                End Using
            End Using
        Catch ex As Exception
            worker.ReportProgress(0, "An error occurred while extracting the file: " & ex.Message)

            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Fills the unpack form's labels with the archive's file name and full path from archivePath
    ''' before showing it. The menu version below does the same but leaves LinkLabel1 alone.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click

        frmUnpack.Label1.Text = Path.GetFileName(archivePath)
        frmUnpack.Label4.Text = Path.GetFileName(archivePath)
        frmUnpack.Label5.Text = Path.GetFullPath(archivePath)
        frmUnpack.Label1.Enabled = False
        frmUnpack.Button1.Enabled = True
        frmUnpack.LinkLabel1.Enabled = True
        frmUnpack.Show()
    End Sub
    ''' <summary>
    ''' The arguments arrive in the order extractselected packs them: archive, entry name, password,
    ''' output path. filesel is set before any progress so the title can show the entry.
    ''' </summary>
    Private Sub bgWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgWorker.DoWork
        ' Extract arguments for the extraction process
        Dim args As Object() = DirectCast(e.Argument, Object())
        Dim archivePath As String = CStr(args(0))
        Dim entryName As String = CStr(args(1))
        Dim password As String = CStr(args(2))
        Dim outputPath As String = CStr(args(3))
        filesel = CStr(args(1))

        ' Call extraction method
        Me.Invoke(New MethodInvoker(Sub()
                                        TextBox1.Clear()
                                        panelback.Visible = True
                                        Prog1.Visible = True
                                    End Sub))
        ' The DoWorkEventArgs is passed through so ExtractFile can set e.Cancel itself.
        ExtractFile(archivePath, entryName, password, outputPath, DirectCast(sender, BackgroundWorker), e)

    End Sub

    ''' <summary>
    ''' bgWorker is started from the UI thread, so this handler already runs there and needs no
    ''' Invoke.
    ''' </summary>
    Private Sub bgWorker_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles bgWorker.ProgressChanged
        Prog1.Value = e.ProgressPercentage
        lbpersen.Text = e.ProgressPercentage & "%"
        Me.Text = e.ProgressPercentage & "% - Extracting : " & filesel
        TextBox1.AppendText(e.UserState.ToString() & vbCrLf)
    End Sub

    ''' <summary>
    ''' Every branch hides the progress panel and resets the label and bar. Only the text added to
    ''' the log differs.
    ''' </summary>
    Private Sub bgWorker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgWorker.RunWorkerCompleted
        If e.Cancelled Then
            ' Extraction cancelled
            TextBox1.AppendText("Extraction cancelled." & vbCrLf)
            Me.Text = "Archive Viewer : " & OpenFileDialog1.FileName
            lbpersen.Text = "OK"
            panelback.Visible = False
            Prog1.Visible = False
        ElseIf e.Error IsNot Nothing Then
            ' Extraction failed
            TextBox1.AppendText("Error: " & e.Error.Message & vbCrLf)
            Me.Text = "Archive Viewer : " & OpenFileDialog1.FileName
            lbpersen.Text = "OK"
            panelback.Visible = False
            Prog1.Visible = False
        Else
            ' Extraction successful

            TextBox1.AppendText("OK !" & vbCrLf)
            Me.Text = "Archive Viewer : " & OpenFileDialog1.FileName
            lbpersen.Text = "OK"
            panelback.Visible = False
            Prog1.Visible = False
        End If
        Prog1.Value = 0
    End Sub

    ''' <summary>
    ''' Collects source paths from column 3 of every real row, skipping the placeholder new row,
    ''' then builds the archive at archivef with the current password. The UI lock-down runs through
    ''' Invoke before packing starts. Exceptions show a message box and are rethrown so the
    ''' completion handler takes its error branch.
    ''' </summary>
    Private Sub PackWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles PackWorker.DoWork
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        Dim files As New List(Of String)()

        For Each row As DataGridViewRow In DataGridView1.Rows
            If Not row.IsNewRow Then
                files.Add(row.Cells(3).Value.ToString())
            End If
        Next

        Dim archivePath As String = archivef

        Try
            Me.Invoke(New MethodInvoker(Sub()
                                            TextBox1.Clear()
                                            MenuStrip1.Enabled = False
                                            ToolStrip1.Enabled = False
                                            ToolStrip3.Enabled = False
                                            DataGridView1.Enabled = False
                                            btnCancel.Enabled = True
                                            panelback.Visible = True
                                            Prog1.Visible = True
                                            stopwatch.Start()
                                        End Sub))

            ' PackWorker is passed in as the worker, so its ReportProgress and CancellationPending
            ' drive this form's progress and cancel handling.
            CreateEncryptedArchive(files.ToArray(), archivePath, password, PackWorker)

            ' A pending cancel is turned into e.Cancel here so PackWorker_RunWorkerCompleted
            ' reports "Canceled" instead of success.
            If worker.CancellationPending Then
                e.Cancel = True
            End If
        Catch ex As Exception
            MessageBox.Show("Error" & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Runs on the UI thread. Application.DoEvents processes waiting window messages so the log and
    ''' bar repaint between frequent reports.
    ''' </summary>
    Private Sub PackWorker_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles PackWorker.ProgressChanged
        ' Update the progress bar
        Prog1.Value = e.ProgressPercentage
        lbpersen.Text = String.Format("{0:0}%", e.ProgressPercentage)
        ' Append text to the TextBox
        TextBox1.AppendText(CStr(e.UserState) & vbCrLf)
        Me.Text = String.Format("{0:0}%", e.ProgressPercentage) & " - Creating : " & archivef
        Application.DoEvents()


    End Sub


    ''' <summary>
    ''' Each branch re-enables the menus, toolbars and grid that PackWorker_DoWork disabled and
    ''' stops the stopwatch. The error branch logs the full exception text, stack trace included.
    ''' </summary>
    Private Sub PackWorker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles PackWorker.RunWorkerCompleted
        If e.Cancelled Then
            ' Canceled
            TextBox1.AppendText("Canceled" & vbCrLf)
            Prog1.Value = 0
            Me.Text = "Sytato - " & archivef
            MenuStrip1.Enabled = True
            ToolStrip1.Enabled = True
            ToolStrip3.Enabled = True
            DataGridView1.Enabled = True
            lbpersen.Text = "OK"
            btnCancel.Enabled = False
            panelback.Visible = False
            Prog1.Visible = False
            stopwatch.Stop()
        ElseIf e.Error IsNot Nothing Then
            ' Error occurred
            TextBox1.AppendText("Error:" & e.Error.ToString & vbCrLf)
            Prog1.Value = 0
            Me.Text = "Sytato - " & archivef
            MenuStrip1.Enabled = True
            ToolStrip1.Enabled = True
            ToolStrip3.Enabled = True
            DataGridView1.Enabled = True
            lbpersen.Text = "OK"
            btnCancel.Enabled = False
            panelback.Visible = False
            Prog1.Visible = False
            stopwatch.Stop()
        Else
            ' Completed successfully
            TextBox1.AppendText("OK !" & vbCrLf)
            Prog1.Value = 0
            Me.Text = "Sytato - " & archivef
            MenuStrip1.Enabled = True
            ToolStrip1.Enabled = True
            ToolStrip3.Enabled = True
            DataGridView1.Enabled = True
            lbpersen.Text = "OK"
            btnCancel.Enabled = False
            panelback.Visible = False
            Prog1.Visible = False
            stopwatch.Stop()
        End If

    End Sub

    ''' <summary>
    ''' Does not pack anything. It picks the destination, saves settings and opens the password form
    ''' in "Create Archive" mode. PackWorker reads archivef and password when it later runs.
    ''' btnsave_Click repeats the same steps.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        If DataGridView1.Rows.Count = 0 Then
            MsgBox("There are no files to be archived." & vbCrLf & "please add your files by pressing [Add Files...] or [CTRL + O].", vbExclamation, "Warning")
            Return
        End If
        archiveurl = ""
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Filter = "Sytato Archive (*.98)|*.98"

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            archivef = SaveFileDialog1.FileName
            My.Settings.Save()
            frmPassword.Text = "Create Password"
            frmPassword.Label1.Text = "Create Password"
            frmPassword.Label2.Text = "Create Archive"
            frmPassword.Show()
        End If
    End Sub
    ''' <summary>
    ''' Takes the first selected row. Its column 0 holds the decoded original path, which must match
    ''' an entry name exactly for ExtractFile to find it. Requires archivePath and password to be
    ''' set. The save dialog suggests that entry path as the file name.
    ''' </summary>
    Sub extractselected()
        If DataGridView2.SelectedRows.Count > 0 Then
            Dim selectedrow As DataGridViewRow = DataGridView2.SelectedRows(0)
            Dim selectedName As String = selectedrow.Cells(0).Value.ToString()

            If String.IsNullOrEmpty(archivePath) Then
                MessageBox.Show("Archive path is not set.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Not String.IsNullOrEmpty(password) Then
                Dim extractDialog As New SaveFileDialog()
                extractDialog.Title = "Extract to..."
                extractDialog.FileName = selectedName

                If extractDialog.ShowDialog() = DialogResult.OK Then
                    Dim outputPath As String = extractDialog.FileName
                    ' RunWorkerAsync throws InvalidOperationException on a busy worker, so a
                    ' second request gets a message instead.
                    If bgWorker.IsBusy Then
                        MessageBox.Show("Please wait until the current extraction is complete.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        bgWorker.RunWorkerAsync(New Object() {archivePath, selectedName, password, outputPath})
                    End If

                End If
            Else
                MessageBox.Show("Please enter a password.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the password form in "Extract Selected" mode; extraction itself starts later through
    ''' extractselected.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        frmPassword.Label2.Text = "Extract Selected"
        frmPassword.Label1.Text = "Enter Password"
        frmPassword.Text = "Enter Password"
        frmPassword.Show()
    End Sub

    ''' <summary>
    ''' Cancels only one job, with packing taking priority. CancelAsync just sets
    ''' CancellationPending, and the running code stops when it next checks that flag.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        If PackWorker.IsBusy Then
            PackWorker.CancelAsync()

        ElseIf UnpackWorker.IsBusy Then
            UnpackWorker.CancelAsync()
        End If
    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        If DataGridView1.Rows.Count = 0 Then
            MsgBox("There are no files to be archived." & vbCrLf & "please add your files by pressing [Add Files...] or [CTRL + O].", vbExclamation, "Warning")
            Return
        End If
        archiveurl = ""
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Filter = "Sytato Archive (*.98)|*.98"

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            archivef = SaveFileDialog1.FileName
            My.Settings.Save()
            frmPassword.Text = "Create Password"
            frmPassword.Label1.Text = "Create Password"
            frmPassword.Label2.Text = "Create Archive"
            frmPassword.Show()
        End If

    End Sub
    ''' <summary>
    ''' Copies archivePath, passextract and unpackdest into locals once at the start, then disables
    ''' the menu and toolbar through Invoke before extracting. Errors are shown, written to the log
    ''' and rethrown so the completion handler takes its error branch.
    ''' </summary>
    Private Sub UnpackWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles UnpackWorker.DoWork
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)

        Dim archivePath As String = Me.archivePath
        Dim password As String = Me.passextract
        Dim destinationPath As String = Me.unpackdest
        Try
            Me.Invoke(New MethodInvoker(Sub()
                                            TextBox1.Clear()
                                            MenuStrip1.Enabled = False
                                            Me.Text = "Extracting : " & archivePath
                                            ToolStrip1.Enabled = False
                                            btnCancel.Enabled = True
                                            panelback.Visible = True
                                            Prog1.Visible = True
                                        End Sub))
            ' Extract the encrypted archive
            ExtractEncryptedArchive(archivePath, password, destinationPath, worker)



            If worker.CancellationPending Then
                e.Cancel = True
            End If
        Catch ex As Exception
            MessageBox.Show("Error" & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The log box belongs to the UI thread, so this error text is also set through Invoke.
            Me.Invoke(New MethodInvoker(Sub() TextBox1.Text = ex.Message))
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the pack progress handler, but the title uses the archivePath field.
    ''' </summary>
    Private Sub UnpackWorker_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles UnpackWorker.ProgressChanged
        ' Update the progress bar
        Prog1.Value = e.ProgressPercentage
        lbpersen.Text = String.Format("{0:0}%", e.ProgressPercentage)
        ' Append text to the TextBox
        TextBox1.AppendText(CStr(e.UserState) & vbCrLf)
        Me.Text = String.Format("{0:0}%", e.ProgressPercentage) & " - Extracting : " & archivePath
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Every branch restores the menu and toolbar, turns TopMost off and calls cekdata. The
    ''' cancelled branch logs the same "OK !" as success.
    ''' </summary>
    Private Sub UnpackWorker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles UnpackWorker.RunWorkerCompleted
        If e.Cancelled Then
            ' Canceled
            Prog1.Value = 0
            TextBox1.AppendText("OK !" & vbCrLf)
            lbpersen.Text = "OK"
            MenuStrip1.Enabled = True
            ToolStrip1.Enabled = True
            btnCancel.Enabled = False
            panelback.Visible = False
            Prog1.Visible = False
            TopMost = False
            cekdata()
        ElseIf e.Error IsNot Nothing Then
            ' Error occurred
            Prog1.Value = 0
            TextBox1.AppendText("Error: " & e.Error.Message & vbCrLf)
            lbpersen.Text = "OK"
            MenuStrip1.Enabled = True
            ToolStrip1.Enabled = True
            btnCancel.Enabled = False
            panelback.Visible = False
            Prog1.Visible = False
            TopMost = False
            cekdata()
        Else
            Prog1.Value = 0
            TextBox1.AppendText("OK !" & vbCrLf)
            lbpersen.Text = "OK"
            MenuStrip1.Enabled = True
            ToolStrip1.Enabled = True
            btnCancel.Enabled = False
            panelback.Visible = False
            Prog1.Visible = False
            TopMost = False
            cekdata()
        End If
    End Sub


    ''' <summary>
    ''' Shows the unpack form without filling in its archive labels, unlike ToolStripButton1.
    ''' </summary>
    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        frmUnpack.Show()
    End Sub

    ''' <summary>
    ''' Same steps as ToolStripButton6_Click: choose the archive, set archivePath, then ask for the
    ''' password in "Open Archive" mode.
    ''' </summary>
    Private Sub OpenArchiveToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles OpenArchiveToolStripMenuItem1.Click
        OpenFileDialog1.Title = "Open Archive ..."
        OpenFileDialog1.Filter = "Sytato Archive (*.98)|*.98"
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            archivePath = OpenFileDialog1.FileName

            frmPassword.Text = "Enter Password"
            frmPassword.Label1.Text = "Enter Password"
            frmPassword.Label2.Text = "Open Archive"
            frmPassword.Show()
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' On a right click over a cell, that cell becomes current before ContextMenuStrip1 opens, so
    ''' the row under the pointer is the current one. Clicks on headers or empty space show no menu.
    ''' </summary>
    Private Sub DataGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim hti As DataGridView.HitTestInfo = DataGridView1.HitTest(e.X, e.Y)

            If hti.Type = DataGridViewHitTestType.Cell Then
                Me.DataGridView1.CurrentCell = Me.DataGridView1.Rows(hti.RowIndex).Cells(hti.ColumnIndex)
                Me.ContextMenuStrip1.Show(Me.DataGridView1, New Point(e.X, e.Y))
            End If
        End If
    End Sub

    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

    End Sub

    ''' <summary>
    ''' Same as DataGridView1_MouseDown, but opens ContextMenuStrip2, which Worker_DoWork disables
    ''' while a listing runs.
    ''' </summary>
    Private Sub DataGridView2_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim hti As DataGridView.HitTestInfo = DataGridView2.HitTest(e.X, e.Y)

            If hti.Type = DataGridViewHitTestType.Cell Then
                Me.DataGridView2.CurrentCell = Me.DataGridView2.Rows(hti.RowIndex).Cells(hti.ColumnIndex)
                Me.ContextMenuStrip2.Show(Me.DataGridView2, New Point(e.X, e.Y))
            End If
        End If
    End Sub

    Private Sub RenameToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles RenameToolStripMenuItem1.Click
        FileOperation.renamefile()
    End Sub

    Private Sub OpenFileLocationToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles OpenFileLocationToolStripMenuItem1.Click
        FileOperation.openfilelocation()
    End Sub

    Private Sub RemoveFileToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles RemoveFileToolStripMenuItem1.Click
        FileOperation.removeselectedfiles()
    End Sub

    Private Sub RemoveAllFileToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles RemoveAllFileToolStripMenuItem1.Click
        FileOperation.clearall()
    End Sub

    Private Sub ExtractSelectedFileToToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExtractSelectedFileToToolStripMenuItem.Click
        frmPassword.Label2.Text = "Extract Selected"
        frmPassword.Label1.Text = "Enter Password"
        frmPassword.Text = "Enter Password"
        frmPassword.Show()
    End Sub

    ''' <summary>
    ''' Same as ToolStripButton1_Click except that LinkLabel1 is not enabled.
    ''' </summary>
    Private Sub ExtractAllFilesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExtractAllFilesToolStripMenuItem.Click
        frmUnpack.Label1.Text = Path.GetFileName(archivePath)
        frmUnpack.Label4.Text = Path.GetFileName(archivePath)
        frmUnpack.Label5.Text = Path.GetFullPath(archivePath)
        frmUnpack.Label1.Enabled = False
        frmUnpack.Button1.Enabled = True
        frmUnpack.Show()
    End Sub

    Private Sub ToolsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToolsToolStripMenuItem.Click

    End Sub

    Private Sub OpenArchiveToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        ' Application.Exit raises FormClosing, so a busy pack or unpack keeps the application
        ' open.
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Runs systeminfo through cmd.exe with no window and standard output redirected, then hands
    ''' the reading to a separate thread so the UI stays responsive. The process and thread are
    ''' stored for FormClosing. Starting another tool replaces both references.
    ''' </summary>
    Private Sub SystemInformationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SystemInformationToolStripMenuItem.Click
        TextBox1.Clear()
        ' Start the cmd.exe process
        Dim startInfo As New ProcessStartInfo()
        startInfo.FileName = "cmd.exe"
        startInfo.Arguments = "/c systeminfo"
        startInfo.RedirectStandardOutput = True
        startInfo.UseShellExecute = False
        startInfo.CreateNoWindow = True

        cmdProcess = New Process()
        cmdProcess.StartInfo = startInfo
        cmdProcess.Start()

        ' Start a new thread to read the output
        outputThread = New Thread(AddressOf ReadOutput)
        outputThread.Start()
    End Sub
    ''' <summary>
    ''' Reads output line by line until the stream ends, marshalling each line to the log, then
    ''' scrolls back to the top. Using disposes the reader. Any exception, for example an Invoke
    ''' after the form is gone, is swallowed.
    ''' </summary>
    Private Sub ReadOutput()
        Try
            ' Read from the standard output stream as lines become available
            Using reader As StreamReader = cmdProcess.StandardOutput
                While Not reader.EndOfStream
                    Dim line As String = reader.ReadLine()
                    AppendText(line & Environment.NewLine)
                End While

                ' Scroll back to the top after the output is complete, on the text box's own thread
                Me.Invoke(New MethodInvoker(Sub()
                                                TextBox1.SelectionStart = 0
                                                TextBox1.SelectionLength = 0
                                                TextBox1.ScrollToCaret()
                                            End Sub))
            End Using
        Catch ex As Exception
            ' Handle any errors that occur while reading the output
        End Try
    End Sub
    Private Sub AppendText(ByVal text As String)
        If TextBox1.InvokeRequired Then
            ' The method queues itself on the UI thread. Invoke waits for each append, so lines
            ' keep their order.
            Dim d As New AppendTextDelegate(AddressOf AppendText)
            Me.Invoke(d, text)
        Else
            TextBox1.AppendText(text)
        End If
    End Sub

    Private Delegate Sub AppendTextDelegate(ByVal text As String)
    ''' <summary>
    ''' Deletes files under the Windows Temp folder quietly (/q), including read-only files (/f), in
    ''' all subfolders (/s). Only standard output is redirected, so anything cmd writes to standard
    ''' error does not reach the log.
    ''' </summary>
    Private Sub CleanWindowsTemporaryFilesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CleanWindowsTemporaryFilesToolStripMenuItem.Click
        TextBox1.Clear()
        ' Start the cmd.exe process
        Dim startInfo As New ProcessStartInfo()
        startInfo.FileName = "cmd.exe"
        startInfo.Arguments = "/c del /q/f/s C:\Windows\Temp\*"
        startInfo.RedirectStandardOutput = True
        startInfo.UseShellExecute = False
        startInfo.CreateNoWindow = True

        cmdProcess = New Process()
        cmdProcess.StartInfo = startInfo
        cmdProcess.Start()

        ' Start a new thread to read the output
        outputThread = New Thread(AddressOf ReadOutput)
        outputThread.Start()
    End Sub

    ''' <summary>
    ''' Same pattern for the Prefetch folder. Only the del target differs.
    ''' </summary>
    Private Sub ClearPrefetchFilesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearPrefetchFilesToolStripMenuItem.Click
        TextBox1.Clear()
        ' Start the cmd.exe process
        Dim startInfo As New ProcessStartInfo()
        startInfo.FileName = "cmd.exe"
        startInfo.Arguments = "/c del /q/f/s C:\Windows\Prefetch\*"
        startInfo.RedirectStandardOutput = True
        startInfo.UseShellExecute = False
        startInfo.CreateNoWindow = True

        cmdProcess = New Process()
        cmdProcess.StartInfo = startInfo
        cmdProcess.Start()

        ' Start a new thread to read the output
        outputThread = New Thread(AddressOf ReadOutput)
        outputThread.Start()
    End Sub

    Private Sub RemToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemToolStripMenuItem.Click
        ' Removes the .98 file-type keys and shows a message only if access is denied.
        RemoveSytatoAssociation()
    End Sub

    Private Sub AboutSytatoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutSytatoToolStripMenuItem.Click
        frmAbout.Show()
    End Sub

    Private Sub ToolStripButton11_Click(sender As Object, e As EventArgs) Handles ToolStripButton11.Click
        ' Clears only the log; the grids and progress state are left unchanged.
        TextBox1.Clear()
    End Sub

    Private Sub BenchmarkToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BenchmarkToolStripMenuItem.Click
        Benchmark.Show()

    End Sub

    Private Sub HelpContentToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpContentToolStripMenuItem.Click

        ' Process.Start on a .chm path opens it through its shell association. Windows accepts the
        ' forward slash used to build the path.
        System.Diagnostics.Process.Start(Application.StartupPath & "/help.chm")

    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        checkUpdates.Show()

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs)

    End Sub
End Class
