Imports System.IO

Public Class frmUnpack

    ' Label1 picks the archive; callers that already have one fill it in and disable it.
    Private Sub Label1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Label1.LinkClicked
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Label1.Text = Path.GetFileName(OpenFileDialog1.FileName)
            Label4.Text = Path.GetFileName(OpenFileDialog1.FileName)
            Label5.Text = OpenFileDialog1.FileName
            Button1.Enabled = True
        End If
    End Sub

    ' LinkLabel1 picks the destination folder.
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            TextBox2.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Form1.UnpackWorker.IsBusy Then
            MessageBox.Show("Please wait until the current extraction is complete.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        If Label1.Enabled Then
            Form1.archivePath = Label5.Text
        End If
        Form1.passextract = TextBox1.Text
        Form1.unpackdest = TextBox2.Text
        Me.Close()
        Form1.UnpackWorker.RunWorkerAsync()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
