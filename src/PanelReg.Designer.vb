<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelReg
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
        Me.pContent = New System.Windows.Forms.Panel
        Me.lblNote = New System.Windows.Forms.Label
        Me.lblEmal = New System.Windows.Forms.Label
        Me.lblCode = New System.Windows.Forms.Label
        Me.llChangeLicenseCode = New System.Windows.Forms.LinkLabel
        Me.llsupportEmail = New System.Windows.Forms.LinkLabel
        Me.lblTechnicalSupport = New System.Windows.Forms.Label
        Me.lblRegDesc = New System.Windows.Forms.Label
        Me.lblEmail = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.btnOrder = New YouTubeDownloaderSuite.ctl_button
        Me.btnReg = New YouTubeDownloaderSuite.ctl_button
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.txtLicense = New System.Windows.Forms.TextBox
        Me.p = New System.Windows.Forms.Panel
        Me.pContent.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p.SuspendLayout()
        Me.SuspendLayout()
        '
        'pContent
        '
        Me.pContent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pContent.Controls.Add(Me.lblEmail)
        Me.pContent.Controls.Add(Me.txtLicense)
        Me.pContent.Controls.Add(Me.txtEmail)
        Me.pContent.Controls.Add(Me.lblEmal)
        Me.pContent.Controls.Add(Me.lblCode)
        Me.pContent.Location = New System.Drawing.Point(16, 133)
        Me.pContent.Name = "pContent"
        Me.pContent.Size = New System.Drawing.Size(588, 152)
        Me.pContent.TabIndex = 27
        '
        'lblNote
        '
        Me.lblNote.AutoSize = True
        Me.lblNote.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblNote.ForeColor = System.Drawing.Color.Black
        Me.lblNote.Location = New System.Drawing.Point(25, 126)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(222, 13)
        Me.lblNote.TabIndex = 18
        Me.lblNote.Text = "Note: E-mail address is case-sensitive."
        '
        'lblEmal
        '
        Me.lblEmal.AutoSize = True
        Me.lblEmal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.lblEmal.Location = New System.Drawing.Point(12, 26)
        Me.lblEmal.Name = "lblEmal"
        Me.lblEmal.Size = New System.Drawing.Size(94, 13)
        Me.lblEmal.TabIndex = 10
        Me.lblEmal.Text = "1. E-mail Address:"
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(12, 79)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(110, 13)
        Me.lblCode.TabIndex = 16
        Me.lblCode.Text = "2. Registration Code:"
        '
        'llChangeLicenseCode
        '
        Me.llChangeLicenseCode.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.llChangeLicenseCode.AutoSize = True
        Me.llChangeLicenseCode.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.llChangeLicenseCode.Location = New System.Drawing.Point(481, 66)
        Me.llChangeLicenseCode.Name = "llChangeLicenseCode"
        Me.llChangeLicenseCode.Size = New System.Drawing.Size(105, 13)
        Me.llChangeLicenseCode.TabIndex = 5
        Me.llChangeLicenseCode.TabStop = True
        Me.llChangeLicenseCode.Text = "Change license code"
        '
        'llsupportEmail
        '
        Me.llsupportEmail.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.llsupportEmail.AutoSize = True
        Me.llsupportEmail.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.llsupportEmail.Location = New System.Drawing.Point(155, 66)
        Me.llsupportEmail.Name = "llsupportEmail"
        Me.llsupportEmail.Size = New System.Drawing.Size(132, 13)
        Me.llsupportEmail.TabIndex = 4
        Me.llsupportEmail.TabStop = True
        Me.llsupportEmail.Text = "support@zenvitor.com"
        '
        'lblTechnicalSupport
        '
        Me.lblTechnicalSupport.AutoEllipsis = True
        Me.lblTechnicalSupport.AutoSize = True
        Me.lblTechnicalSupport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTechnicalSupport.Location = New System.Drawing.Point(50, 66)
        Me.lblTechnicalSupport.Name = "lblTechnicalSupport"
        Me.lblTechnicalSupport.Size = New System.Drawing.Size(95, 13)
        Me.lblTechnicalSupport.TabIndex = 2
        Me.lblTechnicalSupport.Text = "Technical support:"
        '
        'lblRegDesc
        '
        Me.lblRegDesc.Location = New System.Drawing.Point(50, 11)
        Me.lblRegDesc.Name = "lblRegDesc"
        Me.lblRegDesc.Size = New System.Drawing.Size(549, 48)
        Me.lblRegDesc.TabIndex = 0
        Me.lblRegDesc.Text = "Registration can enable you to use full function of the software and keep you info" & _
            "rmed about upgrades, new information of our products."
        '
        'lblEmail
        '
        Me.lblEmail.AutoEllipsis = True
        Me.lblEmail.BackColor = System.Drawing.Color.Transparent
        Me.lblEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEmail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblEmail.Location = New System.Drawing.Point(0, 0)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(586, 150)
        Me.lblEmail.TabIndex = 8
        Me.lblEmail.Text = "user@mail.example"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.register
        Me.PictureBox3.Location = New System.Drawing.Point(9, 11)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 33
        Me.PictureBox3.TabStop = False
        '
        'btnOrder
        '
        Me.btnOrder.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnOrder.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOrder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnOrder.IsAutoSize = True
        Me.btnOrder.isEnabled = True
        Me.btnOrder.Location = New System.Drawing.Point(518, 290)
        Me.btnOrder.Name = "btnOrder"
        Me.btnOrder.Size = New System.Drawing.Size(85, 27)
        Me.btnOrder.TabIndex = 32
        Me.btnOrder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOrder.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOrder.Title = "Order Now"
        '
        'btnReg
        '
        Me.btnReg.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnReg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnReg.IsAutoSize = True
        Me.btnReg.isEnabled = True
        Me.btnReg.Location = New System.Drawing.Point(437, 290)
        Me.btnReg.Name = "btnReg"
        Me.btnReg.Size = New System.Drawing.Size(75, 27)
        Me.btnReg.TabIndex = 31
        Me.btnReg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnReg.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReg.Title = "Register"
        '
        'txtEmail
        '
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmail.Location = New System.Drawing.Point(24, 50)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(538, 21)
        Me.txtEmail.TabIndex = 140
        '
        'txtLicense
        '
        Me.txtLicense.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLicense.Location = New System.Drawing.Point(24, 103)
        Me.txtLicense.Name = "txtLicense"
        Me.txtLicense.Size = New System.Drawing.Size(538, 21)
        Me.txtLicense.TabIndex = 141
        '
        'p
        '
        Me.p.Controls.Add(Me.btnReg)
        Me.p.Controls.Add(Me.btnOrder)
        Me.p.Controls.Add(Me.lblNote)
        Me.p.Controls.Add(Me.PictureBox3)
        Me.p.Controls.Add(Me.pContent)
        Me.p.Controls.Add(Me.llChangeLicenseCode)
        Me.p.Controls.Add(Me.llsupportEmail)
        Me.p.Controls.Add(Me.lblTechnicalSupport)
        Me.p.Controls.Add(Me.lblRegDesc)
        Me.p.Location = New System.Drawing.Point(41, 55)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(623, 328)
        Me.p.TabIndex = 35
        '
        'PanelReg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Controls.Add(Me.p)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "PanelReg"
        Me.Size = New System.Drawing.Size(710, 757)
        Me.pContent.ResumeLayout(False)
        Me.pContent.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p.ResumeLayout(False)
        Me.p.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pContent As System.Windows.Forms.Panel
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents lblEmal As System.Windows.Forms.Label
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents llChangeLicenseCode As System.Windows.Forms.LinkLabel
    Friend WithEvents llsupportEmail As System.Windows.Forms.LinkLabel
    Friend WithEvents lblTechnicalSupport As System.Windows.Forms.Label
    Friend WithEvents lblRegDesc As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents btnReg As ctl_button
    Friend WithEvents btnOrder As ctl_button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtLicense As System.Windows.Forms.TextBox
    Friend WithEvents p As System.Windows.Forms.Panel
End Class
