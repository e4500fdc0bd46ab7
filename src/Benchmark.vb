' Runs a repeating Deflate compression benchmark on a background worker while a separate thread
' shows the processor name from WMI. Loading the form picks the first size, which allocates the
' shared buffer, and then starts the worker. Changing the size replaces that buffer, and each
' later pass picks up the new one. Each pass fills the buffer with random bytes, times compression
' and decompression, and posts the timings and their shares to the UI through Invoke. Closing the
' form cancels the worker and waits for it to stop.
Imports System.ComponentModel
Imports System.Threading
Imports System.IO
Imports System.IO.Compression
Imports System.Management

Public Class Benchmark
    Private rand As New Random
    Private benchmarkStopwatch As New Stopwatch
    Private data As Byte()
    Private dataSize As Integer
    Private infoThread As Thread

    Private Sub Benchmark_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The worker checks for cancellation only at the top of its loop, so closing can wait for
        ' a full pass plus its one-second sleep.
        If bgWorkerBenchmark.IsBusy Then
            bgWorkerBenchmark.CancelAsync()

            While bgWorkerBenchmark.IsBusy
                Me.Text = "Closing ... Please Wait"
                Me.Enabled = False
                ' Pumping messages is required because the worker blocks in Me.Invoke until the UI
                ' thread runs its delegate, so a plain wait here would deadlock.
                Application.DoEvents()
            End While
        End If
    End Sub

    Private Sub Benchmark_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cbDataSize.Items.Add("1MB")
        cbDataSize.Items.Add("10MB")
        cbDataSize.Items.Add("64MB")
        ' Setting the index raises SelectedIndexChanged, which allocates data, so this must run
        ' before the worker starts or its first pass would get Nothing.
        cbDataSize.SelectedIndex = 0

        bgWorkerBenchmark.RunWorkerAsync()

        infoThread = New Thread(AddressOf GetSystemInfo)
        infoThread.Start()
    End Sub

    Private Sub cbDataSize_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbDataSize.SelectedIndexChanged
        Select Case cbDataSize.SelectedItem.ToString
            Case "1MB"
                ' Sizes are powers of two in bytes, for example 1024 × 1024 = 1048576.
                dataSize = 1048576
            Case "10MB"
                dataSize = 10485760
            Case "64MB"
                dataSize = 67108864
        End Select

        ' The upper bound is dataSize - 1, so the array holds exactly dataSize bytes.
        ReDim data(dataSize - 1)
    End Sub

    Private Function Compress(data As Byte()) As Byte()
        Using ms As New MemoryStream()
            Using ds As New DeflateStream(ms, CompressionMode.Compress)
                ds.Write(data, 0, data.Length)
            End Using

            Return ms.ToArray()
        End Using
    End Function

    Private Function Decompress(compressedData As Byte()) As Byte()
        Using ms As New MemoryStream(compressedData)
            Using ds As New DeflateStream(ms, CompressionMode.Decompress)
                Dim buffer As Byte() = New Byte(4095) {}
                Dim bytesRead As Integer

                Using decompressionResult As New MemoryStream()
                    ' Reads 4096-byte chunks until Read returns 0, so output of any size is
                    ' collected.
                    While True
                        bytesRead = ds.Read(buffer, 0, buffer.Length)

                        If bytesRead = 0 Then
                            Exit While
                        End If

                        decompressionResult.Write(buffer, 0, bytesRead)
                    End While

                    Return decompressionResult.ToArray()
                End Using
            End Using
        End Using
    End Function

    Private Sub bgWorkerBenchmark_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgWorkerBenchmark.DoWork
        Dim bgw As BackgroundWorker = DirectCast(sender, BackgroundWorker)

        While Not bgw.CancellationPending
            ' Each pass uses fresh random bytes, which barely compress. It keeps its own reference,
            ' because a new size replaces the field while the pass runs.
            Dim data As Byte() = Me.data
            rand.NextBytes(data)

            ' Compression
            Dim sw As New Stopwatch
            sw.Start()
            Dim compressedData As Byte() = Compress(data)
            sw.Stop()

            Dim compressionTime As Long = sw.ElapsedMilliseconds

            ' Decompression
            sw = New Stopwatch
            sw.Start()
            Dim decompressionResult As Byte() = Decompress(compressedData)
            sw.Stop()

            Dim decompressionTime As Long = sw.ElapsedMilliseconds

            ' Each bar shows its share of the pass.
            Dim compressionPercent As Integer = CInt(compressionTime / Math.Max(1, compressionTime + decompressionTime) * 100)
            Dim decompressionPercent As Integer = CInt(decompressionTime / Math.Max(1, compressionTime + decompressionTime) * 100)

            Me.Invoke(Sub()
                          progressCompression.Value = compressionPercent
                          progressDecompression.Value = decompressionPercent
                      End Sub)

            ' Integrity Check
            Dim integrity As Boolean = data.Length = decompressionResult.Length
            If integrity Then
                For i As Integer = 0 To data.Length - 1
                    If data(i) <> decompressionResult(i) Then
                        integrity = False
                        Exit For
                    End If
                Next
            End If

            Me.Invoke(Sub()
                          lblCompressionTime.Text = compressionTime & " ms"
                          lblDecompressionTime.Text = decompressionTime & " ms"
                      End Sub)

            ' Pauses between passes, so a cancellation is only seen after this sleep ends.
            Thread.Sleep(1000)
        End While

        ' Handle cancellation
        If bgw.CancellationPending Then
            ' Marks the run as cancelled for the worker's completion event.
            e.Cancel = True
        End If
    End Sub

    Private Sub GetSystemInfo()
        Try

            ' Runs on its own thread so the WMI query does not block the form. Each processor row
            ' overwrites the label, so the last name returned is the one shown.
            Using searcher As New ManagementObjectSearcher("SELECT Name FROM Win32_Processor"), results As ManagementObjectCollection = searcher.Get()
                For Each obj As ManagementObject In results
                    Using obj
                        Dim processorName As String = obj("Name").ToString()

                        UpdateLabel(Me.Label7, processorName)
                    End Using
                Next
            End Using
        Catch ex As ManagementException
            MessageBox.Show("An error occurred while querying for WMI data: " & ex.Message)
        End Try
    End Sub

    Private Delegate Sub UpdateLabelDelegate(ByVal label As Label, ByVal text As String)

    Private Sub UpdateLabel(ByVal label As Label, ByVal text As String)
        If label.InvokeRequired Then
            Dim d As New UpdateLabelDelegate(AddressOf UpdateLabel)
            ' Invoke blocks until the UI thread runs this same method again, where InvokeRequired
            ' is False and the text is set.
            label.Invoke(d, New Object() {label, text})
        Else
            label.Text = text
        End If
    End Sub
End Class
