Public Class frmPassword

    ' Label2 names the action that the caller asked for; Label3 tells that the archive came from
    ' the command line.
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form1.password = TextBox1.Text
        Me.Close()
        Select Case Label2.Text
            Case "Create Archive"
                Form1.PackWorker.RunWorkerAsync()
            Case "Open Archive"
                Form1.openarchive()
            Case "Extract Selected"
                Form1.extractselected()
        End Select
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
