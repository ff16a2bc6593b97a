<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrialReminder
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
        Me.components = New System.ComponentModel.Container()
        Me.lblExpireDesc = New System.Windows.Forms.Label()
        Me.lblBenefits5 = New System.Windows.Forms.Label()
        Me.lblBenefits4 = New System.Windows.Forms.Label()
        Me.lblBenefits3 = New System.Windows.Forms.Label()
        Me.lblBenefits2 = New System.Windows.Forms.Label()
        Me.lblBenefits1 = New System.Windows.Forms.Label()
        Me.PanelLimited = New System.Windows.Forms.Panel()
        Me.lblLimited = New System.Windows.Forms.Label()
        Me.PanelBenefits = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblBenefits = New System.Windows.Forms.Label()
        Me.llLearMore = New System.Windows.Forms.LinkLabel()
        Me.timerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.btnRegister = New ctl_button()
        Me.btnOrder = New ctl_button()
        Me.btnEvaluate = New ctl_button()
        Me.MyForm1 = New myForm()
        Me.PanelLimited.SuspendLayout()
        Me.PanelBenefits.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblExpireDesc
        '
        Me.lblExpireDesc.AutoEllipsis = True
        Me.lblExpireDesc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblExpireDesc.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblExpireDesc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblExpireDesc.Location = New System.Drawing.Point(0, 0)
        Me.lblExpireDesc.Name = "lblExpireDesc"
        Me.lblExpireDesc.Size = New System.Drawing.Size(510, 99)
        Me.lblExpireDesc.TabIndex = 66
        Me.lblExpireDesc.Text = "Your Episode Downloader has expired and you will no longer be able to use it."
        Me.lblExpireDesc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBenefits5
        '
        Me.lblBenefits5.AutoEllipsis = True
        Me.lblBenefits5.AutoSize = True
        Me.lblBenefits5.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblBenefits5.Location = New System.Drawing.Point(14, 125)
        Me.lblBenefits5.Name = "lblBenefits5"
        Me.lblBenefits5.Size = New System.Drawing.Size(171, 13)
        Me.lblBenefits5.TabIndex = 9
        Me.lblBenefits5.Text = "5, 30-day money back guarantee."
        '
        'lblBenefits4
        '
        Me.lblBenefits4.AutoEllipsis = True
        Me.lblBenefits4.AutoSize = True
        Me.lblBenefits4.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblBenefits4.Location = New System.Drawing.Point(14, 100)
        Me.lblBenefits4.Name = "lblBenefits4"
        Me.lblBenefits4.Size = New System.Drawing.Size(210, 13)
        Me.lblBenefits4.TabIndex = 8
        Me.lblBenefits4.Text = "4, Free lifetime technical support by email."
        '
        'lblBenefits3
        '
        Me.lblBenefits3.AutoEllipsis = True
        Me.lblBenefits3.AutoSize = True
        Me.lblBenefits3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblBenefits3.Location = New System.Drawing.Point(14, 75)
        Me.lblBenefits3.Name = "lblBenefits3"
        Me.lblBenefits3.Size = New System.Drawing.Size(234, 13)
        Me.lblBenefits3.TabIndex = 7
        Me.lblBenefits3.Text = "3, Free updates within the same major version."
        '
        'lblBenefits2
        '
        Me.lblBenefits2.AutoEllipsis = True
        Me.lblBenefits2.AutoSize = True
        Me.lblBenefits2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblBenefits2.Location = New System.Drawing.Point(14, 50)
        Me.lblBenefits2.Name = "lblBenefits2"
        Me.lblBenefits2.Size = New System.Drawing.Size(221, 13)
        Me.lblBenefits2.TabIndex = 6
        Me.lblBenefits2.Text = "2, All trial version limitations will be removed."
        '
        'lblBenefits1
        '
        Me.lblBenefits1.AutoEllipsis = True
        Me.lblBenefits1.AutoSize = True
        Me.lblBenefits1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblBenefits1.Location = New System.Drawing.Point(14, 22)
        Me.lblBenefits1.Name = "lblBenefits1"
        Me.lblBenefits1.Size = New System.Drawing.Size(196, 13)
        Me.lblBenefits1.TabIndex = 5
        Me.lblBenefits1.Text = "1, You will not see any more reminders."
        '
        'PanelLimited
        '
        Me.PanelLimited.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelLimited.Controls.Add(Me.lblExpireDesc)
        Me.PanelLimited.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelLimited.Location = New System.Drawing.Point(15, 51)
        Me.PanelLimited.Name = "PanelLimited"
        Me.PanelLimited.Size = New System.Drawing.Size(512, 101)
        Me.PanelLimited.TabIndex = 135
        '
        'lblLimited
        '
        Me.lblLimited.AutoSize = True
        Me.lblLimited.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblLimited.ForeColor = System.Drawing.Color.Black
        Me.lblLimited.Location = New System.Drawing.Point(29, 44)
        Me.lblLimited.Name = "lblLimited"
        Me.lblLimited.Size = New System.Drawing.Size(134, 13)
        Me.lblLimited.TabIndex = 135
        Me.lblLimited.Text = "Limited of trial version"
        '
        'PanelBenefits
        '
        Me.PanelBenefits.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelBenefits.Controls.Add(Me.Label1)
        Me.PanelBenefits.Controls.Add(Me.lblBenefits5)
        Me.PanelBenefits.Controls.Add(Me.lblBenefits4)
        Me.PanelBenefits.Controls.Add(Me.lblBenefits1)
        Me.PanelBenefits.Controls.Add(Me.lblBenefits3)
        Me.PanelBenefits.Controls.Add(Me.lblBenefits2)
        Me.PanelBenefits.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelBenefits.Location = New System.Drawing.Point(15, 166)
        Me.PanelBenefits.Name = "PanelBenefits"
        Me.PanelBenefits.Size = New System.Drawing.Size(512, 188)
        Me.PanelBenefits.TabIndex = 136
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label1.Location = New System.Drawing.Point(14, 151)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(171, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "5, 30-day money back guarantee."
        '
        'lblBenefits
        '
        Me.lblBenefits.AutoSize = True
        Me.lblBenefits.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblBenefits.ForeColor = System.Drawing.Color.Black
        Me.lblBenefits.Location = New System.Drawing.Point(29, 159)
        Me.lblBenefits.Name = "lblBenefits"
        Me.lblBenefits.Size = New System.Drawing.Size(218, 13)
        Me.lblBenefits.TabIndex = 135
        Me.lblBenefits.Text = "Purchase now and get these benefits:"
        '
        'llLearMore
        '
        Me.llLearMore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.llLearMore.AutoSize = True
        Me.llLearMore.BackColor = System.Drawing.Color.Transparent
        Me.llLearMore.Location = New System.Drawing.Point(14, 387)
        Me.llLearMore.Name = "llLearMore"
        Me.llLearMore.Size = New System.Drawing.Size(98, 13)
        Me.llLearMore.TabIndex = 137
        Me.llLearMore.TabStop = True
        Me.llLearMore.Text = "learn more about it"
        '
        'timerOpacity
        '
        Me.timerOpacity.Interval = 1
        '
        'btnRegister
        '
        Me.btnRegister.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRegister.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnRegister.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegister.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnRegister.IsAutoSize = True
        Me.btnRegister.isEnabled = True
        Me.btnRegister.Location = New System.Drawing.Point(280, 381)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(75, 24)
        Me.btnRegister.TabIndex = 138
        Me.btnRegister.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnRegister.TextFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnRegister.Title = "Register"
        '
        'btnOrder
        '
        Me.btnOrder.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOrder.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnOrder.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOrder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnOrder.IsAutoSize = True
        Me.btnOrder.isEnabled = True
        Me.btnOrder.Location = New System.Drawing.Point(361, 381)
        Me.btnOrder.Name = "btnOrder"
        Me.btnOrder.Size = New System.Drawing.Size(85, 24)
        Me.btnOrder.TabIndex = 130
        Me.btnOrder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOrder.TextFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnOrder.Title = "Order Now"
        '
        'btnEvaluate
        '
        Me.btnEvaluate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEvaluate.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnEvaluate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEvaluate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnEvaluate.IsAutoSize = True
        Me.btnEvaluate.isEnabled = True
        Me.btnEvaluate.Location = New System.Drawing.Point(452, 381)
        Me.btnEvaluate.Name = "btnEvaluate"
        Me.btnEvaluate.Size = New System.Drawing.Size(76, 24)
        Me.btnEvaluate.TabIndex = 129
        Me.btnEvaluate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEvaluate.TextFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnEvaluate.Title = "Evaluate"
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
        Me.MyForm1.Size = New System.Drawing.Size(545, 414)
        Me.MyForm1.TabIndex = 0
        Me.MyForm1.Title = "Trial Version Reminder"
        '
        'frmTrialReminder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(545, 414)
        Me.Controls.Add(Me.lblBenefits)
        Me.Controls.Add(Me.lblLimited)
        Me.Controls.Add(Me.btnRegister)
        Me.Controls.Add(Me.llLearMore)
        Me.Controls.Add(Me.PanelBenefits)
        Me.Controls.Add(Me.PanelLimited)
        Me.Controls.Add(Me.btnOrder)
        Me.Controls.Add(Me.btnEvaluate)
        Me.Controls.Add(Me.MyForm1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTrialReminder"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Trial Version Reminder"
        Me.PanelLimited.ResumeLayout(False)
        Me.PanelBenefits.ResumeLayout(False)
        Me.PanelBenefits.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyForm1 As myForm
    Friend WithEvents btnEvaluate As ctl_button
    Friend WithEvents btnOrder As ctl_button
    Friend WithEvents lblExpireDesc As System.Windows.Forms.Label
    Friend WithEvents lblBenefits5 As System.Windows.Forms.Label
    Friend WithEvents lblBenefits4 As System.Windows.Forms.Label
    Friend WithEvents lblBenefits3 As System.Windows.Forms.Label
    Friend WithEvents lblBenefits2 As System.Windows.Forms.Label
    Friend WithEvents lblBenefits1 As System.Windows.Forms.Label
    Friend WithEvents PanelLimited As System.Windows.Forms.Panel
    Friend WithEvents lblLimited As System.Windows.Forms.Label
    Friend WithEvents PanelBenefits As System.Windows.Forms.Panel
    Friend WithEvents lblBenefits As System.Windows.Forms.Label
    Friend WithEvents llLearMore As System.Windows.Forms.LinkLabel
    Friend WithEvents timerOpacity As System.Windows.Forms.Timer
    Friend WithEvents btnRegister As ctl_button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
