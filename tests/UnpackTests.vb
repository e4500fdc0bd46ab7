Imports System.ComponentModel

''' <summary>
''' Each test drives extraction either through the UI or by calling the archive routines directly,
''' and checks what lands on disk.
''' </summary>
Public Class UnpackTests

    <Fact>
    Public Sub ExtractArchiveFromMainToolbarExtractsAllFiles()
        Run(Sub()
                Dim folder As String = Scratch()
                Window.Show()
                Window.ToolStripButton5.PerformClick()
                Dim unpack As frmUnpack = Global.Sytato.My.MyProject.Forms.frmUnpack
                ' Extract stays disabled until an archive is chosen.
                Assert.False(unpack.Button1.Enabled)
                ' The answer is registered before the link click, so the timer can fill in the
                ' dialog once it appears instead of treating it as unexpected.
                ChooseFiles("Open Archive ...", Fixture)
                ' LinkLabel has no public way to raise a click, so OnLinkClicked is invoked by
                ' reflection.
                ClickLink(unpack.Label1)
                unpack.TextBox1.Text = "secret"
                unpack.TextBox2.Text = folder
                unpack.Button1.PerformClick()
                ' The test waits for "OK !", which the program writes when a run ends.
                WaitFor(Function() Window.TextBox1.Text.Contains("OK !"), "extracting")

                Assert.Equal(Fixture, Window.archivePath)
                Assert.Contains("Extracting Complete", Window.TextBox1.Text)
                ' The fixture's files end in a bare LF.
                Assert.Equal("first file" & vbLf, File.ReadAllText(Path.Combine(folder, "a.txt")))
                Assert.Equal("second file, a little longer" & vbLf, File.ReadAllText(Path.Combine(folder, "b.txt")))
            End Sub)
    End Sub

    <Fact>
    Public Sub ExtractAllFromViewerWithWrongPasswordWritesNothing()
        Run(Sub()
                Dim folder As String = Scratch()
                Window.Show()
                ChooseFiles("Open Archive ...", Fixture)
                Window.ToolStripButton6.PerformClick()
                EnterPassword("secret")
                WaitFor(Function() Window.TextBox1.Text.Contains("OK !"), "listing")

                Window.ToolStripButton1.PerformClick()
                Dim unpack As frmUnpack = Global.Sytato.My.MyProject.Forms.frmUnpack
                ' When opened from the viewer, the archive is fixed: the link is disabled and
                ' Label5 shows the path.
                Assert.False(unpack.Label1.Enabled)
                Assert.Equal(Fixture, unpack.Label5.Text)
                unpack.TextBox1.Text = "wrong"
                unpack.TextBox2.Text = folder
                ' Registering the caption first makes the box count as expected rather than
                ' failing the test.
                Dim shown As Func(Of Boolean) = ExpectMessage("Please Check Again")
                unpack.Button1.PerformClick()
                WaitFor(shown, "the incorrect-password message")
                ' After the box closes, the run still has to finish and write its result line.
                WaitFor(Function() Window.TextBox1.Text.Contains("OK !"), "extracting")
                Assert.Contains("You have an incorrect password! Please Check Again", Window.TextBox1.Text)
                Assert.Empty(Directory.GetFiles(folder))
            End Sub)
    End Sub

    <Fact>
    Public Sub ExtractRefusesEntryThatLeavesTheFolder()
        Run(Sub()
                Dim folder As String = Scratch()
                Dim archive As String = Path.Combine(folder, "escape.98")
                Dim salt As Byte() = GenerateRandomBytes(16)
                ' The key is the SHA-256 hash of "pw" with the salt, the same salt that is passed
                ' to EncryptData.
                Dim data As Byte() = EncryptData({1, 2, 3}, ComputeSHA256Hash(Text.Encoding.UTF8.GetBytes("pw"), salt), salt)
                Using stream As New FileStream(archive, FileMode.Create), deflate As New Compression.DeflateStream(stream, Compression.CompressionMode.Compress)
                    WriteInt32(deflate, data.Length)
                    ' The name is Base64 text; decoded, its ".." segment points one level above
                    ' the target.
                    WriteString(deflate, Convert.ToBase64String(Text.Encoding.UTF8.GetBytes("../escaped.bin")))
                    deflate.Write(data, 0, data.Length)
                End Using
                ' The target is a child of folder, so an escape would land exactly at
                ' folder/escaped.bin.
                Dim target As String = Directory.CreateDirectory(Path.Combine(folder, "out")).FullName

                Dim shown As Func(Of Boolean) = ExpectMessage("Error")
                ' The routine is called directly on the UI thread with its own worker rather than
                ' through frmUnpack.
                ExtractEncryptedArchive(archive, "pw", target, New BackgroundWorker With {.WorkerReportsProgress = True})
                ' No WaitFor is used here, so the Error box must have been shown and closed before
                ' the call returned.
                Assert.True(shown())
                Assert.False(File.Exists(Path.Combine(folder, "escaped.bin")))
            End Sub)
    End Sub

    ' Stream.Read may return fewer bytes than asked for, as a decompressing stream does at the end
    ' of its buffer; the entry's name must still be read whole.
    <Fact>
    Public Sub ReadStringReadsANameThatArrivesInPieces()
        Using stream As New MemoryStream()
            WriteString(stream, "a-longer-name.txt")
            ' A 17-character name read three bytes at a time needs several reads, so ReadString
            ' must keep reading until it has every byte.
            Assert.Equal("a-longer-name.txt", ReadString(New TrickleStream(stream.ToArray())))
        End Using
    End Sub

    ' Hands out at most three bytes a read.
    Private Class TrickleStream
        Inherits MemoryStream

        Public Sub New(bytes As Byte())
            MyBase.New(bytes)
        End Sub

        Public Overrides Function Read(buffer As Byte(), offset As Integer, count As Integer) As Integer
            ' Capping count at 3 means a request for 20 bytes returns 3, which mimics a stream
            ' that returns less than it was asked for.
            Return MyBase.Read(buffer, offset, Math.Min(count, 3))
        End Function
    End Class

End Class
