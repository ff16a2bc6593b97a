<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelAbout
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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
        Me.lblCopyright = New System.Windows.Forms.Label()
        Me.llWeb = New System.Windows.Forms.LinkLabel()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.p = New System.Windows.Forms.Panel()
        Me.lblAppName = New System.Windows.Forms.Label()
        Me.picAbout = New System.Windows.Forms.PictureBox()
        Me.line = New YouTubeDownloaderSuite.ctl_line()
        Me.p.SuspendLayout()
        CType(Me.picAbout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblCopyright
        '
        Me.lblCopyright.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.BackColor = System.Drawing.Color.Transparent
        Me.lblCopyright.ForeColor = System.Drawing.Color.DimGray
        Me.lblCopyright.Location = New System.Drawing.Point(406, 519)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(287, 13)
        Me.lblCopyright.TabIndex = 8
        Me.lblCopyright.Text = "Copyright(c) 2008 - 2013 Zenvitor. All Rights Reserved"
        '
        'llWeb
        '
        Me.llWeb.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.llWeb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.llWeb.AutoSize = True
        Me.llWeb.ForeColor = System.Drawing.Color.DimGray
        Me.llWeb.LinkColor = System.Drawing.Color.DimGray
        Me.llWeb.Location = New System.Drawing.Point(421, 536)
        Me.llWeb.Name = "llWeb"
        Me.llWeb.Size = New System.Drawing.Size(273, 13)
        Me.llWeb.TabIndex = 9
        Me.llWeb.TabStop = True
        Me.llWeb.Text = "http://www.zenvitor.com/free-youtube-downloader"
        '
        'lblVersion
        '
        Me.lblVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVersion.AutoSize = True
        Me.lblVersion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblVersion.Location = New System.Drawing.Point(492, 72)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(131, 13)
        Me.lblVersion.TabIndex = 12
        Me.lblVersion.Text = "V3.6.0 (Build 02/25/2014)"
        '
        'lblEmail
        '
        Me.lblEmail.AutoEllipsis = True
        Me.lblEmail.AutoSize = True
        Me.lblEmail.BackColor = System.Drawing.Color.Transparent
        Me.lblEmail.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblEmail.ForeColor = System.Drawing.Color.Green
        Me.lblEmail.Location = New System.Drawing.Point(142, 103)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(257, 17)
        Me.lblEmail.TabIndex = 9
        Me.lblEmail.Text = "Registered for support@zenvitor.com"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'p
        '
        Me.p.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.p.Controls.Add(Me.lblAppName)
        Me.p.Controls.Add(Me.line)
        Me.p.Controls.Add(Me.lblEmail)
        Me.p.Controls.Add(Me.picAbout)
        Me.p.Controls.Add(Me.lblVersion)
        Me.p.Location = New System.Drawing.Point(31, 228)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(648, 139)
        Me.p.TabIndex = 13
        '
        'lblAppName
        '
        Me.lblAppName.AutoEllipsis = True
        Me.lblAppName.BackColor = System.Drawing.Color.Transparent
        Me.lblAppName.Font = New System.Drawing.Font("Tahoma", 20.0!)
        Me.lblAppName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.lblAppName.Location = New System.Drawing.Point(134, 7)
        Me.lblAppName.Name = "lblAppName"
        Me.lblAppName.Size = New System.Drawing.Size(511, 55)
        Me.lblAppName.TabIndex = 24
        Me.lblAppName.Text = "YouTube Downloader Suite"
        Me.lblAppName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picAbout
        '
        Me.picAbout.Image = My.Resources.Resources.install_ico
        Me.picAbout.Location = New System.Drawing.Point(1, 5)
        Me.picAbout.Name = "picAbout"
        Me.picAbout.Size = New System.Drawing.Size(128, 128)
        Me.picAbout.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAbout.TabIndex = 0
        Me.picAbout.TabStop = False
        '
        'line
        '
        Me.line.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.line.BackColor = System.Drawing.Color.Transparent
        Me.line.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.line.Location = New System.Drawing.Point(142, 94)
        Me.line.Name = "line"
        Me.line.Size = New System.Drawing.Size(475, 3)
        Me.line.TabIndex = 14
        '
        'PanelAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Controls.Add(Me.p)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.llWeb)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "PanelAbout"
        Me.Size = New System.Drawing.Size(710, 564)
        Me.p.ResumeLayout(False)
        Me.p.PerformLayout()
        CType(Me.picAbout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents picAbout As System.Windows.Forms.PictureBox
    Private WithEvents lblCopyright As System.Windows.Forms.Label
    Private WithEvents llWeb As System.Windows.Forms.LinkLabel
    Private WithEvents lblVersion As System.Windows.Forms.Label
    Private WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents p As System.Windows.Forms.Panel
    Friend WithEvents line As YouTubeDownloaderSuite.ctl_line
    Friend WithEvents lblAppName As System.Windows.Forms.Label

End Class
