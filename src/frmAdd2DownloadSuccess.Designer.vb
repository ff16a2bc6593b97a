<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdd2DownloadSuccess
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
        Me.Ctl_message_window1 = New YouTubeDownloaderSuite.ctl_message_window
        Me.p = New System.Windows.Forms.Panel
        Me.lblMsg = New System.Windows.Forms.Label
        Me.cbDontShow = New System.Windows.Forms.CheckBox
        Me.btnOK = New YouTubeDownloaderSuite.ctl_button
        Me.p.SuspendLayout()
        Me.SuspendLayout()
        '
        'Ctl_message_window1
        '
        Me.Ctl_message_window1.AutoClose = True
        Me.Ctl_message_window1.Form = Me
        Me.Ctl_message_window1.MycolorBorder = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.Ctl_message_window1.Myorientation = Orientation.Bottom
        Me.Ctl_message_window1.Name = "Ctl_message_window1"
        Me.Ctl_message_window1.Size = New System.Drawing.Size(240, 108)
        Me.Ctl_message_window1.TabIndex = 1
        '
        'p
        '
        Me.p.BackColor = System.Drawing.Color.White
        Me.p.Controls.Add(Me.lblMsg)
        Me.p.Controls.Add(Me.cbDontShow)
        Me.p.Controls.Add(Me.btnOK)
        Me.p.Location = New System.Drawing.Point(6, 6)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(228, 68)
        Me.p.TabIndex = 0
        '
        'lblMsg
        '
        Me.lblMsg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblMsg.Location = New System.Drawing.Point(6, 4)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(216, 32)
        Me.lblMsg.TabIndex = 0
        Me.lblMsg.Text = "Added to the download list."
        '
        'cbDontShow
        '
        Me.cbDontShow.AutoSize = True
        Me.cbDontShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDontShow.Location = New System.Drawing.Point(6, 44)
        Me.cbDontShow.Name = "cbDontShow"
        Me.cbDontShow.Size = New System.Drawing.Size(130, 17)
        Me.cbDontShow.TabIndex = 1
        Me.cbDontShow.Text = "Don't show this again"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(147, 40)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 24)
        Me.btnOK.TabIndex = 2
        Me.btnOK.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Title = "OK"
        '
        'frmAdd2DownloadSuccess
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Maroon
        Me.ClientSize = New System.Drawing.Size(240, 108)
        Me.Controls.Add(Me.p)
        Me.Controls.Add(Me.Ctl_message_window1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmAdd2DownloadSuccess"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmAdd2DownloadSuccess"
        Me.TransparencyKey = System.Drawing.Color.Maroon
        Me.p.ResumeLayout(False)
        Me.p.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Ctl_message_window1 As YouTubeDownloaderSuite.ctl_message_window
    Friend WithEvents p As System.Windows.Forms.Panel
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents cbDontShow As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As YouTubeDownloaderSuite.ctl_button
End Class
