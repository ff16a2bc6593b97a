<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTest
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
        Me.UC_PageNav1 = New YouTubeDownloaderSuite.UC_PageNav
        Me.Ctl_line1 = New YouTubeDownloaderSuite.ctl_line
        Me.Ctl_video_quality_item1 = New YouTubeDownloaderSuite.ctl_video_quality_item_youtube
        Me.Ctl_video_quality_item2 = New YouTubeDownloaderSuite.ctl_video_quality_item_youtube
        Me.Ctl_video_quality_item3 = New YouTubeDownloaderSuite.ctl_video_quality_item_youtube
        Me.Ctl_video_quality_item4 = New YouTubeDownloaderSuite.ctl_video_quality_item_youtube
        Me.Ctl_video_quality_item5 = New YouTubeDownloaderSuite.ctl_video_quality_item_youtube
        Me.SuspendLayout()
        '
        'UC_PageNav1
        '
        Me.UC_PageNav1.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.UC_PageNav1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.UC_PageNav1.Location = New System.Drawing.Point(459, 291)
        Me.UC_PageNav1.Name = "UC_PageNav1"
        Me.UC_PageNav1.Page = 5
        Me.UC_PageNav1.ResultCount = 0
        Me.UC_PageNav1.Size = New System.Drawing.Size(192, 17)
        Me.UC_PageNav1.TabIndex = 1
        '
        'Ctl_line1
        '
        Me.Ctl_line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ctl_line1.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_line1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_line1.Location = New System.Drawing.Point(63, 12)
        Me.Ctl_line1.Name = "Ctl_line1"
        Me.Ctl_line1.Size = New System.Drawing.Size(527, 3)
        Me.Ctl_line1.TabIndex = 0
        '
        'Ctl_video_quality_item1
        '
        Me.Ctl_video_quality_item1.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Ctl_video_quality_item1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item1.Location = New System.Drawing.Point(44, 25)
        Me.Ctl_video_quality_item1.Name = "Ctl_video_quality_item1"
        Me.Ctl_video_quality_item1.Size = New System.Drawing.Size(358, 50)
        Me.Ctl_video_quality_item1.TabIndex = 2
        Me.Ctl_video_quality_item1.VideoFormat = ApowersoftVideo.YouTubeVideoFormat.FMT_22
        '
        'Ctl_video_quality_item2
        '
        Me.Ctl_video_quality_item2.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.Ctl_video_quality_item2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item2.Location = New System.Drawing.Point(44, 79)
        Me.Ctl_video_quality_item2.Name = "Ctl_video_quality_item2"
        Me.Ctl_video_quality_item2.Size = New System.Drawing.Size(358, 50)
        Me.Ctl_video_quality_item2.TabIndex = 3
        Me.Ctl_video_quality_item2.VideoFormat = ApowersoftVideo.YouTubeVideoFormat.FMT_18
        '
        'Ctl_video_quality_item3
        '
        Me.Ctl_video_quality_item3.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Ctl_video_quality_item3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item3.Location = New System.Drawing.Point(44, 133)
        Me.Ctl_video_quality_item3.Name = "Ctl_video_quality_item3"
        Me.Ctl_video_quality_item3.Size = New System.Drawing.Size(358, 50)
        Me.Ctl_video_quality_item3.TabIndex = 4
        Me.Ctl_video_quality_item3.VideoFormat = ApowersoftVideo.YouTubeVideoFormat.FMT_18
        '
        'Ctl_video_quality_item4
        '
        Me.Ctl_video_quality_item4.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Ctl_video_quality_item4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item4.Location = New System.Drawing.Point(44, 187)
        Me.Ctl_video_quality_item4.Name = "Ctl_video_quality_item4"
        Me.Ctl_video_quality_item4.Size = New System.Drawing.Size(358, 50)
        Me.Ctl_video_quality_item4.TabIndex = 5
        Me.Ctl_video_quality_item4.VideoFormat = ApowersoftVideo.YouTubeVideoFormat.FMT_34
        '
        'Ctl_video_quality_item5
        '
        Me.Ctl_video_quality_item5.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Ctl_video_quality_item5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item5.Location = New System.Drawing.Point(44, 241)
        Me.Ctl_video_quality_item5.Name = "Ctl_video_quality_item5"
        Me.Ctl_video_quality_item5.Size = New System.Drawing.Size(358, 50)
        Me.Ctl_video_quality_item5.TabIndex = 6
        Me.Ctl_video_quality_item5.VideoFormat = ApowersoftVideo.YouTubeVideoFormat.FMT_35
        '
        'frmTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(680, 320)
        Me.Controls.Add(Me.Ctl_video_quality_item5)
        Me.Controls.Add(Me.Ctl_video_quality_item4)
        Me.Controls.Add(Me.Ctl_video_quality_item3)
        Me.Controls.Add(Me.Ctl_video_quality_item2)
        Me.Controls.Add(Me.Ctl_video_quality_item1)
        Me.Controls.Add(Me.UC_PageNav1)
        Me.Controls.Add(Me.Ctl_line1)
        Me.Name = "frmTest"
        Me.Text = "frmTest"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Ctl_line1 As YouTubeDownloaderSuite.ctl_line
    Friend WithEvents UC_PageNav1 As YouTubeDownloaderSuite.UC_PageNav
    Friend WithEvents Ctl_video_quality_item1 As YouTubeDownloaderSuite.ctl_video_quality_item_youtube
    Friend WithEvents Ctl_video_quality_item2 As YouTubeDownloaderSuite.ctl_video_quality_item_youtube
    Friend WithEvents Ctl_video_quality_item3 As YouTubeDownloaderSuite.ctl_video_quality_item_youtube
    Friend WithEvents Ctl_video_quality_item4 As YouTubeDownloaderSuite.ctl_video_quality_item_youtube
    Friend WithEvents Ctl_video_quality_item5 As YouTubeDownloaderSuite.ctl_video_quality_item_youtube
End Class
