<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFoundMediaNotice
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
        Me.TimerCloseMe = New System.Windows.Forms.Timer(Me.components)
        Me.MyForm1 = New YouTubeDownloaderSuite.myForm()
        Me.rtbUrl = New System.Windows.Forms.RichTextBox()
        Me.cbDonotShow = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'TimerCloseMe
        '
        Me.TimerCloseMe.Interval = 2000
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
        Me.MyForm1.Size = New System.Drawing.Size(299, 216)
        Me.MyForm1.TabIndex = 0
        Me.MyForm1.Title = "Found media file"
        '
        'rtbUrl
        '
        Me.rtbUrl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbUrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.rtbUrl.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbUrl.DetectUrls = False
        Me.rtbUrl.Location = New System.Drawing.Point(9, 41)
        Me.rtbUrl.Name = "rtbUrl"
        Me.rtbUrl.ReadOnly = True
        Me.rtbUrl.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbUrl.Size = New System.Drawing.Size(280, 124)
        Me.rtbUrl.TabIndex = 3
        Me.rtbUrl.Text = ""
        '
        'cbDonotShow
        '
        Me.cbDonotShow.AutoSize = True
        Me.cbDonotShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDonotShow.Location = New System.Drawing.Point(12, 187)
        Me.cbDonotShow.Name = "cbDonotShow"
        Me.cbDonotShow.Size = New System.Drawing.Size(129, 17)
        Me.cbDonotShow.TabIndex = 4
        Me.cbDonotShow.Text = "Don't show this again."
        Me.cbDonotShow.UseVisualStyleBackColor = True
        '
        'frmFoundMediaNotice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(299, 216)
        Me.Controls.Add(Me.cbDonotShow)
        Me.Controls.Add(Me.rtbUrl)
        Me.Controls.Add(Me.MyForm1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmFoundMediaNotice"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Found media file"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyForm1 As myForm
    Friend WithEvents TimerCloseMe As System.Windows.Forms.Timer
    Friend WithEvents rtbUrl As System.Windows.Forms.RichTextBox
    Friend WithEvents cbDonotShow As System.Windows.Forms.CheckBox
End Class
