Imports System.IO.Compression
Imports System.Windows.Forms.ListView
Imports System.Windows.Forms.OpenFileDialog
Module FileOperation

    ''' <summary>
    ''' Enables editing and saving only while the file grid has rows; an empty grid also resets the
    ''' window title.
    ''' </summary>
    Sub cekdata()
        With Form1
            If .DataGridView1.Rows.Count = 0 Then
                .EditToolStripMenuItem.Enabled = False
                .ToolStrip3.Enabled = False
                .btnsave.Visible = False
                .sparsave.Visible = False
                .SaveToolStripMenuItem.Enabled = False
                .Text = "Sytato - New Archive *"
            Else
                .EditToolStripMenuItem.Enabled = True
                .ToolStrip3.Enabled = True
                .btnsave.Visible = True
                .sparsave.Visible = True
                .SaveToolStripMenuItem.Enabled = True
            End If
        End With
    End Sub

    Sub openfile()
        With Form1
            .OpenFileDialog1.Title = "Open Files ..."
            .OpenFileDialog1.Multiselect = True
            .OpenFileDialog1.Filter = "All Files (*.*)|*.*"
            .OpenFileDialog1.FileName = ""

            If .OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                ' Files are skipped when a row with the same name already exists, when larger than
                ' 100 * 1024 * 1024 = 104,857,600 bytes, or when the extension is ".98" in any
                ' letter case.
                For Each fileName As String In .OpenFileDialog1.FileNames
                    Dim fi As New IO.FileInfo(fileName)
                    If Not IsFileAlreadyAdded(fi.Name) AndAlso fi.Length <= 100 * 1024 * 1024 AndAlso Not fi.Extension.ToLower.Equals(".98") Then
                        ' Columns: 0 name, 1 extension, 2 formatted size, 3 full path; later code
                        ' reads cells 0, 2 and 3 by index.
                        .DataGridView1.Rows.Add(fi.Name, fi.Extension, FormatFileSize(fi.Length), fi.FullName)
                    End If
                Next
                .Text = "Sytato - New Archive *"
                cekdata()
                UpdateTotalFileSize()
            End If
        End With
    End Sub


    ''' <summary>
    ''' Compares only the bare file name, so two files with the same name from different folders
    ''' count as duplicates.
    ''' </summary>
    Function IsFileAlreadyAdded(ByVal fileName As String) As Boolean
        With Form1
            For Each row As DataGridViewRow In .DataGridView1.Rows
                If row.Cells(0).Value IsNot Nothing AndAlso row.Cells(0).Value.ToString = fileName Then
                    Return True
                End If
            Next
            Return False
        End With
    End Function

    ''' <summary>
    ''' Divides by 1024 until below 1024 or at GB; 1536 gives "1.5 KB", and 2 TB stays in GB as
    ''' "2048 GB".
    ''' </summary>
    Function FormatFileSize(ByVal bytes As Long) As String
        Dim units As String() = {"B", "KB", "MB", "GB"}
        Dim num As Double = bytes
        Dim unitIndex As Integer = 0

        While num >= 1024 AndAlso unitIndex < units.Length - 1
            num /= 1024
            unitIndex += 1
        End While

        ' The format keeps at most two decimals, so the displayed size is rounded.
        Return String.Format("{0:0.##} {1}", num, units(unitIndex))
    End Function

    ''' <summary>
    ''' Totals are rebuilt from the formatted size strings, so rounding carries through: "1.33 KB"
    ''' parses back to 1362 bytes.
    ''' </summary>
    Sub UpdateTotalFileSize()
        With Form1
            Dim totalSize As Long = 0
            For Each row As DataGridViewRow In .DataGridView1.Rows
                If row.Cells(2).Value IsNot Nothing Then
                    Dim sizeString As String = row.Cells(2).Value.ToString()
                    Dim sizeBytes As Long = ParseFileSize(sizeString)
                    totalSize += sizeBytes
                End If
            Next
            .lbtotal.Text = "Total Size : " & FormatFileSize(totalSize)
        End With
    End Sub

    ''' <summary>
    ''' Same totalling over the second grid, writing to the same label.
    ''' </summary>
    Sub UpdateTotalFileSizeArchive()
        With Form1
            Dim totalSize As Long = 0
            For Each row As DataGridViewRow In .DataGridView2.Rows
                If row.Cells(2).Value IsNot Nothing Then
                    Dim sizeString As String = row.Cells(2).Value.ToString()
                    Dim sizeBytes As Long = ParseFileSize(sizeString)
                    totalSize += sizeBytes
                End If
            Next
            .lbtotal.Text = "Total Size : " & FormatFileSize(totalSize)
        End With
    End Sub

    ''' <summary>
    ''' Reverses FormatFileSize: "1.5 KB" gives 1.5 * 1024 = 1536; an unrecognised unit keeps the
    ''' multiplier at 1.
    ''' </summary>
    Function ParseFileSize(ByVal fileSizeString As String) As Long
        Dim units As String() = {"B", "KB", "MB", "GB"}
        Dim multiplier As Long = 1
        ' Double.Parse uses the current culture, the same one String.Format used to produce the
        ' text.
        Dim size As Double = Double.Parse(fileSizeString.Split(" "c)(0))
        Dim unit As String = fileSizeString.Split(" "c)(1)

        For i As Integer = 0 To units.Length - 1
            If units(i) = unit Then
                multiplier = CLng(Math.Pow(1024, i))
                Exit For
            End If
        Next

        Return CLng(size * multiplier)
    End Function

    ''' <summary>
    ''' Renames the real file on disk and then updates the row's name and path, keeping the original
    ''' extension.
    ''' </summary>
    Sub renamefile()
        Dim selectedIndex As Integer
        With Form1
            If .DataGridView1.SelectedRows.Count = 1 Then

                selectedIndex = .DataGridView1.SelectedRows.Item(0).Index

                Dim selectedFileName As String = .DataGridView1.Rows(selectedIndex).Cells(0).Value.ToString()
                Dim selectedFilePath As String = .DataGridView1.Rows(selectedIndex).Cells(3).Value.ToString()

                Dim fileExtension As String = IO.Path.GetExtension(selectedFileName)
                Dim fileNameWithoutExtension As String = IO.Path.GetFileNameWithoutExtension(selectedFileName)

                Dim newFileName As String = InputBox("Enter a new name for the file (no extension):", "Rename File", fileNameWithoutExtension)
                ' InputBox returns an empty string on Cancel, so cancelling changes nothing.
                If newFileName <> "" Then
                    Dim newFileNameWithExtension As String = newFileName & fileExtension
                    Dim newFilePath As String = IO.Path.Combine(IO.Path.GetDirectoryName(selectedFilePath), newFileNameWithExtension)
                    ' Checking first gives a clearer message than the exception File.Move would
                    ' raise for an existing target.
                    If Not System.IO.File.Exists(newFilePath) Then
                        Try
                            IO.File.Move(selectedFilePath, newFilePath)

                            .DataGridView1.Rows(selectedIndex).Cells(0).Value = newFileNameWithExtension
                            .DataGridView1.Rows(selectedIndex).Cells(3).Value = newFilePath
                        Catch ex As Exception
                            MessageBox.Show("Failed to rename the file: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    Else
                        MessageBox.Show("A file with that name already exists.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If
        End With
    End Sub

    Sub openfilelocation()
        With Form1
            If .DataGridView1.SelectedRows.Count = 1 Then
                Dim selectedIndex As Integer
                selectedIndex = .DataGridView1.SelectedRows.Item(0).Index
                Dim selectedFilePath As String = .DataGridView1.Rows(selectedIndex).Cells(3).Value.ToString()
                ' The /select switch opens the folder with the file highlighted; the quotes keep
                ' paths with spaces intact.
                Process.Start("explorer.exe", "/select,""" & selectedFilePath & """")
            End If
        End With
    End Sub

    Sub removeselectedfiles()
        With Form1
            If .DataGridView1.SelectedRows.Count > 0 Then
                For Each row As DataGridViewRow In .DataGridView1.SelectedRows
                    .DataGridView1.Rows.Remove(row)
                    ' Button state and the total are refreshed after each removal, so they are
                    ' correct even when the last row goes.
                    cekdata()
                    UpdateTotalFileSize()
                Next
            End If
        End With
    End Sub

    Sub clearall()
        With Form1
            .DataGridView1.Rows.Clear()
            cekdata()
            UpdateTotalFileSize()
        End With
    End Sub


End Module
