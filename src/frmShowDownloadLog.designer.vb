<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShowDownloadLog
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
        Me.rtbLogs = New System.Windows.Forms.RichTextBox
        Me.MyForm1 = New YouTubeDownloaderSuite.myForm
        Me.btnOk = New YouTubeDownloaderSuite.ctl_button
        Me.llCopy = New System.Windows.Forms.LinkLabel
        Me.TimerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.btnResize = New System.Windows.Forms.PictureBox
        CType(Me.btnResize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rtbLogs
        '
        Me.rtbLogs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbLogs.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.rtbLogs.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbLogs.DetectUrls = False
        Me.rtbLogs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbLogs.Location = New System.Drawing.Point(6, 40)
        Me.rtbLogs.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rtbLogs.Name = "rtbLogs"
        Me.rtbLogs.ReadOnly = True
        Me.rtbLogs.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbLogs.Size = New System.Drawing.Size(576, 513)
        Me.rtbLogs.TabIndex = 0
        Me.rtbLogs.Text = ""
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
        Me.MyForm1.Size = New System.Drawing.Size(588, 600)
        Me.MyForm1.TabIndex = 2
        Me.MyForm1.Title = "Download Log"
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnOk.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnOk.IsAutoSize = True
        Me.btnOk.isEnabled = True
        Me.btnOk.Location = New System.Drawing.Point(501, 567)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 24)
        Me.btnOk.TabIndex = 5
        Me.btnOk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOk.TextFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnOk.Title = "OK"
        '
        'llCopy
        '
        Me.llCopy.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.llCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.llCopy.AutoSize = True
        Me.llCopy.Location = New System.Drawing.Point(11, 573)
        Me.llCopy.Name = "llCopy"
        Me.llCopy.Size = New System.Drawing.Size(91, 13)
        Me.llCopy.TabIndex = 7
        Me.llCopy.TabStop = True
        Me.llCopy.Text = "Copy to clipboard"
        '
        'TimerOpacity
        '
        Me.TimerOpacity.Interval = 1
        '
        'btnResize
        '
        Me.btnResize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnResize.BackColor = System.Drawing.Color.Transparent
        Me.btnResize.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.btnResize.Image = My.Resources.Resources.resize
        Me.btnResize.Location = New System.Drawing.Point(577, 589)
        Me.btnResize.Name = "btnResize"
        Me.btnResize.Size = New System.Drawing.Size(8, 8)
        Me.btnResize.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnResize.TabIndex = 130
        Me.btnResize.TabStop = False
        '
        'frmShowDownloadLog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(588, 600)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnResize)
        Me.Controls.Add(Me.llCopy)
        Me.Controls.Add(Me.rtbLogs)
        Me.Controls.Add(Me.MyForm1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(400, 400)
        Me.Name = "frmShowDownloadLog"
        Me.Opacity = 0
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmShowDownloadLog"
        CType(Me.btnResize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rtbLogs As System.Windows.Forms.RichTextBox
    Friend WithEvents MyForm1 As YouTubeDownloaderSuite.myForm
    Friend WithEvents btnOk As YouTubeDownloaderSuite.ctl_button
    Friend WithEvents llCopy As System.Windows.Forms.LinkLabel
    Friend WithEvents TimerOpacity As System.Windows.Forms.Timer
    Friend WithEvents btnResize As System.Windows.Forms.PictureBox
End Class
