<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctl_download_item
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.Pic = New System.Windows.Forms.PictureBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.pbProgress = New System.Windows.Forms.ProgressBar
        Me.btnStartStop = New YouTubeDownloaderSuite.ctl_button
        Me.btnRemove = New YouTubeDownloaderSuite.ctl_button
        Me.llOpenFolder = New System.Windows.Forms.LinkLabel
        Me.llLog = New System.Windows.Forms.LinkLabel
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pic
        '
        Me.Pic.BackColor = System.Drawing.Color.Black
        Me.Pic.Image = My.Resources.Resources.noPic
        Me.Pic.Location = New System.Drawing.Point(6, 6)
        Me.Pic.Name = "Pic"
        Me.Pic.Size = New System.Drawing.Size(80, 60)
        Me.Pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic.TabIndex = 0
        Me.Pic.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.AutoEllipsis = True
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(94, 6)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(420, 16)
        Me.lblTitle.TabIndex = 1
        '
        'lblStatus
        '
        Me.lblStatus.AutoEllipsis = True
        Me.lblStatus.ForeColor = System.Drawing.Color.Gray
        Me.lblStatus.Location = New System.Drawing.Point(94, 48)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(280, 16)
        Me.lblStatus.TabIndex = 2
        '
        'pbProgress
        '
        Me.pbProgress.Location = New System.Drawing.Point(94, 28)
        Me.pbProgress.Name = "pbProgress"
        Me.pbProgress.Size = New System.Drawing.Size(420, 14)
        Me.pbProgress.TabIndex = 3
        '
        'btnStartStop
        '
        Me.btnStartStop.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnStartStop.ForeColor = System.Drawing.Color.White
        Me.btnStartStop.IsAutoSize = False
        Me.btnStartStop.isEnabled = True
        Me.btnStartStop.Location = New System.Drawing.Point(526, 10)
        Me.btnStartStop.Name = "btnStartStop"
        Me.btnStartStop.Size = New System.Drawing.Size(75, 24)
        Me.btnStartStop.TabIndex = 4
        Me.btnStartStop.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRemove
        '
        Me.btnRemove.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnRemove.ForeColor = System.Drawing.Color.White
        Me.btnRemove.IsAutoSize = False
        Me.btnRemove.isEnabled = True
        Me.btnRemove.Location = New System.Drawing.Point(607, 10)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(75, 24)
        Me.btnRemove.TabIndex = 5
        Me.btnRemove.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'llOpenFolder
        '
        Me.llOpenFolder.AutoSize = True
        Me.llOpenFolder.Location = New System.Drawing.Point(526, 46)
        Me.llOpenFolder.Name = "llOpenFolder"
        Me.llOpenFolder.TabIndex = 6
        Me.llOpenFolder.TabStop = True
        '
        'llLog
        '
        Me.llLog.AutoSize = True
        Me.llLog.Location = New System.Drawing.Point(630, 46)
        Me.llLog.Name = "llLog"
        Me.llLog.TabIndex = 7
        Me.llLog.TabStop = True
        '
        'ctl_download_item
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Controls.Add(Me.llLog)
        Me.Controls.Add(Me.llOpenFolder)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.btnStartStop)
        Me.Controls.Add(Me.pbProgress)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.Pic)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.Name = "ctl_download_item"
        Me.Size = New System.Drawing.Size(690, 72)
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Pic As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents pbProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents btnStartStop As YouTubeDownloaderSuite.ctl_button
    Friend WithEvents btnRemove As YouTubeDownloaderSuite.ctl_button
    Friend WithEvents llOpenFolder As System.Windows.Forms.LinkLabel
    Friend WithEvents llLog As System.Windows.Forms.LinkLabel
End Class
