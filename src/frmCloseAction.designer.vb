<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCloseAction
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
        Me.MyForm1 = New YouTubeDownloaderSuite.myForm
        Me.btnClose = New YouTubeDownloaderSuite.ctl_button
        Me.btnOK = New YouTubeDownloaderSuite.ctl_button
        Me.TimerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.cbDonntAsk = New System.Windows.Forms.CheckBox
        Me.rbMinimize = New System.Windows.Forms.RadioButton
        Me.rbExit = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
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
        Me.MyForm1.Size = New System.Drawing.Size(461, 211)
        Me.MyForm1.TabIndex = 0
        Me.MyForm1.Title = "Close Button Action"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnClose.IsAutoSize = True
        Me.btnClose.isEnabled = True
        Me.btnClose.Location = New System.Drawing.Point(363, 178)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 24)
        Me.btnClose.TabIndex = 135
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnClose.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Title = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnOK.IsAutoSize = True
        Me.btnOK.isEnabled = True
        Me.btnOK.Location = New System.Drawing.Point(280, 178)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 24)
        Me.btnOK.TabIndex = 136
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOK.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Title = "OK"
        '
        'TimerOpacity
        '
        Me.TimerOpacity.Interval = 1
        '
        'cbDonntAsk
        '
        Me.cbDonntAsk.AutoSize = True
        Me.cbDonntAsk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDonntAsk.Location = New System.Drawing.Point(12, 184)
        Me.cbDonntAsk.Name = "cbDonntAsk"
        Me.cbDonntAsk.Size = New System.Drawing.Size(121, 17)
        Me.cbDonntAsk.TabIndex = 139
        Me.cbDonntAsk.Text = "Dont't ask me again."
        Me.cbDonntAsk.UseVisualStyleBackColor = True
        '
        'rbMinimize
        '
        Me.rbMinimize.AutoSize = True
        Me.rbMinimize.Checked = True
        Me.rbMinimize.Location = New System.Drawing.Point(59, 72)
        Me.rbMinimize.Name = "rbMinimize"
        Me.rbMinimize.Size = New System.Drawing.Size(137, 17)
        Me.rbMinimize.TabIndex = 140
        Me.rbMinimize.TabStop = True
        Me.rbMinimize.Text = "Minimize to system tray"
        Me.rbMinimize.UseVisualStyleBackColor = True
        '
        'rbExit
        '
        Me.rbExit.AutoSize = True
        Me.rbExit.Location = New System.Drawing.Point(59, 109)
        Me.rbExit.Name = "rbExit"
        Me.rbExit.Size = New System.Drawing.Size(86, 17)
        Me.rbExit.TabIndex = 141
        Me.rbExit.Text = "Exit program"
        Me.rbExit.UseVisualStyleBackColor = True
        '
        'frmCloseAction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(461, 211)
        Me.Controls.Add(Me.rbExit)
        Me.Controls.Add(Me.rbMinimize)
        Me.Controls.Add(Me.cbDonntAsk)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.MyForm1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCloseAction"
        Me.Opacity = 0
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmTrim"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyForm1 As YouTubeDownloaderSuite.myForm
    Friend WithEvents btnOK As YouTubeDownloaderSuite.ctl_button
    Friend WithEvents btnClose As YouTubeDownloaderSuite.ctl_button
    Friend WithEvents TimerOpacity As System.Windows.Forms.Timer
    Friend WithEvents cbDonntAsk As System.Windows.Forms.CheckBox
    Friend WithEvents rbExit As System.Windows.Forms.RadioButton
    Friend WithEvents rbMinimize As System.Windows.Forms.RadioButton
End Class
