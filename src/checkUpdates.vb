Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Net.NetworkInformation

Public Class checkUpdates
    ''' <summary>
    ''' Set by DownloadUpdateFromFTP and read again in worker_RunWorkerCompleted, which either
    ''' starts the downloaded file or deletes it.
    ''' </summary>
    Public localFilePath As String
    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below attach the DoWork, ProgressChanged and
    ''' RunWorkerCompleted handlers to this one worker.
    ''' </summary>
    Private WithEvents worker As New BackgroundWorker()

    ''' <summary>
    ''' Treats only a successful ping reply as online; a timeout, any other status or any exception,
    ''' such as an unresolvable host, gives False.
    ''' </summary>
    Private Function CheckInternetConnection() As Boolean
        Try
            Dim ping As New Ping()
            Dim reply As PingReply = ping.Send("www.updates.example")
            Return (reply.Status = IPStatus.Success)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The worker flags are set before anything else so that a later download can report progress;
    ''' the version check itself runs synchronously while the form loads.
    ''' </summary>
    Private Sub checkUpdates_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        worker.WorkerReportsProgress = True
        worker.WorkerSupportsCancellation = True
        If CheckInternetConnection() Then
            Dim currentVersion As String = "1.4 Build 1546"

            ' Check for the latest version using the retrieval code if an internet connection is available
            Dim latestVersion As String = GetLatestVersionFromFTP()
            ' Any textual difference from the built-in version string counts as an update, so this
            ' is an equality test, not an ordering of versions; Nothing means the retrieval
            ' failed.
            If latestVersion IsNot Nothing AndAlso latestVersion <> currentVersion Then
                Panel1.Visible = False
                Label2.Visible = True
                Button2.Visible = True
            ElseIf latestVersion IsNot Nothing Then
                MsgBox("You are using the Latest Version!", vbInformation, "There is no update")
            Else
                Label1.Text = "Checking Update failed!"
            End If
        Else
            MsgBox("Checking Update failed!", vbExclamation, "No Connection")
            Label1.Text = "Checking Update failed!"
        End If
    End Sub

    ''' <summary>
    ''' Downloads a small text file, trims surrounding whitespace and shows it with a "V." prefix;
    ''' on any error it shows the message and returns Nothing, which the load handler reports as a
    ''' failed check.
    ''' </summary>
    Private Function GetLatestVersionFromFTP() As String
        Try
            Dim ftpUri As String = "ftp://updates.example/SytatoArchive/latest_version.txt"
            Dim ftpRequest As FtpWebRequest = CType(WebRequest.Create(ftpUri), FtpWebRequest)
            ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
            ftpRequest.Credentials = New System.Net.NetworkCredential("<FTP_USER>", "<FTP_PASSWORD>") ' Replace with your FTP credentials

            Using response As FtpWebResponse = CType(ftpRequest.GetResponse(), FtpWebResponse),
                stream As StreamReader = New StreamReader(response.GetResponseStream())
                Dim latestVersion As String = stream.ReadToEnd().Trim()

                ' Update the label text with the retrieved latest version using a delegate
                Me.Invoke(Sub() Label3.Text = "V." & latestVersion)

                Return latestVersion
            End Using
        Catch ex As Exception
            MessageBox.Show("Error retrieving latest version: " & ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds the target path under the user's Documents folder and hands both locations to the
    ''' background worker, so the FTP transfer does not block the form.
    ''' </summary>
    Private Sub DownloadUpdateFromFTP()
        Dim ftpUri As String = "ftp://updates.example/SytatoArchive/arixsetup_x86_64.exe"
        Dim downloadDirectory As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments

        localFilePath = downloadDirectory & "/arixsetup_x86_64.exe"

        ' RunWorkerAsync throws if the worker is already busy; Button2_Click disables the button
        ' after this call to prevent a second start.
        worker.RunWorkerAsync(New DownloadInfo(ftpUri, localFilePath))
    End Sub

    ''' <summary>
    ''' Runs on a background thread and receives its locations only through e.Argument; the local
    ''' localFilePath shadows the field but holds the same path.
    ''' </summary>
    Private Sub worker_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles worker.DoWork
        Dim info As DownloadInfo = CType(e.Argument, DownloadInfo)
        Dim ftpUri As String = info.FtpUri
        Dim localFilePath As String = info.LocalFilePath

        Try
            Dim ftpRequest As FtpWebRequest = CType(WebRequest.Create(ftpUri), FtpWebRequest)
            ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
            ftpRequest.Credentials = New System.Net.NetworkCredential("<FTP_USER>", "<FTP_PASSWORD>")

            Using response As FtpWebResponse = CType(ftpRequest.GetResponse(), FtpWebResponse)
                Using responseStream As Stream = response.GetResponseStream()
                    Using fileStream As New FileStream(localFilePath, FileMode.Create)
                        ' A Visual Basic array bound is the upper index, so this buffer holds 8193
                        ' bytes.
                        Dim buffer(8192) As Byte
                        Dim bytesRead As Integer
                        Dim totalBytesRead As Long = 0
                        Dim totalBytesToRead As Long = response.ContentLength

                        ' Each chunk is written and reported before the test; the loop ends when
                        ' Read returns 0, and writing that final zero-length chunk adds nothing to
                        ' the file.
                        Do
                            bytesRead = responseStream.Read(buffer, 0, buffer.Length)
                            fileStream.Write(buffer, 0, bytesRead)

                            totalBytesRead += bytesRead
                            ' ContentLength can be -1 or 0 when the size is unknown, in which case
                            ' progress stays 0; otherwise, for example, 4096 of 16384 bytes gives
                            ' 409600 / 16384 = 25.
                            Dim progressPercentage As Integer = If(totalBytesToRead > 0, CInt((totalBytesRead * 100) / totalBytesToRead), 0)
                            worker.ReportProgress(progressPercentage)
                        Loop While bytesRead > 0
                        fileStream.Close()
                    End Using
                End Using
                response.Close()
            End Using

            ' worker_RunWorkerCompleted reads this flag; because exceptions are caught here,
            ' e.Error stays Nothing for transfer failures and the False result takes the failure
            ' path.
            e.Result = True
        Catch ex As Exception
            MessageBox.Show("Error downloading update: " & ex.Message)
            e.Result = False
        End Try
    End Sub

    ''' <summary>
    ''' The percentage is clamped to the bar's range because setting Value outside Minimum..Maximum
    ''' throws, and rounding or a size mismatch could push it past 100.
    ''' </summary>
    Private Sub worker_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles worker.ProgressChanged
        Try
            Dim percentage As Integer = Math.Min(e.ProgressPercentage, ProgressBar1.Maximum)
            percentage = Math.Max(percentage, ProgressBar1.Minimum)

            If ProgressBar1.InvokeRequired Then
                ProgressBar1.Invoke(Sub() ProgressBar1.Value = percentage)
            Else
                ProgressBar1.Value = percentage
            End If
        Catch ex As Exception
            MessageBox.Show("Error in worker_ProgressChanged: " & ex.Message)
        End Try
    End Sub

    Private Sub worker_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles worker.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MessageBox.Show("Error: " & e.Error.Message)
        ElseIf e.Cancelled Then
            MessageBox.Show("Download cancelled.")
        Else
            Dim downloadSuccess As Boolean = CBool(e.Result)

            ' On success the downloaded installer is started and the application exits so that the
            ' installer can run.
            If downloadSuccess Then
                MsgBox("The program will exit automatically and start the update installation.", vbInformation, "Downloading the Update Successfully!")
                Process.Start(localFilePath)
                Application.Exit()
            Else
                ' Drop what was downloaded and give the button back for another try.
                File.Delete(localFilePath)
                Button2.Text = "Download Now"
                Button2.Enabled = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' Bundles the two locations into the single object that RunWorkerAsync can pass to DoWork.
    ''' </summary>
    Private Class DownloadInfo
        Public Property FtpUri As String
        Public Property LocalFilePath As String

        Public Sub New(uri As String, filePath As String)
            Me.FtpUri = uri
            Me.LocalFilePath = filePath
        End Sub
    End Class

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Clearing the active control removes focus from the button before it is disabled.
        Me.ActiveControl = Nothing
        DownloadUpdateFromFTP()
        Button2.Text = "Downloading ..."
        Button2.Enabled = False
    End Sub

    ''' <summary>
    ''' Each tick inverts both labels, so they blink while the timer runs.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Label2.Visible = Not Label2.Visible
        Label3.Visible = Not Label3.Visible
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
