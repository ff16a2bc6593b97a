<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<System.Runtime.InteropServices.ComVisible(True)> _
<System.Security.Permissions.PermissionSet(System.Security.Permissions.SecurityAction.Demand, name:="FullTrust")> _
Partial Class frmVideoPreview
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pWebbrowser = New System.Windows.Forms.Panel()
        Me.wb = New System.Windows.Forms.WebBrowser()
        Me.btnResize = New System.Windows.Forms.PictureBox()
        Me.btnDownloadThisVideo = New YouTubeDownloaderSuite.ctl_button()
        Me.btnClose = New YouTubeDownloaderSuite.ctl_button()
        Me.TimerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.MyForm1 = New YouTubeDownloaderSuite.myForm()
        Me.pWebbrowser.SuspendLayout()
        CType(Me.btnResize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pWebbrowser
        '
        Me.pWebbrowser.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pWebbrowser.Controls.Add(Me.wb)
        Me.pWebbrowser.Location = New System.Drawing.Point(2, 34)
        Me.pWebbrowser.Name = "pWebbrowser"
        Me.pWebbrowser.Size = New System.Drawing.Size(853, 670)
        Me.pWebbrowser.TabIndex = 1
        '
        'wb
        '
        Me.wb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wb.IsWebBrowserContextMenuEnabled = False
        Me.wb.Location = New System.Drawing.Point(0, 0)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.ScriptErrorsSuppressed = True
        Me.wb.ScrollBarsEnabled = False
        Me.wb.Size = New System.Drawing.Size(853, 670)
        Me.wb.TabIndex = 0
        '
        'btnResize
        '
        Me.btnResize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnResize.BackColor = System.Drawing.Color.Transparent
        Me.btnResize.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.btnResize.Image = Global.YouTubeDownloaderSuite.My.Resources.Resources.resize
        Me.btnResize.Location = New System.Drawing.Point(848, 740)
        Me.btnResize.Name = "btnResize"
        Me.btnResize.Size = New System.Drawing.Size(8, 8)
        Me.btnResize.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnResize.TabIndex = 131
        Me.btnResize.TabStop = False
        Me.btnResize.Visible = False
        '
        'btnDownloadThisVideo
        '
        Me.btnDownloadThisVideo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownloadThisVideo.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDownloadThisVideo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownloadThisVideo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnDownloadThisVideo.IsAutoSize = True
        Me.btnDownloadThisVideo.isEnabled = True
        Me.btnDownloadThisVideo.Location = New System.Drawing.Point(625, 716)
        Me.btnDownloadThisVideo.Name = "btnDownloadThisVideo"
        Me.btnDownloadThisVideo.Size = New System.Drawing.Size(140, 27)
        Me.btnDownloadThisVideo.TabIndex = 133
        Me.btnDownloadThisVideo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDownloadThisVideo.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownloadThisVideo.Title = "Download this video"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnClose.IsAutoSize = True
        Me.btnClose.isEnabled = True
        Me.btnClose.Location = New System.Drawing.Point(771, 716)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 27)
        Me.btnClose.TabIndex = 2
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnClose.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Title = "Close"
        '
        'TimerOpacity
        '
        Me.TimerOpacity.Interval = 1
        '
        'MyForm1
        '
        Me.MyForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.MyForm1.CanClose = True
        Me.MyForm1.Disposed = False
        Me.MyForm1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyForm1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MyForm1.Location = New System.Drawing.Point(0, 0)
        Me.MyForm1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MyForm1.MoveForm = Me
        Me.MyForm1.Name = "MyForm1"
        Me.MyForm1.Padding = New System.Windows.Forms.Padding(2)
        Me.MyForm1.ShowMax = False
        Me.MyForm1.Size = New System.Drawing.Size(857, 750)
        Me.MyForm1.TabIndex = 0
        Me.MyForm1.Title = "Preview"
        '
        'frmVideoPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(857, 750)
        Me.Controls.Add(Me.btnDownloadThisVideo)
        Me.Controls.Add(Me.btnResize)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.pWebbrowser)
        Me.Controls.Add(Me.MyForm1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(320, 240)
        Me.Name = "frmVideoPreview"
        Me.Opacity = 0R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Preview"
        Me.pWebbrowser.ResumeLayout(False)
        CType(Me.btnResize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pWebbrowser As System.Windows.Forms.Panel
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
    Friend WithEvents btnClose As YouTubeDownloaderSuite.ctl_button
    Friend WithEvents btnResize As System.Windows.Forms.PictureBox
    Friend WithEvents btnDownloadThisVideo As YouTubeDownloaderSuite.ctl_button
    Friend WithEvents TimerOpacity As System.Windows.Forms.Timer
    Friend WithEvents MyForm1 As YouTubeDownloaderSuite.myForm
End Class
