<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMessage
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.picIcon = New System.Windows.Forms.PictureBox()
        Me.MyForm1 = New YouTubeDownloaderSuite.myForm()
        Me.btnOK = New YouTubeDownloaderSuite.ctl_button()
        Me.btnRegister = New YouTubeDownloaderSuite.ctl_button()
        Me.btnCancel = New YouTubeDownloaderSuite.ctl_button()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMessage
        '
        Me.lblMessage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.Location = New System.Drawing.Point(99, 48)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(346, 90)
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picIcon
        '
        Me.picIcon.Location = New System.Drawing.Point(45, 77)
        Me.picIcon.Name = "picIcon"
        Me.picIcon.Size = New System.Drawing.Size(32, 32)
        '
        'MyForm1
        '
        Me.MyForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.MyForm1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyForm1.MoveForm = Me
        Me.MyForm1.Name = "MyForm1"
        Me.MyForm1.Padding = New System.Windows.Forms.Padding(2)
        Me.MyForm1.Size = New System.Drawing.Size(467, 186)
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnOK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnOK.Location = New System.Drawing.Point(370, 151)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 24)
        Me.btnOK.Title = "OK"
        '
        'btnRegister
        '
        Me.btnRegister.BackColor = Me.btnOK.BackColor
        Me.btnRegister.ForeColor = Me.btnOK.ForeColor
        Me.btnRegister.Location = New System.Drawing.Point(289, 151)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(75, 24)
        Me.btnRegister.Title = "Register"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = Me.btnOK.BackColor
        Me.btnCancel.ForeColor = Me.btnOK.ForeColor
        Me.btnCancel.Location = New System.Drawing.Point(289, 151)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 24)
        Me.btnCancel.Title = "Cancel"
        '
        'frmMessage
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(467, 186)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnCancel, Me.btnRegister, Me.btnOK, Me.lblMessage, Me.picIcon, Me.MyForm1})
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMessage"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend lblMessage As System.Windows.Forms.Label
    Friend picIcon As System.Windows.Forms.PictureBox
    Friend WithEvents MyForm1 As YouTubeDownloaderSuite.myForm
    Friend WithEvents btnOK As YouTubeDownloaderSuite.ctl_button
    Friend WithEvents btnRegister As YouTubeDownloaderSuite.ctl_button
    Friend WithEvents btnCancel As YouTubeDownloaderSuite.ctl_button
End Class
