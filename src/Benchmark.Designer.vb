<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Benchmark
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.progressCompression = New System.Windows.Forms.ProgressBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCompressionTime = New System.Windows.Forms.Label()
        Me.lblDecompressionTime = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.progressDecompression = New System.Windows.Forms.ProgressBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.bgWorkerBenchmark = New System.ComponentModel.BackgroundWorker()
        Me.cbDataSize = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'progressCompression
        '
        Me.progressCompression.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.progressCompression.ForeColor = System.Drawing.Color.Lime
        Me.progressCompression.Location = New System.Drawing.Point(15, 28)
        Me.progressCompression.Name = "progressCompression"
        Me.progressCompression.Size = New System.Drawing.Size(183, 8)
        Me.progressCompression.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Compressing"
        '
        'lblCompressionTime
        '
        Me.lblCompressionTime.Location = New System.Drawing.Point(213, 22)
        Me.lblCompressionTime.Name = "lblCompressionTime"
        Me.lblCompressionTime.Size = New System.Drawing.Size(44, 15)
        Me.lblCompressionTime.TabIndex = 2
        Me.lblCompressionTime.Text = "000 ms"
        Me.lblCompressionTime.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDecompressionTime
        '
        Me.lblDecompressionTime.Location = New System.Drawing.Point(213, 57)
        Me.lblDecompressionTime.Name = "lblDecompressionTime"
        Me.lblDecompressionTime.Size = New System.Drawing.Size(44, 15)
        Me.lblDecompressionTime.TabIndex = 5
        Me.lblDecompressionTime.Text = "000 ms"
        Me.lblDecompressionTime.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Decompressing"
        '
        'progressDecompression
        '
        Me.progressDecompression.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.progressDecompression.ForeColor = System.Drawing.Color.Lime
        Me.progressDecompression.Location = New System.Drawing.Point(15, 63)
        Me.progressDecompression.Name = "progressDecompression"
        Me.progressDecompression.Size = New System.Drawing.Size(183, 8)
        Me.progressDecompression.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.DimGray
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label2.Location = New System.Drawing.Point(273, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 91)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Sytato Archive" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Benchmark)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "V.1.1 2015"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel1.Location = New System.Drawing.Point(15, 81)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(242, 1)
        Me.Panel1.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 15)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Summary"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(131, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 15)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "->"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(191, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 15)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Good"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel2.Location = New System.Drawing.Point(15, 123)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(242, 1)
        Me.Panel2.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 127)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(245, 34)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "%%" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "%%"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bgWorkerBenchmark
        '
        Me.bgWorkerBenchmark.WorkerSupportsCancellation = True
        '
        'cbDataSize
        '
        Me.cbDataSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDataSize.FormattingEnabled = True
        Me.cbDataSize.Location = New System.Drawing.Point(33, 330)
        Me.cbDataSize.Name = "cbDataSize"
        Me.cbDataSize.Size = New System.Drawing.Size(118, 23)
        Me.cbDataSize.TabIndex = 12
        Me.cbDataSize.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(30, 312)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(121, 15)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Select Simulation Size"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel3.Location = New System.Drawing.Point(15, 164)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(242, 1)
        Me.Panel3.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Enabled = False
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 187)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(206, 15)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Copyright (c) 2015 Sample Author."
        '
        'Benchmark
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(389, 216)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cbDataSize)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblDecompressionTime)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.progressDecompression)
        Me.Controls.Add(Me.lblCompressionTime)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.progressCompression)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Benchmark"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Benchmark"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents progressCompression As System.Windows.Forms.ProgressBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblCompressionTime As System.Windows.Forms.Label
    Friend WithEvents lblDecompressionTime As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents progressDecompression As System.Windows.Forms.ProgressBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents bgWorkerBenchmark As System.ComponentModel.BackgroundWorker
    Friend WithEvents cbDataSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
