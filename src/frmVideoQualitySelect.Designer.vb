<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVideoQualitySelect
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoQualitySelect))
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.pYouTube = New System.Windows.Forms.Panel()
        Me.Ctl_video_quality_item6 = New ctl_video_quality_item_youtube()
        Me.Ctl_video_quality_item5 = New ctl_video_quality_item_youtube()
        Me.Ctl_video_quality_item4 = New ctl_video_quality_item_youtube()
        Me.Ctl_video_quality_item3 = New ctl_video_quality_item_youtube()
        Me.Ctl_video_quality_item2 = New ctl_video_quality_item_youtube()
        Me.Ctl_video_quality_item1 = New ctl_video_quality_item_youtube()
        Me.Ctl_video_quality_item7 = New ctl_video_quality_item_youtube()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.TimerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.pDailymotion = New System.Windows.Forms.Panel()
        Me.Ctl_video_quality_item_dailymotion5 = New ctl_video_quality_item_dailymotion()
        Me.Ctl_video_quality_item_dailymotion4 = New ctl_video_quality_item_dailymotion()
        Me.Ctl_video_quality_item_dailymotion3 = New ctl_video_quality_item_dailymotion()
        Me.Ctl_video_quality_item_dailymotion2 = New ctl_video_quality_item_dailymotion()
        Me.Ctl_video_quality_item_dailymotion1 = New ctl_video_quality_item_dailymotion()
        Me.llYouTube = New System.Windows.Forms.LinkLabel()
        Me.llDailymotion = New System.Windows.Forms.LinkLabel()
        Me.llVimeo = New System.Windows.Forms.LinkLabel()
        Me.pVimeo = New System.Windows.Forms.Panel()
        Me.Ctl_video_quality_item_vimeo2 = New ctl_video_quality_item_vimeo()
        Me.Ctl_video_quality_item_vimeo1 = New ctl_video_quality_item_vimeo()
        Me.ckDontShowAgain = New System.Windows.Forms.CheckBox()
        Me.llVevo = New System.Windows.Forms.LinkLabel()
        Me.llYouKu = New System.Windows.Forms.LinkLabel()
        Me.pVevo = New System.Windows.Forms.Panel()
        Me.Ctl_video_quality_item_vimeo7 = New ctl_video_quality_item_vimeo()
        Me.Ctl_video_quality_item_vimeo3 = New ctl_video_quality_item_vimeo()
        Me.Ctl_video_quality_item_vimeo4 = New ctl_video_quality_item_vimeo()
        Me.pYouKu = New System.Windows.Forms.Panel()
        Me.Ctl_video_quality_item_vimeo8 = New ctl_video_quality_item_vimeo()
        Me.Ctl_video_quality_item_vimeo5 = New ctl_video_quality_item_vimeo()
        Me.Ctl_video_quality_item_vimeo6 = New ctl_video_quality_item_vimeo()
        Me.Ctl_line1 = New ctl_line()
        Me.btnOK = New ctl_button()
        Me.btnCancel = New ctl_button()
        Me.MyForm1 = New myForm()
        Me.btnOKOK = New System.Windows.Forms.Button()
        Me.btnCancelCancel = New System.Windows.Forms.Button()
        Me.pYouTube.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pDailymotion.SuspendLayout()
        Me.pVimeo.SuspendLayout()
        Me.pVevo.SuspendLayout()
        Me.pYouKu.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.AutoEllipsis = True
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(65, 126)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(521, 36)
        Me.lblTitle.TabIndex = 14
        Me.lblTitle.Text = "Which video format you want to download priority?"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pYouTube
        '
        Me.pYouTube.Controls.Add(Me.Ctl_video_quality_item6)
        Me.pYouTube.Controls.Add(Me.Ctl_video_quality_item5)
        Me.pYouTube.Controls.Add(Me.Ctl_video_quality_item4)
        Me.pYouTube.Controls.Add(Me.Ctl_video_quality_item3)
        Me.pYouTube.Controls.Add(Me.Ctl_video_quality_item2)
        Me.pYouTube.Controls.Add(Me.Ctl_video_quality_item1)
        Me.pYouTube.Controls.Add(Me.Ctl_video_quality_item7)
        Me.pYouTube.Location = New System.Drawing.Point(23, 176)
        Me.pYouTube.Name = "pYouTube"
        Me.pYouTube.Size = New System.Drawing.Size(567, 353)
        Me.pYouTube.TabIndex = 15
        '
        'Ctl_video_quality_item6
        '
        Me.Ctl_video_quality_item6.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_video_quality_item6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ctl_video_quality_item6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ctl_video_quality_item6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item6.ForeColor = System.Drawing.Color.Black
        Me.Ctl_video_quality_item6.Location = New System.Drawing.Point(0, 300)
        Me.Ctl_video_quality_item6.Name = "Ctl_video_quality_item6"
        Me.Ctl_video_quality_item6.Selected = False
        Me.Ctl_video_quality_item6.Size = New System.Drawing.Size(567, 50)
        Me.Ctl_video_quality_item6.TabIndex = 21
        Me.Ctl_video_quality_item6.VideoFormat = ApowersoftVideo.YouTubeVideoFormat.mp4_720P_3D
        Me.Ctl_video_quality_item6.VideoResolution = "720P"
        '
        'Ctl_video_quality_item5
        '
        Me.Ctl_video_quality_item5.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_video_quality_item5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ctl_video_quality_item5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ctl_video_quality_item5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item5.ForeColor = System.Drawing.Color.Black
        Me.Ctl_video_quality_item5.Location = New System.Drawing.Point(0, 250)
        Me.Ctl_video_quality_item5.Name = "Ctl_video_quality_item5"
        Me.Ctl_video_quality_item5.Selected = False
        Me.Ctl_video_quality_item5.Size = New System.Drawing.Size(567, 50)
        Me.Ctl_video_quality_item5.TabIndex = 15
        Me.Ctl_video_quality_item5.VideoFormat = ApowersoftVideo.YouTubeVideoFormat.mp4_240P
        Me.Ctl_video_quality_item5.VideoResolution = "240P"
        '
        'Ctl_video_quality_item4
        '
        Me.Ctl_video_quality_item4.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_video_quality_item4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ctl_video_quality_item4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ctl_video_quality_item4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item4.ForeColor = System.Drawing.Color.Black
        Me.Ctl_video_quality_item4.Location = New System.Drawing.Point(0, 200)
        Me.Ctl_video_quality_item4.Name = "Ctl_video_quality_item4"
        Me.Ctl_video_quality_item4.Selected = False
        Me.Ctl_video_quality_item4.Size = New System.Drawing.Size(567, 50)
        Me.Ctl_video_quality_item4.TabIndex = 14
        Me.Ctl_video_quality_item4.VideoFormat = ApowersoftVideo.YouTubeVideoFormat.flv_480P
        Me.Ctl_video_quality_item4.VideoResolution = "480P"
        '
        'Ctl_video_quality_item3
        '
        Me.Ctl_video_quality_item3.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_video_quality_item3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ctl_video_quality_item3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ctl_video_quality_item3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item3.ForeColor = System.Drawing.Color.Black
        Me.Ctl_video_quality_item3.Location = New System.Drawing.Point(0, 150)
        Me.Ctl_video_quality_item3.Name = "Ctl_video_quality_item3"
        Me.Ctl_video_quality_item3.Selected = False
        Me.Ctl_video_quality_item3.Size = New System.Drawing.Size(567, 50)
        Me.Ctl_video_quality_item3.TabIndex = 13
        Me.Ctl_video_quality_item3.VideoFormat = ApowersoftVideo.YouTubeVideoFormat.webm_1080P
        Me.Ctl_video_quality_item3.VideoResolution = "1080P"
        '
        'Ctl_video_quality_item2
        '
        Me.Ctl_video_quality_item2.BackColor = System.Drawing.Color.Green
        Me.Ctl_video_quality_item2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ctl_video_quality_item2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ctl_video_quality_item2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item2.ForeColor = System.Drawing.Color.White
        Me.Ctl_video_quality_item2.Location = New System.Drawing.Point(0, 100)
        Me.Ctl_video_quality_item2.Name = "Ctl_video_quality_item2"
        Me.Ctl_video_quality_item2.Selected = True
        Me.Ctl_video_quality_item2.Size = New System.Drawing.Size(567, 50)
        Me.Ctl_video_quality_item2.TabIndex = 12
        Me.Ctl_video_quality_item2.VideoFormat = ApowersoftVideo.YouTubeVideoFormat.original
        Me.Ctl_video_quality_item2.VideoResolution = ""
        '
        'Ctl_video_quality_item1
        '
        Me.Ctl_video_quality_item1.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_video_quality_item1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ctl_video_quality_item1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ctl_video_quality_item1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item1.ForeColor = System.Drawing.Color.Black
        Me.Ctl_video_quality_item1.Location = New System.Drawing.Point(0, 50)
        Me.Ctl_video_quality_item1.Name = "Ctl_video_quality_item1"
        Me.Ctl_video_quality_item1.Selected = False
        Me.Ctl_video_quality_item1.Size = New System.Drawing.Size(567, 50)
        Me.Ctl_video_quality_item1.TabIndex = 7
        Me.Ctl_video_quality_item1.VideoFormat = ApowersoftVideo.YouTubeVideoFormat.mp4_1080P
        Me.Ctl_video_quality_item1.VideoResolution = "1080P"
        '
        'Ctl_video_quality_item7
        '
        Me.Ctl_video_quality_item7.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_video_quality_item7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ctl_video_quality_item7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ctl_video_quality_item7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item7.ForeColor = System.Drawing.Color.Black
        Me.Ctl_video_quality_item7.Location = New System.Drawing.Point(0, 0)
        Me.Ctl_video_quality_item7.Name = "Ctl_video_quality_item7"
        Me.Ctl_video_quality_item7.Selected = False
        Me.Ctl_video_quality_item7.Size = New System.Drawing.Size(567, 50)
        Me.Ctl_video_quality_item7.TabIndex = 22
        Me.Ctl_video_quality_item7.VideoFormat = ApowersoftVideo.YouTubeVideoFormat.mp3_audio
        Me.Ctl_video_quality_item7.VideoResolution = ""
        '
        'picLogo
        '
        Me.picLogo.Image = CType(resources.GetObject("picLogo.Image"), System.Drawing.Image)
        Me.picLogo.Location = New System.Drawing.Point(25, 126)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(36, 36)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLogo.TabIndex = 17
        Me.picLogo.TabStop = False
        '
        'TimerOpacity
        '
        Me.TimerOpacity.Interval = 1
        '
        'pDailymotion
        '
        Me.pDailymotion.Controls.Add(Me.Ctl_video_quality_item_dailymotion5)
        Me.pDailymotion.Controls.Add(Me.Ctl_video_quality_item_dailymotion4)
        Me.pDailymotion.Controls.Add(Me.Ctl_video_quality_item_dailymotion3)
        Me.pDailymotion.Controls.Add(Me.Ctl_video_quality_item_dailymotion2)
        Me.pDailymotion.Controls.Add(Me.Ctl_video_quality_item_dailymotion1)
        Me.pDailymotion.Location = New System.Drawing.Point(530, 178)
        Me.pDailymotion.Name = "pDailymotion"
        Me.pDailymotion.Size = New System.Drawing.Size(284, 250)
        Me.pDailymotion.TabIndex = 20
        '
        'Ctl_video_quality_item_dailymotion5
        '
        Me.Ctl_video_quality_item_dailymotion5.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_video_quality_item_dailymotion5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ctl_video_quality_item_dailymotion5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ctl_video_quality_item_dailymotion5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item_dailymotion5.ForeColor = System.Drawing.Color.Black
        Me.Ctl_video_quality_item_dailymotion5.Location = New System.Drawing.Point(0, 200)
        Me.Ctl_video_quality_item_dailymotion5.Name = "Ctl_video_quality_item_dailymotion5"
        Me.Ctl_video_quality_item_dailymotion5.Selected = False
        Me.Ctl_video_quality_item_dailymotion5.Size = New System.Drawing.Size(284, 50)
        Me.Ctl_video_quality_item_dailymotion5.TabIndex = 4
        Me.Ctl_video_quality_item_dailymotion5.VideoFormat = ApowersoftVideo.DailymotionVideoFormat.x264_720
        '
        'Ctl_video_quality_item_dailymotion4
        '
        Me.Ctl_video_quality_item_dailymotion4.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_video_quality_item_dailymotion4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ctl_video_quality_item_dailymotion4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ctl_video_quality_item_dailymotion4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item_dailymotion4.ForeColor = System.Drawing.Color.Black
        Me.Ctl_video_quality_item_dailymotion4.Location = New System.Drawing.Point(0, 150)
        Me.Ctl_video_quality_item_dailymotion4.Name = "Ctl_video_quality_item_dailymotion4"
        Me.Ctl_video_quality_item_dailymotion4.Selected = False
        Me.Ctl_video_quality_item_dailymotion4.Size = New System.Drawing.Size(284, 50)
        Me.Ctl_video_quality_item_dailymotion4.TabIndex = 3
        Me.Ctl_video_quality_item_dailymotion4.VideoFormat = ApowersoftVideo.DailymotionVideoFormat.x264_480
        '
        'Ctl_video_quality_item_dailymotion3
        '
        Me.Ctl_video_quality_item_dailymotion3.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_video_quality_item_dailymotion3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ctl_video_quality_item_dailymotion3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ctl_video_quality_item_dailymotion3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item_dailymotion3.ForeColor = System.Drawing.Color.Black
        Me.Ctl_video_quality_item_dailymotion3.Location = New System.Drawing.Point(0, 100)
        Me.Ctl_video_quality_item_dailymotion3.Name = "Ctl_video_quality_item_dailymotion3"
        Me.Ctl_video_quality_item_dailymotion3.Selected = False
        Me.Ctl_video_quality_item_dailymotion3.Size = New System.Drawing.Size(284, 50)
        Me.Ctl_video_quality_item_dailymotion3.TabIndex = 2
        Me.Ctl_video_quality_item_dailymotion3.VideoFormat = ApowersoftVideo.DailymotionVideoFormat.x264_380
        '
        'Ctl_video_quality_item_dailymotion2
        '
        Me.Ctl_video_quality_item_dailymotion2.BackColor = System.Drawing.Color.Green
        Me.Ctl_video_quality_item_dailymotion2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ctl_video_quality_item_dailymotion2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ctl_video_quality_item_dailymotion2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item_dailymotion2.ForeColor = System.Drawing.Color.White
        Me.Ctl_video_quality_item_dailymotion2.Location = New System.Drawing.Point(0, 50)
        Me.Ctl_video_quality_item_dailymotion2.Name = "Ctl_video_quality_item_dailymotion2"
        Me.Ctl_video_quality_item_dailymotion2.Selected = True
        Me.Ctl_video_quality_item_dailymotion2.Size = New System.Drawing.Size(284, 50)
        Me.Ctl_video_quality_item_dailymotion2.TabIndex = 1
        Me.Ctl_video_quality_item_dailymotion2.VideoFormat = ApowersoftVideo.DailymotionVideoFormat.original
        '
        'Ctl_video_quality_item_dailymotion1
        '
        Me.Ctl_video_quality_item_dailymotion1.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_video_quality_item_dailymotion1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ctl_video_quality_item_dailymotion1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ctl_video_quality_item_dailymotion1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item_dailymotion1.ForeColor = System.Drawing.Color.Black
        Me.Ctl_video_quality_item_dailymotion1.Location = New System.Drawing.Point(0, 0)
        Me.Ctl_video_quality_item_dailymotion1.Name = "Ctl_video_quality_item_dailymotion1"
        Me.Ctl_video_quality_item_dailymotion1.Selected = False
        Me.Ctl_video_quality_item_dailymotion1.Size = New System.Drawing.Size(284, 50)
        Me.Ctl_video_quality_item_dailymotion1.TabIndex = 0
        Me.Ctl_video_quality_item_dailymotion1.VideoFormat = ApowersoftVideo.DailymotionVideoFormat.mp4_720
        '
        'llYouTube
        '
        Me.llYouTube.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.llYouTube.AutoEllipsis = True
        Me.llYouTube.BackColor = System.Drawing.Color.Green
        Me.llYouTube.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.llYouTube.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llYouTube.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llYouTube.LinkColor = System.Drawing.Color.White
        Me.llYouTube.Location = New System.Drawing.Point(19, 55)
        Me.llYouTube.Name = "llYouTube"
        Me.llYouTube.Size = New System.Drawing.Size(110, 40)
        Me.llYouTube.TabIndex = 21
        Me.llYouTube.TabStop = True
        Me.llYouTube.Text = "YouTube"
        Me.llYouTube.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'llDailymotion
        '
        Me.llDailymotion.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.llDailymotion.AutoEllipsis = True
        Me.llDailymotion.BackColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.llDailymotion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.llDailymotion.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llDailymotion.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llDailymotion.LinkColor = System.Drawing.Color.White
        Me.llDailymotion.Location = New System.Drawing.Point(134, 55)
        Me.llDailymotion.Name = "llDailymotion"
        Me.llDailymotion.Size = New System.Drawing.Size(110, 40)
        Me.llDailymotion.TabIndex = 22
        Me.llDailymotion.TabStop = True
        Me.llDailymotion.Text = "Dailymotion"
        Me.llDailymotion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'llVimeo
        '
        Me.llVimeo.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.llVimeo.AutoEllipsis = True
        Me.llVimeo.BackColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.llVimeo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.llVimeo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llVimeo.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llVimeo.LinkColor = System.Drawing.Color.White
        Me.llVimeo.Location = New System.Drawing.Point(249, 55)
        Me.llVimeo.Name = "llVimeo"
        Me.llVimeo.Size = New System.Drawing.Size(110, 40)
        Me.llVimeo.TabIndex = 23
        Me.llVimeo.TabStop = True
        Me.llVimeo.Text = "Vimeo"
        Me.llVimeo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pVimeo
        '
        Me.pVimeo.Controls.Add(Me.Ctl_video_quality_item_vimeo2)
        Me.pVimeo.Controls.Add(Me.Ctl_video_quality_item_vimeo1)
        Me.pVimeo.Location = New System.Drawing.Point(820, 187)
        Me.pVimeo.Name = "pVimeo"
        Me.pVimeo.Size = New System.Drawing.Size(239, 339)
        Me.pVimeo.TabIndex = 24
        '
        'Ctl_video_quality_item_vimeo2
        '
        Me.Ctl_video_quality_item_vimeo2.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_video_quality_item_vimeo2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ctl_video_quality_item_vimeo2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ctl_video_quality_item_vimeo2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item_vimeo2.ForeColor = System.Drawing.Color.Black
        Me.Ctl_video_quality_item_vimeo2.Location = New System.Drawing.Point(0, 50)
        Me.Ctl_video_quality_item_vimeo2.Name = "Ctl_video_quality_item_vimeo2"
        Me.Ctl_video_quality_item_vimeo2.Selected = False
        Me.Ctl_video_quality_item_vimeo2.Size = New System.Drawing.Size(239, 50)
        Me.Ctl_video_quality_item_vimeo2.TabIndex = 1
        Me.Ctl_video_quality_item_vimeo2.VideoFormat = ApowersoftVideo.VimeoVideoFormat.mp4_720P
        '
        'Ctl_video_quality_item_vimeo1
        '
        Me.Ctl_video_quality_item_vimeo1.BackColor = System.Drawing.Color.Green
        Me.Ctl_video_quality_item_vimeo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ctl_video_quality_item_vimeo1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ctl_video_quality_item_vimeo1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item_vimeo1.ForeColor = System.Drawing.Color.White
        Me.Ctl_video_quality_item_vimeo1.Location = New System.Drawing.Point(0, 0)
        Me.Ctl_video_quality_item_vimeo1.Name = "Ctl_video_quality_item_vimeo1"
        Me.Ctl_video_quality_item_vimeo1.Selected = True
        Me.Ctl_video_quality_item_vimeo1.Size = New System.Drawing.Size(239, 50)
        Me.Ctl_video_quality_item_vimeo1.TabIndex = 0
        Me.Ctl_video_quality_item_vimeo1.VideoFormat = ApowersoftVideo.VimeoVideoFormat.original
        '
        'ckDontShowAgain
        '
        Me.ckDontShowAgain.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ckDontShowAgain.AutoSize = True
        Me.ckDontShowAgain.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ckDontShowAgain.Location = New System.Drawing.Point(19, 559)
        Me.ckDontShowAgain.Name = "ckDontShowAgain"
        Me.ckDontShowAgain.Size = New System.Drawing.Size(129, 17)
        Me.ckDontShowAgain.TabIndex = 25
        Me.ckDontShowAgain.Text = "Don't show this again."
        Me.ckDontShowAgain.UseVisualStyleBackColor = True
        '
        'llVevo
        '
        Me.llVevo.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.llVevo.AutoEllipsis = True
        Me.llVevo.BackColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.llVevo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.llVevo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llVevo.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llVevo.LinkColor = System.Drawing.Color.White
        Me.llVevo.Location = New System.Drawing.Point(364, 55)
        Me.llVevo.Name = "llVevo"
        Me.llVevo.Size = New System.Drawing.Size(110, 40)
        Me.llVevo.TabIndex = 26
        Me.llVevo.TabStop = True
        Me.llVevo.Text = "VEVO"
        Me.llVevo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'llYouKu
        '
        Me.llYouKu.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.llYouKu.AutoEllipsis = True
        Me.llYouKu.BackColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.llYouKu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.llYouKu.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llYouKu.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llYouKu.LinkColor = System.Drawing.Color.White
        Me.llYouKu.Location = New System.Drawing.Point(479, 55)
        Me.llYouKu.Name = "llYouKu"
        Me.llYouKu.Size = New System.Drawing.Size(110, 40)
        Me.llYouKu.TabIndex = 27
        Me.llYouKu.TabStop = True
        Me.llYouKu.Text = "YouKu"
        Me.llYouKu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pVevo
        '
        Me.pVevo.Controls.Add(Me.Ctl_video_quality_item_vimeo7)
        Me.pVevo.Controls.Add(Me.Ctl_video_quality_item_vimeo3)
        Me.pVevo.Controls.Add(Me.Ctl_video_quality_item_vimeo4)
        Me.pVevo.Location = New System.Drawing.Point(1075, 190)
        Me.pVevo.Name = "pVevo"
        Me.pVevo.Size = New System.Drawing.Size(239, 339)
        Me.pVevo.TabIndex = 28
        '
        'Ctl_video_quality_item_vimeo7
        '
        Me.Ctl_video_quality_item_vimeo7.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_video_quality_item_vimeo7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ctl_video_quality_item_vimeo7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ctl_video_quality_item_vimeo7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item_vimeo7.ForeColor = System.Drawing.Color.Black
        Me.Ctl_video_quality_item_vimeo7.Location = New System.Drawing.Point(0, 100)
        Me.Ctl_video_quality_item_vimeo7.Name = "Ctl_video_quality_item_vimeo7"
        Me.Ctl_video_quality_item_vimeo7.Selected = False
        Me.Ctl_video_quality_item_vimeo7.Size = New System.Drawing.Size(239, 50)
        Me.Ctl_video_quality_item_vimeo7.TabIndex = 2
        Me.Ctl_video_quality_item_vimeo7.VideoFormat = ApowersoftVideo.VimeoVideoFormat.mp4_1080P
        '
        'Ctl_video_quality_item_vimeo3
        '
        Me.Ctl_video_quality_item_vimeo3.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_video_quality_item_vimeo3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ctl_video_quality_item_vimeo3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ctl_video_quality_item_vimeo3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item_vimeo3.ForeColor = System.Drawing.Color.Black
        Me.Ctl_video_quality_item_vimeo3.Location = New System.Drawing.Point(0, 50)
        Me.Ctl_video_quality_item_vimeo3.Name = "Ctl_video_quality_item_vimeo3"
        Me.Ctl_video_quality_item_vimeo3.Selected = False
        Me.Ctl_video_quality_item_vimeo3.Size = New System.Drawing.Size(239, 50)
        Me.Ctl_video_quality_item_vimeo3.TabIndex = 1
        Me.Ctl_video_quality_item_vimeo3.VideoFormat = ApowersoftVideo.VimeoVideoFormat.mp4_720P
        '
        'Ctl_video_quality_item_vimeo4
        '
        Me.Ctl_video_quality_item_vimeo4.BackColor = System.Drawing.Color.Green
        Me.Ctl_video_quality_item_vimeo4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ctl_video_quality_item_vimeo4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ctl_video_quality_item_vimeo4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item_vimeo4.ForeColor = System.Drawing.Color.White
        Me.Ctl_video_quality_item_vimeo4.Location = New System.Drawing.Point(0, 0)
        Me.Ctl_video_quality_item_vimeo4.Name = "Ctl_video_quality_item_vimeo4"
        Me.Ctl_video_quality_item_vimeo4.Selected = True
        Me.Ctl_video_quality_item_vimeo4.Size = New System.Drawing.Size(239, 50)
        Me.Ctl_video_quality_item_vimeo4.TabIndex = 0
        Me.Ctl_video_quality_item_vimeo4.VideoFormat = ApowersoftVideo.VimeoVideoFormat.original
        '
        'pYouKu
        '
        Me.pYouKu.Controls.Add(Me.Ctl_video_quality_item_vimeo8)
        Me.pYouKu.Controls.Add(Me.Ctl_video_quality_item_vimeo5)
        Me.pYouKu.Controls.Add(Me.Ctl_video_quality_item_vimeo6)
        Me.pYouKu.Location = New System.Drawing.Point(1336, 190)
        Me.pYouKu.Name = "pYouKu"
        Me.pYouKu.Size = New System.Drawing.Size(239, 339)
        Me.pYouKu.TabIndex = 25
        '
        'Ctl_video_quality_item_vimeo8
        '
        Me.Ctl_video_quality_item_vimeo8.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_video_quality_item_vimeo8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ctl_video_quality_item_vimeo8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ctl_video_quality_item_vimeo8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item_vimeo8.ForeColor = System.Drawing.Color.Black
        Me.Ctl_video_quality_item_vimeo8.Location = New System.Drawing.Point(0, 100)
        Me.Ctl_video_quality_item_vimeo8.Name = "Ctl_video_quality_item_vimeo8"
        Me.Ctl_video_quality_item_vimeo8.Selected = False
        Me.Ctl_video_quality_item_vimeo8.Size = New System.Drawing.Size(239, 50)
        Me.Ctl_video_quality_item_vimeo8.TabIndex = 3
        Me.Ctl_video_quality_item_vimeo8.VideoFormat = ApowersoftVideo.VimeoVideoFormat.mp4_1080P
        '
        'Ctl_video_quality_item_vimeo5
        '
        Me.Ctl_video_quality_item_vimeo5.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_video_quality_item_vimeo5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ctl_video_quality_item_vimeo5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ctl_video_quality_item_vimeo5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item_vimeo5.ForeColor = System.Drawing.Color.Black
        Me.Ctl_video_quality_item_vimeo5.Location = New System.Drawing.Point(0, 50)
        Me.Ctl_video_quality_item_vimeo5.Name = "Ctl_video_quality_item_vimeo5"
        Me.Ctl_video_quality_item_vimeo5.Selected = False
        Me.Ctl_video_quality_item_vimeo5.Size = New System.Drawing.Size(239, 50)
        Me.Ctl_video_quality_item_vimeo5.TabIndex = 1
        Me.Ctl_video_quality_item_vimeo5.VideoFormat = ApowersoftVideo.VimeoVideoFormat.mp4_720P
        '
        'Ctl_video_quality_item_vimeo6
        '
        Me.Ctl_video_quality_item_vimeo6.BackColor = System.Drawing.Color.Green
        Me.Ctl_video_quality_item_vimeo6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ctl_video_quality_item_vimeo6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ctl_video_quality_item_vimeo6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_video_quality_item_vimeo6.ForeColor = System.Drawing.Color.White
        Me.Ctl_video_quality_item_vimeo6.Location = New System.Drawing.Point(0, 0)
        Me.Ctl_video_quality_item_vimeo6.Name = "Ctl_video_quality_item_vimeo6"
        Me.Ctl_video_quality_item_vimeo6.Selected = True
        Me.Ctl_video_quality_item_vimeo6.Size = New System.Drawing.Size(239, 50)
        Me.Ctl_video_quality_item_vimeo6.TabIndex = 0
        Me.Ctl_video_quality_item_vimeo6.VideoFormat = ApowersoftVideo.VimeoVideoFormat.original
        '
        'Ctl_line1
        '
        Me.Ctl_line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ctl_line1.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_line1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_line1.Location = New System.Drawing.Point(23, 169)
        Me.Ctl_line1.Name = "Ctl_line1"
        Me.Ctl_line1.Size = New System.Drawing.Size(563, 3)
        Me.Ctl_line1.TabIndex = 18
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnOK.IsAutoSize = True
        Me.btnOK.isEnabled = True
        Me.btnOK.Location = New System.Drawing.Point(435, 555)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 24)
        Me.btnOK.TabIndex = 13
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOK.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Title = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnCancel.IsAutoSize = True
        Me.btnCancel.isEnabled = True
        Me.btnCancel.Location = New System.Drawing.Point(519, 554)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 24)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancel.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Title = "Cancel"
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
        Me.MyForm1.Size = New System.Drawing.Size(603, 588)
        Me.MyForm1.TabIndex = 0
        Me.MyForm1.Title = "Options"
        '
        'btnOKOK
        '
        Me.btnOKOK.Location = New System.Drawing.Point(307, 136)
        Me.btnOKOK.Name = "btnOKOK"
        Me.btnOKOK.Size = New System.Drawing.Size(1, 1)
        Me.btnOKOK.TabIndex = 29
        Me.btnOKOK.UseVisualStyleBackColor = True
        '
        'btnCancelCancel
        '
        Me.btnCancelCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelCancel.Location = New System.Drawing.Point(388, 135)
        Me.btnCancelCancel.Name = "btnCancelCancel"
        Me.btnCancelCancel.Size = New System.Drawing.Size(1, 1)
        Me.btnCancelCancel.TabIndex = 30
        Me.btnCancelCancel.UseVisualStyleBackColor = True
        '
        'frmVideoQualitySelect
        '
        Me.AcceptButton = Me.btnOKOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.CancelButton = Me.btnCancelCancel
        Me.ClientSize = New System.Drawing.Size(603, 588)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.btnCancelCancel)
        Me.Controls.Add(Me.btnOKOK)
        Me.Controls.Add(Me.pYouKu)
        Me.Controls.Add(Me.pVevo)
        Me.Controls.Add(Me.llYouKu)
        Me.Controls.Add(Me.llVevo)
        Me.Controls.Add(Me.ckDontShowAgain)
        Me.Controls.Add(Me.pYouTube)
        Me.Controls.Add(Me.pVimeo)
        Me.Controls.Add(Me.llVimeo)
        Me.Controls.Add(Me.llDailymotion)
        Me.Controls.Add(Me.llYouTube)
        Me.Controls.Add(Me.pDailymotion)
        Me.Controls.Add(Me.Ctl_line1)
        Me.Controls.Add(Me.picLogo)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.MyForm1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmVideoQualitySelect"
        Me.Opacity = 0
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Video Quality"
        Me.TopMost = True
        Me.pYouTube.ResumeLayout(False)
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pDailymotion.ResumeLayout(False)
        Me.pVimeo.ResumeLayout(False)
        Me.pVevo.ResumeLayout(False)
        Me.pYouKu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyForm1 As myForm
    Friend WithEvents Ctl_video_quality_item1 As ctl_video_quality_item_youtube
    Friend WithEvents btnCancel As ctl_button
    Friend WithEvents btnOK As ctl_button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents pYouTube As System.Windows.Forms.Panel
    Friend WithEvents Ctl_video_quality_item5 As ctl_video_quality_item_youtube
    Friend WithEvents Ctl_video_quality_item4 As ctl_video_quality_item_youtube
    Friend WithEvents Ctl_video_quality_item3 As ctl_video_quality_item_youtube
    Friend WithEvents Ctl_video_quality_item2 As ctl_video_quality_item_youtube
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents Ctl_line1 As ctl_line
    Friend WithEvents Ctl_video_quality_item6 As ctl_video_quality_item_youtube
    Friend WithEvents TimerOpacity As System.Windows.Forms.Timer
    Friend WithEvents pDailymotion As System.Windows.Forms.Panel
    Friend WithEvents Ctl_video_quality_item_dailymotion5 As ctl_video_quality_item_dailymotion
    Friend WithEvents Ctl_video_quality_item_dailymotion4 As ctl_video_quality_item_dailymotion
    Friend WithEvents Ctl_video_quality_item_dailymotion3 As ctl_video_quality_item_dailymotion
    Friend WithEvents Ctl_video_quality_item_dailymotion2 As ctl_video_quality_item_dailymotion
    Friend WithEvents Ctl_video_quality_item_dailymotion1 As ctl_video_quality_item_dailymotion
    Friend WithEvents llYouTube As System.Windows.Forms.LinkLabel
    Friend WithEvents llDailymotion As System.Windows.Forms.LinkLabel
    Friend WithEvents llVimeo As System.Windows.Forms.LinkLabel
    Friend WithEvents pVimeo As System.Windows.Forms.Panel
    Friend WithEvents Ctl_video_quality_item_vimeo2 As ctl_video_quality_item_vimeo
    Friend WithEvents Ctl_video_quality_item_vimeo1 As ctl_video_quality_item_vimeo
    Friend WithEvents ckDontShowAgain As System.Windows.Forms.CheckBox
    Friend WithEvents Ctl_video_quality_item7 As ctl_video_quality_item_youtube
    Friend WithEvents llVevo As System.Windows.Forms.LinkLabel
    Friend WithEvents llYouKu As System.Windows.Forms.LinkLabel
    Friend WithEvents pYouKu As System.Windows.Forms.Panel
    Friend WithEvents Ctl_video_quality_item_vimeo5 As ctl_video_quality_item_vimeo
    Friend WithEvents Ctl_video_quality_item_vimeo6 As ctl_video_quality_item_vimeo
    Friend WithEvents pVevo As System.Windows.Forms.Panel
    Friend WithEvents Ctl_video_quality_item_vimeo3 As ctl_video_quality_item_vimeo
    Friend WithEvents Ctl_video_quality_item_vimeo4 As ctl_video_quality_item_vimeo
    Friend WithEvents Ctl_video_quality_item_vimeo7 As ctl_video_quality_item_vimeo
    Friend WithEvents Ctl_video_quality_item_vimeo8 As ctl_video_quality_item_vimeo
    Friend WithEvents btnCancelCancel As System.Windows.Forms.Button
    Friend WithEvents btnOKOK As System.Windows.Forms.Button
End Class
