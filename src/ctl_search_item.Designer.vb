<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctl_search_item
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
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.Panel_Image_BG_Black = New System.Windows.Forms.Panel()
        Me.Panel_Image_BG_Gray = New System.Windows.Forms.Panel()
        Me.btnSearchDownload = New System.Windows.Forms.PictureBox()
        Me.btnSearchPlay = New System.Windows.Forms.PictureBox()
        Me.lblDuration = New System.Windows.Forms.Label()
        Me.PicStatus = New System.Windows.Forms.PictureBox()
        Me.Pic = New System.Windows.Forms.PictureBox()
        Me.Panel_BG = New System.Windows.Forms.Panel()
        Me.ck = New System.Windows.Forms.CheckBox()
        Me.lblPubDate = New System.Windows.Forms.Label()
        Me.Panel_Image_BG_Black.SuspendLayout()
        Me.Panel_Image_BG_Gray.SuspendLayout()
        CType(Me.btnSearchDownload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSearchPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_BG.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.AutoEllipsis = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Black
        Me.lblTitle.Location = New System.Drawing.Point(89, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(133, 40)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "Title"
        '
        'Panel_Image_BG_Black
        '
        Me.Panel_Image_BG_Black.BackColor = System.Drawing.Color.Black
        Me.Panel_Image_BG_Black.Controls.Add(Me.Panel_Image_BG_Gray)
        Me.Panel_Image_BG_Black.Location = New System.Drawing.Point(3, 3)
        Me.Panel_Image_BG_Black.Name = "Panel_Image_BG_Black"
        Me.Panel_Image_BG_Black.Size = New System.Drawing.Size(84, 64)
        Me.Panel_Image_BG_Black.TabIndex = 4
        '
        'Panel_Image_BG_Gray
        '
        Me.Panel_Image_BG_Gray.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Image_BG_Gray.BackColor = System.Drawing.Color.FromArgb(CType(CType(73, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.Panel_Image_BG_Gray.Controls.Add(Me.btnSearchDownload)
        Me.Panel_Image_BG_Gray.Controls.Add(Me.btnSearchPlay)
        Me.Panel_Image_BG_Gray.Controls.Add(Me.lblDuration)
        Me.Panel_Image_BG_Gray.Controls.Add(Me.PicStatus)
        Me.Panel_Image_BG_Gray.Controls.Add(Me.Pic)
        Me.Panel_Image_BG_Gray.Location = New System.Drawing.Point(1, 1)
        Me.Panel_Image_BG_Gray.Name = "Panel_Image_BG_Gray"
        Me.Panel_Image_BG_Gray.Size = New System.Drawing.Size(82, 62)
        Me.Panel_Image_BG_Gray.TabIndex = 0
        '
        'btnSearchDownload
        '
        Me.btnSearchDownload.Image = My.Resources.Resources.search_download_normal
        Me.btnSearchDownload.Location = New System.Drawing.Point(40, 21)
        Me.btnSearchDownload.Name = "btnSearchDownload"
        Me.btnSearchDownload.Size = New System.Drawing.Size(22, 15)
        Me.btnSearchDownload.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnSearchDownload.TabIndex = 1
        Me.btnSearchDownload.TabStop = False
        '
        'btnSearchPlay
        '
        Me.btnSearchPlay.Image = My.Resources.Resources.search_play_normal
        Me.btnSearchPlay.Location = New System.Drawing.Point(18, 21)
        Me.btnSearchPlay.Name = "btnSearchPlay"
        Me.btnSearchPlay.Size = New System.Drawing.Size(22, 15)
        Me.btnSearchPlay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnSearchPlay.TabIndex = 0
        Me.btnSearchPlay.TabStop = False
        '
        'lblDuration
        '
        Me.lblDuration.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDuration.AutoSize = True
        Me.lblDuration.ForeColor = System.Drawing.Color.White
        Me.lblDuration.Location = New System.Drawing.Point(2, 47)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(29, 13)
        Me.lblDuration.TabIndex = 4
        Me.lblDuration.Text = "3:39"
        Me.lblDuration.Visible = False
        '
        'PicStatus
        '
        Me.PicStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicStatus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicStatus.Image = My.Resources.Resources.downloading
        Me.PicStatus.Location = New System.Drawing.Point(57, 44)
        Me.PicStatus.Name = "PicStatus"
        Me.PicStatus.Size = New System.Drawing.Size(22, 15)
        Me.PicStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicStatus.TabIndex = 3
        Me.PicStatus.TabStop = False
        '
        'Pic
        '
        Me.Pic.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pic.Image = My.Resources.Resources.noPic
        Me.Pic.Location = New System.Drawing.Point(1, 1)
        Me.Pic.Name = "Pic"
        Me.Pic.Size = New System.Drawing.Size(80, 60)
        Me.Pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic.TabIndex = 0
        Me.Pic.TabStop = False
        '
        'Panel_BG
        '
        Me.Panel_BG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_BG.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel_BG.Controls.Add(Me.ck)
        Me.Panel_BG.Controls.Add(Me.lblPubDate)
        Me.Panel_BG.Controls.Add(Me.Panel_Image_BG_Black)
        Me.Panel_BG.Controls.Add(Me.lblTitle)
        Me.Panel_BG.Location = New System.Drawing.Point(1, 1)
        Me.Panel_BG.Name = "Panel_BG"
        Me.Panel_BG.Size = New System.Drawing.Size(226, 69)
        Me.Panel_BG.TabIndex = 5
        '
        'ck
        '
        Me.ck.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ck.AutoSize = True
        Me.ck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ck.Location = New System.Drawing.Point(210, 4)
        Me.ck.Name = "ck"
        Me.ck.Size = New System.Drawing.Size(12, 11)
        Me.ck.TabIndex = 6
        Me.ck.UseVisualStyleBackColor = True
        Me.ck.Visible = False
        '
        'lblPubDate
        '
        Me.lblPubDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPubDate.AutoEllipsis = True
        Me.lblPubDate.BackColor = System.Drawing.Color.Transparent
        Me.lblPubDate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblPubDate.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPubDate.ForeColor = System.Drawing.Color.Gray
        Me.lblPubDate.Location = New System.Drawing.Point(91, 51)
        Me.lblPubDate.Name = "lblPubDate"
        Me.lblPubDate.Size = New System.Drawing.Size(131, 12)
        Me.lblPubDate.TabIndex = 5
        Me.lblPubDate.Text = "5/22/2012 12:33:52 PM"
        '
        'ctl_search_item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.Controls.Add(Me.Panel_BG)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.Name = "ctl_search_item"
        Me.Size = New System.Drawing.Size(228, 71)
        Me.Panel_Image_BG_Black.ResumeLayout(False)
        Me.Panel_Image_BG_Gray.ResumeLayout(False)
        Me.Panel_Image_BG_Gray.PerformLayout()
        CType(Me.btnSearchDownload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSearchPlay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_BG.ResumeLayout(False)
        Me.Panel_BG.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Panel_Image_BG_Black As System.Windows.Forms.Panel
    Friend WithEvents Panel_Image_BG_Gray As System.Windows.Forms.Panel
    Friend WithEvents Pic As System.Windows.Forms.PictureBox
    Friend WithEvents PicStatus As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_BG As System.Windows.Forms.Panel
    Friend WithEvents lblPubDate As System.Windows.Forms.Label
    Friend WithEvents lblDuration As System.Windows.Forms.Label
    Friend WithEvents btnSearchDownload As System.Windows.Forms.PictureBox
    Friend WithEvents btnSearchPlay As System.Windows.Forms.PictureBox
    Friend WithEvents ck As System.Windows.Forms.CheckBox

End Class
