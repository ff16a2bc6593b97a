<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctl_video_quality_item_youtube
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
        Me.lblFormatDesc = New System.Windows.Forms.Label()
        Me.picSelected = New System.Windows.Forms.PictureBox()
        Me.picFormat = New System.Windows.Forms.PictureBox()
        CType(Me.picSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblFormatDesc
        '
        Me.lblFormatDesc.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblFormatDesc.AutoEllipsis = True
        Me.lblFormatDesc.AutoSize = True
        Me.lblFormatDesc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFormatDesc.Location = New System.Drawing.Point(72, 18)
        Me.lblFormatDesc.Name = "lblFormatDesc"
        Me.lblFormatDesc.Size = New System.Drawing.Size(110, 14)
        Me.lblFormatDesc.TabIndex = 4
        Me.lblFormatDesc.Text = "Middle Quality, FLV"
        '
        'picSelected
        '
        Me.picSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picSelected.Image = My.Resources.Resources.complete2
        Me.picSelected.Location = New System.Drawing.Point(441, 18)
        Me.picSelected.Name = "picSelected"
        Me.picSelected.Size = New System.Drawing.Size(15, 15)
        Me.picSelected.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSelected.TabIndex = 5
        Me.picSelected.TabStop = False
        '
        'picFormat
        '
        Me.picFormat.Image = My.Resources.Resources.video_quality_flv
        Me.picFormat.Location = New System.Drawing.Point(20, 14)
        Me.picFormat.Name = "picFormat"
        Me.picFormat.Size = New System.Drawing.Size(46, 23)
        Me.picFormat.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picFormat.TabIndex = 3
        Me.picFormat.TabStop = False
        '
        'ctl_video_quality_item_youtube
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Controls.Add(Me.picSelected)
        Me.Controls.Add(Me.picFormat)
        Me.Controls.Add(Me.lblFormatDesc)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ctl_video_quality_item_youtube"
        Me.Size = New System.Drawing.Size(476, 50)
        CType(Me.picSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFormat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblFormatDesc As System.Windows.Forms.Label
    Friend WithEvents picFormat As System.Windows.Forms.PictureBox
    Friend WithEvents picSelected As System.Windows.Forms.PictureBox

End Class
