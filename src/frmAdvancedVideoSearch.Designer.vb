<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdvancedVideoSearch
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
        Me.components = New System.ComponentModel.Container
        Me.p = New System.Windows.Forms.Panel
        Me.cmbSearchLastUpdate = New System.Windows.Forms.ComboBox
        Me.cmbSearchLanguage = New System.Windows.Forms.ComboBox
        Me.cmbSearchDuration = New System.Windows.Forms.ComboBox
        Me.cmbSearchQuality = New System.Windows.Forms.ComboBox
        Me.lblLastUpdate = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblLanguage = New System.Windows.Forms.Label
        Me.lblDuration = New System.Windows.Forms.Label
        Me.lblQuality = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.PictureBox
        Me.TimerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnCancel = New YouTubeDownloaderSuite.ctl_button
        Me.btnOK = New YouTubeDownloaderSuite.ctl_button
        Me.Ctl_message_window1 = New YouTubeDownloaderSuite.ctl_message_window
        Me.p.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'p
        '
        Me.p.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.p.BackColor = System.Drawing.Color.White
        Me.p.Controls.Add(Me.cmbSearchLastUpdate)
        Me.p.Controls.Add(Me.cmbSearchLanguage)
        Me.p.Controls.Add(Me.cmbSearchDuration)
        Me.p.Controls.Add(Me.cmbSearchQuality)
        Me.p.Controls.Add(Me.btnCancel)
        Me.p.Controls.Add(Me.btnOK)
        Me.p.Controls.Add(Me.lblLastUpdate)
        Me.p.Controls.Add(Me.PictureBox1)
        Me.p.Controls.Add(Me.lblTitle)
        Me.p.Controls.Add(Me.lblLanguage)
        Me.p.Controls.Add(Me.lblDuration)
        Me.p.Controls.Add(Me.lblQuality)
        Me.p.Controls.Add(Me.btnClose)
        Me.p.Location = New System.Drawing.Point(5, 35)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(260, 176)
        Me.p.TabIndex = 0
        '
        'cmbSearchLastUpdate
        '
        Me.cmbSearchLastUpdate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearchLastUpdate.FormattingEnabled = True
        Me.cmbSearchLastUpdate.Location = New System.Drawing.Point(84, 123)
        Me.cmbSearchLastUpdate.Name = "cmbSearchLastUpdate"
        Me.cmbSearchLastUpdate.Size = New System.Drawing.Size(164, 21)
        Me.cmbSearchLastUpdate.TabIndex = 31
        '
        'cmbSearchLanguage
        '
        Me.cmbSearchLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearchLanguage.FormattingEnabled = True
        Me.cmbSearchLanguage.Location = New System.Drawing.Point(84, 96)
        Me.cmbSearchLanguage.Name = "cmbSearchLanguage"
        Me.cmbSearchLanguage.Size = New System.Drawing.Size(164, 21)
        Me.cmbSearchLanguage.TabIndex = 30
        '
        'cmbSearchDuration
        '
        Me.cmbSearchDuration.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearchDuration.FormattingEnabled = True
        Me.cmbSearchDuration.Location = New System.Drawing.Point(84, 68)
        Me.cmbSearchDuration.Name = "cmbSearchDuration"
        Me.cmbSearchDuration.Size = New System.Drawing.Size(164, 21)
        Me.cmbSearchDuration.TabIndex = 29
        '
        'cmbSearchQuality
        '
        Me.cmbSearchQuality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearchQuality.FormattingEnabled = True
        Me.cmbSearchQuality.Location = New System.Drawing.Point(84, 41)
        Me.cmbSearchQuality.Name = "cmbSearchQuality"
        Me.cmbSearchQuality.Size = New System.Drawing.Size(164, 21)
        Me.cmbSearchQuality.TabIndex = 28
        '
        'lblLastUpdate
        '
        Me.lblLastUpdate.AutoSize = True
        Me.lblLastUpdate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblLastUpdate.Location = New System.Drawing.Point(9, 124)
        Me.lblLastUpdate.Name = "lblLastUpdate"
        Me.lblLastUpdate.Size = New System.Drawing.Size(68, 13)
        Me.lblLastUpdate.TabIndex = 24
        Me.lblLastUpdate.Text = "Last update:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.YouTubeDownloaderSuite.My.Resources.Resources.adv_search
        Me.PictureBox1.Location = New System.Drawing.Point(11, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.AutoEllipsis = True
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Black
        Me.lblTitle.Location = New System.Drawing.Point(37, 16)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(196, 13)
        Me.lblTitle.TabIndex = 22
        Me.lblTitle.Text = "Advanced Search"
        '
        'lblLanguage
        '
        Me.lblLanguage.AutoSize = True
        Me.lblLanguage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblLanguage.Location = New System.Drawing.Point(9, 98)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.Size = New System.Drawing.Size(58, 13)
        Me.lblLanguage.TabIndex = 20
        Me.lblLanguage.Text = "Language:"
        '
        'lblDuration
        '
        Me.lblDuration.AutoSize = True
        Me.lblDuration.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblDuration.Location = New System.Drawing.Point(9, 72)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(52, 13)
        Me.lblDuration.TabIndex = 19
        Me.lblDuration.Text = "Duration:"
        '
        'lblQuality
        '
        Me.lblQuality.AutoSize = True
        Me.lblQuality.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblQuality.Location = New System.Drawing.Point(9, 45)
        Me.lblQuality.Name = "lblQuality"
        Me.lblQuality.Size = New System.Drawing.Size(45, 13)
        Me.lblQuality.TabIndex = 18
        Me.lblQuality.Text = "Quality:"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.Image = Global.YouTubeDownloaderSuite.My.Resources.Resources.close1
        Me.btnClose.Location = New System.Drawing.Point(239, 17)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(16, 16)
        Me.btnClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnClose.TabIndex = 5
        Me.btnClose.TabStop = False
        '
        'TimerOpacity
        '
        Me.TimerOpacity.Interval = 1
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 300
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnCancel.IsAutoSize = True
        Me.btnCancel.isEnabled = True
        Me.btnCancel.Location = New System.Drawing.Point(93, 152)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 21)
        Me.btnCancel.TabIndex = 27
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancel.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Title = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnOK.IsAutoSize = True
        Me.btnOK.isEnabled = True
        Me.btnOK.Location = New System.Drawing.Point(173, 152)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 21)
        Me.btnOK.TabIndex = 26
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOK.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Title = "OK"
        '
        'Ctl_message_window1
        '
        Me.Ctl_message_window1.AutoClose = False
        Me.Ctl_message_window1.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_message_window1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ctl_message_window1.Form = Me
        Me.Ctl_message_window1.Location = New System.Drawing.Point(0, 0)
        Me.Ctl_message_window1.MyBorderWidth = 1
        Me.Ctl_message_window1.MycolorBackground = System.Drawing.Color.White
        Me.Ctl_message_window1.MycolorBorder = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.Ctl_message_window1.MycornerRadius = 5
        Me.Ctl_message_window1.MycurveHeight = 30
        Me.Ctl_message_window1.MycurveWidth = 30
        Me.Ctl_message_window1.Myorientation = Orientation.Top
        Me.Ctl_message_window1.MyrightSpace = 38
        Me.Ctl_message_window1.Name = "Ctl_message_window1"
        Me.Ctl_message_window1.Size = New System.Drawing.Size(270, 214)
        Me.Ctl_message_window1.TabIndex = 1
        '
        'frmAdvancedVideoSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Maroon
        Me.ClientSize = New System.Drawing.Size(270, 214)
        Me.Controls.Add(Me.p)
        Me.Controls.Add(Me.Ctl_message_window1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmAdvancedVideoSearch"
        Me.Opacity = 0
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmAdvancedVideoSearch"
        Me.TransparencyKey = System.Drawing.Color.Maroon
        Me.p.ResumeLayout(False)
        Me.p.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents p As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.PictureBox
    Friend WithEvents lblQuality As System.Windows.Forms.Label
    Friend WithEvents lblDuration As System.Windows.Forms.Label
    Friend WithEvents lblLanguage As System.Windows.Forms.Label
    Friend WithEvents TimerOpacity As System.Windows.Forms.Timer
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblLastUpdate As System.Windows.Forms.Label
    Friend WithEvents btnOK As YouTubeDownloaderSuite.ctl_button
    Friend WithEvents Ctl_message_window1 As YouTubeDownloaderSuite.ctl_message_window
    Friend WithEvents btnCancel As YouTubeDownloaderSuite.ctl_button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmbSearchQuality As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSearchDuration As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSearchLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSearchLastUpdate As System.Windows.Forms.ComboBox
End Class
