<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctl_tv_item
    Inherits System.Windows.Forms.UserControl

    'overrides dispose to clean up the component list.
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
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblLanguage = New System.Windows.Forms.Label()
        Me.Panel_BG = New System.Windows.Forms.Panel()
        Me.btnDownload = New System.Windows.Forms.PictureBox()
        Me.btnPlay = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_BG.SuspendLayout()
        CType(Me.btnDownload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.AutoEllipsis = True
        Me.lblTitle.ForeColor = System.Drawing.Color.Black
        Me.lblTitle.Location = New System.Drawing.Point(7, 4)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(150, 14)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "title"
        '
        'lblLanguage
        '
        Me.lblLanguage.AutoEllipsis = True
        Me.lblLanguage.ForeColor = System.Drawing.Color.DimGray
        Me.lblLanguage.Location = New System.Drawing.Point(8, 18)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.Size = New System.Drawing.Size(149, 14)
        Me.lblLanguage.TabIndex = 1
        Me.lblLanguage.Text = "title"
        '
        'Panel_BG
        '
        Me.Panel_BG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_BG.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel_BG.Controls.Add(Me.btnDownload)
        Me.Panel_BG.Controls.Add(Me.btnPlay)
        Me.Panel_BG.Controls.Add(Me.lblLanguage)
        Me.Panel_BG.Controls.Add(Me.lblTitle)
        Me.Panel_BG.Location = New System.Drawing.Point(1, 1)
        Me.Panel_BG.Name = "Panel_BG"
        Me.Panel_BG.Size = New System.Drawing.Size(163, 34)
        Me.Panel_BG.TabIndex = 6
        '
        'btnDownload
        '
        Me.btnDownload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDownload.Image = My.Resources.Resources.downloading
        Me.btnDownload.Location = New System.Drawing.Point(111, 10)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(22, 15)
        Me.btnDownload.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnDownload.TabIndex = 6
        Me.btnDownload.TabStop = False
        Me.btnDownload.Visible = False
        '
        'btnPlay
        '
        Me.btnPlay.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPlay.Image = My.Resources.Resources.playfile
        Me.btnPlay.Location = New System.Drawing.Point(135, 10)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(22, 15)
        Me.btnPlay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnPlay.TabIndex = 5
        Me.btnPlay.TabStop = False
        Me.btnPlay.Visible = False
        '
        'ctl_tv_item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Controls.Add(Me.Panel_BG)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "ctl_tv_item"
        Me.Size = New System.Drawing.Size(165, 36)
        Me.Panel_BG.ResumeLayout(False)
        Me.Panel_BG.PerformLayout()
        CType(Me.btnDownload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPlay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblLanguage As System.Windows.Forms.Label
    Friend WithEvents Panel_BG As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnDownload As System.Windows.Forms.PictureBox
    Friend WithEvents btnPlay As System.Windows.Forms.PictureBox

End Class
