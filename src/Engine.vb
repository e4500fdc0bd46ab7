Imports System.ComponentModel
Imports System.IO
Imports System.IO.Compression
Imports System.Security.Cryptography
Imports System.Text

Module Engine

    Public archiveurl As String
    Public passwordarchive As String

    ''' <summary>
    ''' Packs each file as a separately encrypted record inside one compressed stream; every record
    ''' is decrypted on its own by ExtractEncryptedArchive, which reads back exactly the layout
    ''' written here.
    ''' </summary>
    Sub CreateEncryptedArchive(files As String(), archiveName As String, password As String, worker As BackgroundWorker)
        Try
            Using fileStream As New FileStream(archiveName, FileMode.Create)
                ' The whole archive is a single deflate stream, so records are compressed together
                ' and can only be read back in order from the start.
                Using deflateStream As New DeflateStream(fileStream, CompressionMode.Compress)
                    For Each file As String In files
                        If worker.CancellationPending Then
                            ' Returning here still closes both streams through the Using blocks,
                            ' so the archive keeps the records written so far and the final
                            ' "Packing Complete" report is skipped.
                            Return
                        End If

                        Dim fileName As String = IO.Path.GetFileName(file)
                        Dim fileData As Byte()
                        Using fileStream2 As New FileStream(file, FileMode.Open, FileAccess.Read)
                            ' VB array bounds are inclusive, hence Length - 1; a zero-byte file
                            ' gives ReDim(-1), an empty array that still gets encrypted into a
                            ' padded block.
                            ReDim fileData(fileStream2.Length - 1)
                            fileStream2.Read(fileData, 0, fileData.Length)
                        End Using

                        ' A fresh salt per file means the same password yields a different key for
                        ' every entry, and the salt travels at the front of the encrypted blob so
                        ' extraction can rebuild the key.
                        Dim salt As Byte() = GenerateRandomBytes(16)

                        Dim passwordHash As Byte() = ComputeSHA256Hash(Encoding.UTF8.GetBytes(password), salt)
                        Dim encryptedData() As Byte = EncryptData(fileData, passwordHash, salt)

                        Dim encodedFileName As String = Convert.ToBase64String(Encoding.UTF8.GetBytes(fileName))

                        ' Record layout: 4-byte blob length, then the Base64 name as a 4-byte
                        ' length plus UTF-8 bytes, then the blob (16 salt, 16 IV, ciphertext).
                        WriteInt32(deflateStream, encryptedData.Length)
                        WriteString(deflateStream, encodedFileName)
                        deflateStream.Write(encryptedData, 0, encryptedData.Length)
                        ' Example: with 3 files the second gives 2 / 3 * 100 = 66.67, reported as
                        ' 67.
                        Dim percentComplete = (Array.IndexOf(files, file) + 1) / files.Length * 100
                        worker.ReportProgress(CInt(percentComplete), "Packing " & fileName)
                    Next
                End Using
            End Using
            If Not worker.CancellationPending Then
                worker.ReportProgress(100, "Packing Complete")
            End If
        Catch ex As Exception
            worker.ReportProgress(0, "Error: " & ex.Message)
            ' The error is reported to the worker first and then rethrown to the caller.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reads records until the stream ends or cancellation is requested, decrypting each with a key
    ''' rebuilt from the password and that record's own salt.
    ''' </summary>
    Sub ExtractEncryptedArchive(archiveName As String, password As String, unpackTo As String, worker As BackgroundWorker)
        Try
            Using fileStream As New FileStream(archiveName, FileMode.Open)
                Using deflateStream As New DeflateStream(fileStream, CompressionMode.Decompress)
                    Dim bytesRead As Integer
                    While True
                        If worker.CancellationPending Then
                            Exit While
                        End If

                        Dim lengthBytes = New Byte(3) {}
                        bytesRead = ReadFully(deflateStream, lengthBytes)

                        ' Zero bytes for the length prefix marks a clean end of the archive.
                        If bytesRead = 0 Then
                            Exit While
                        End If

                        Dim length As Integer = BitConverter.ToInt32(lengthBytes, 0)
                        Dim encodedFileName As String = ReadString(deflateStream)
                        Dim encryptedData(length - 1) As Byte
                        ReadFully(deflateStream, encryptedData)

                        Dim salt = New Byte(15) {}
                        ' The salt is the first 16 bytes of the blob, as written by EncryptData.
                        Array.Copy(encryptedData, 0, salt, 0, 16)
                        Dim passwordHash = ComputeSHA256Hash(Encoding.UTF8.GetBytes(password), salt)
                        Dim decryptedData As Byte() = DecryptData(encryptedData, passwordHash, salt)
                        Dim fileName = Encoding.UTF8.GetString(Convert.FromBase64String(encodedFileName))
                        Dim filePath As String = Path.Combine(unpackTo, fileName)
                        ' Path.Combine returns the second path unchanged when it is rooted, and
                        ' ".." segments survive it, so the full path is checked against the target
                        ' folder before anything is written.
                        If Not IsInsideFolder(unpackTo, filePath) Then
                            Throw New IOException("Invalid file name in archive: " & fileName)
                        End If
                        Using outFile = New FileStream(filePath, FileMode.Create, FileAccess.Write)
                            outFile.Write(decryptedData, 0, decryptedData.Length)
                        End Using
                        ' Position counts compressed bytes the deflate stream has pulled in, so
                        ' the percentage is approximate.
                        Dim percentComplete = fileStream.Position / fileStream.Length * 100
                        worker.ReportProgress(CInt(percentComplete), "Extracting " & fileName)

                    End While
                End Using
            End Using
            If Not worker.CancellationPending Then
                worker.ReportProgress(100, "Extracting Complete")
            End If
        Catch ex As IncorrectPasswordException
            ' A wrong password surfaces as this exception from DecryptData; it is shown to the
            ' user and not rethrown, as with the general errors below.
            worker.ReportProgress(0, "You have an incorrect password! Please Check Again")
            MsgBox("You have an incorrect password!", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Please Check Again")
        Catch ex As Exception
            worker.ReportProgress(0, "Error: " & ex.Message)
            MsgBox("An error occurred while extracting the archive: " & ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Resolves both paths to full form and checks prefix containment; an empty base folder means
    ''' the current directory.
    ''' </summary>
    Private Function IsInsideFolder(baseFolder As String, filePath As String) As Boolean
        Dim root As String = If(String.IsNullOrEmpty(baseFolder), Directory.GetCurrentDirectory(), Path.GetFullPath(baseFolder))
        ' The trailing separator stops "C:\out" from matching "C:\outside\a.txt".
        If Not root.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
            root &= Path.DirectorySeparatorChar
        End If
        Return Path.GetFullPath(filePath).StartsWith(root, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Output is salt, then a random 16-byte IV, then AES-CBC ciphertext; key must be 32 bytes to
    ''' match the 256-bit size.
    ''' </summary>
    Public Function EncryptData(data As Byte(), key As Byte(), salt As Byte()) As Byte()
        Dim iv As Byte() = GenerateRandomBytes(16)
        Using aes = New RijndaelManaged()
            aes.KeySize = 256
            aes.Key = key
            aes.IV = iv
            aes.Padding = PaddingMode.PKCS7
            Using ms = New MemoryStream()
                ms.Write(salt, 0, salt.Length)
                ms.Write(iv, 0, iv.Length)
                Using cs = New CryptoStream(ms, aes.CreateEncryptor(), CryptoStreamMode.Write)
                    cs.Write(data, 0, data.Length)
                    ' Writes the PKCS7 padding block; a 16-byte input becomes 32 bytes of
                    ' ciphertext, so a 20-byte file yields a 64-byte blob.
                    cs.FlushFinalBlock()
                End Using
                ' MemoryStream.ToArray still works after the CryptoStream has closed it.
                Return ms.ToArray()
            End Using
        End Using
    End Function

    Public Function DecryptData(data As Byte(), key As Byte(), salt As Byte()) As Byte()
        Dim iv = New Byte(15) {}
        Array.Copy(data, 16, iv, 0, 16)

        ' Everything after the 32-byte salt and IV header is ciphertext; a 64-byte blob leaves 32.
        Dim encryptedData = New Byte(data.Length - 32 - 1) {}
        Array.Copy(data, 32, encryptedData, 0, encryptedData.Length)

        Using aes = New RijndaelManaged()

            aes.KeySize = 256 ' Set the AES key size to 256 bits
            aes.Key = key
            aes.IV = iv
            aes.Padding = PaddingMode.PKCS7

            Using ms = New MemoryStream()
                Try
                    Using cs = New CryptoStream(ms, aes.CreateDecryptor(), CryptoStreamMode.Write)
                        cs.Write(encryptedData, 0, encryptedData.Length)
                        cs.FlushFinalBlock()
                    End Using
                Catch ex As CryptographicException
                    ' A wrong key usually shows up as a padding failure in FlushFinalBlock, which
                    ' is mapped to this exception.
                    Throw New IncorrectPasswordException("You have an incorrect password!")
                End Try

                Return ms.ToArray()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Uses the cryptographic generator, used here for both salts and IVs.
    ''' </summary>
    Public Function GenerateRandomBytes(length As Integer) As Byte()
        Dim bytes = New Byte(length - 1) {}
        Using rng = New RNGCryptoServiceProvider()
            rng.GetBytes(bytes)
        End Using
        Return bytes
    End Function

    Sub WriteInt32(stream As Stream, value As Integer)
        ' BitConverter uses the machine's byte order, and the reader decodes it with the same
        ' converter.
        Dim bytes() As Byte = BitConverter.GetBytes(value)
        stream.Write(bytes, 0, bytes.Length)
    End Sub

    Sub WriteString(stream As Stream, value As String)
        Dim bytes() As Byte = Encoding.UTF8.GetBytes(value)
        ' Length prefix is the UTF-8 byte count, not the character count, matching ReadString.
        WriteInt32(stream, bytes.Length)
        stream.Write(bytes, 0, bytes.Length)
    End Sub

    Function ReadString(stream As Stream) As String
        ' Reads the 4-byte prefix written by WriteString, then exactly that many bytes.
        Dim length As Integer = BitConverter.ToInt32(ReadBytes(stream, 4), 0)

        Dim bytes() As Byte = New Byte(length - 1) {}
        ReadFully(stream, bytes)

        Return Encoding.UTF8.GetString(bytes)
    End Function

    Function ReadBytes(stream As Stream, count As Integer) As Byte()
        Dim bytes() As Byte = New Byte(count - 1) {}
        ReadFully(stream, bytes)
        Return bytes
    End Function

    ' Read may return fewer bytes than asked for; this reads until the buffer is full or the stream
    ' ends, and returns how many bytes it read.
    Function ReadFully(stream As Stream, bytes As Byte()) As Integer
        Dim total As Integer = 0
        ' Starting at -1 lets the loop run at least once; a Read returning 0 ends it early.
        Dim count As Integer = -1
        While total < bytes.Length AndAlso count <> 0
            count = stream.Read(bytes, total, bytes.Length - total)
            total += count
        End While
        Return total
    End Function

    Function ComputeSHA256Hash(data As Byte(), salt As Byte()) As Byte()
        Using hashFunction As SHA256Managed = New SHA256Managed()
            ' Hashes password bytes followed by salt; the 32-byte SHA-256 digest is used directly
            ' as the AES-256 key.
            Dim saltedData = New Byte(data.Length + salt.Length - 1) {}
            Array.Copy(data, saltedData, data.Length)
            Array.Copy(salt, 0, saltedData, data.Length, salt.Length)
            Return hashFunction.ComputeHash(saltedData)
        End Using
    End Function

    ''' <summary>
    ''' Thrown only by DecryptData, so callers can tell a bad password apart from other I/O errors.
    ''' </summary>
    Public Class IncorrectPasswordException
        Inherits Exception

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

End Module
