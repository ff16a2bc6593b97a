<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelSearch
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
        Me.components = New System.ComponentModel.Container
        Me.lblPage = New System.Windows.Forms.Label
        Me.PanelSearchKey = New System.Windows.Forms.Panel
        Me.PicLoading = New System.Windows.Forms.PictureBox
        Me.cmbSearchQuality = New System.Windows.Forms.ComboBox
        Me.cmbSearchDuration = New System.Windows.Forms.ComboBox
        Me.txtKey = New System.Windows.Forms.TextBox
        Me.cmsSearch = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuDownload = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnOptions = New System.Windows.Forms.PictureBox
        Me.lblRecommendVideoForMe = New System.Windows.Forms.Label
        Me.lblCurrentPage = New System.Windows.Forms.Label
        Me.cmbRecommendVideoChannel = New System.Windows.Forms.ComboBox
        Me.btnPreviousPage = New YouTubeDownloaderSuite.ctl_button
        Me.btnNextPage = New YouTubeDownloaderSuite.ctl_button
        Me.ctl_line_bottom = New YouTubeDownloaderSuite.ctl_line
        Me.ctl_line_top = New YouTubeDownloaderSuite.ctl_line
        Me.btnDownloadAllVideos = New YouTubeDownloaderSuite.ctl_button
        Me.btnSearch = New YouTubeDownloaderSuite.ctl_button
        Me.Panel_SearchResult = New YouTubeDownloaderSuite.myFlowLayoutPanel
        Me.PanelSearchKey.SuspendLayout()
        CType(Me.PicLoading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsSearch.SuspendLayout()
        CType(Me.btnOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPage
        '
        Me.lblPage.AutoSize = True
        Me.lblPage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblPage.Location = New System.Drawing.Point(17, 424)
        Me.lblPage.Name = "lblPage"
        Me.lblPage.Size = New System.Drawing.Size(0, 13)
        Me.lblPage.TabIndex = 22
        '
        'PanelSearchKey
        '
        Me.PanelSearchKey.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelSearchKey.BackColor = System.Drawing.Color.White
        Me.PanelSearchKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelSearchKey.Controls.Add(Me.PicLoading)
        Me.PanelSearchKey.Controls.Add(Me.cmbSearchQuality)
        Me.PanelSearchKey.Controls.Add(Me.cmbSearchDuration)
        Me.PanelSearchKey.Controls.Add(Me.txtKey)
        Me.PanelSearchKey.Location = New System.Drawing.Point(15, 5)
        Me.PanelSearchKey.Name = "PanelSearchKey"
        Me.PanelSearchKey.Size = New System.Drawing.Size(580, 27)
        Me.PanelSearchKey.TabIndex = 20
        '
        'PicLoading
        '
        Me.PicLoading.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicLoading.BackColor = System.Drawing.Color.White
        Me.PicLoading.Image = My.Resources.Resources.loading_041
        Me.PicLoading.Location = New System.Drawing.Point(562, 5)
        Me.PicLoading.Name = "PicLoading"
        Me.PicLoading.Size = New System.Drawing.Size(16, 16)
        Me.PicLoading.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicLoading.TabIndex = 0
        Me.PicLoading.TabStop = False
        '
        'cmbSearchQuality
        '
        Me.cmbSearchQuality.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbSearchQuality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearchQuality.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbSearchQuality.FormattingEnabled = True
        Me.cmbSearchQuality.Location = New System.Drawing.Point(294, 2)
        Me.cmbSearchQuality.Name = "cmbSearchQuality"
        Me.cmbSearchQuality.Size = New System.Drawing.Size(121, 21)
        Me.cmbSearchQuality.TabIndex = 0
        '
        'cmbSearchDuration
        '
        Me.cmbSearchDuration.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbSearchDuration.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearchDuration.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbSearchDuration.FormattingEnabled = True
        Me.cmbSearchDuration.Location = New System.Drawing.Point(416, 2)
        Me.cmbSearchDuration.Name = "cmbSearchDuration"
        Me.cmbSearchDuration.Size = New System.Drawing.Size(139, 21)
        Me.cmbSearchDuration.TabIndex = 1
        '
        'txtKey
        '
        Me.txtKey.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKey.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKey.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtKey.Location = New System.Drawing.Point(5, 3)
        Me.txtKey.Name = "txtKey"
        Me.txtKey.Size = New System.Drawing.Size(306, 20)
        Me.txtKey.TabIndex = 0
        '
        'cmsSearch
        '
        Me.cmsSearch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmsSearch.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuDownload})
        Me.cmsSearch.Name = "cmsSearch"
        Me.cmsSearch.Size = New System.Drawing.Size(122, 26)
        '
        'menuDownload
        '
        Me.menuDownload.Image = My.Resources.Resources.downloader
        Me.menuDownload.Name = "menuDownload"
        Me.menuDownload.Size = New System.Drawing.Size(121, 22)
        Me.menuDownload.Text = "Download"
        '
        'btnOptions
        '
        Me.btnOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOptions.BackColor = System.Drawing.Color.Transparent
        Me.btnOptions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOptions.Image = My.Resources.Resources.option2
        Me.btnOptions.Location = New System.Drawing.Point(680, 13)
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.Size = New System.Drawing.Size(12, 12)
        Me.btnOptions.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnOptions.TabIndex = 32
        Me.btnOptions.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnOptions, "Advanced Search")
        '
        'lblRecommendVideoForMe
        '
        Me.lblRecommendVideoForMe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblRecommendVideoForMe.AutoSize = True
        Me.lblRecommendVideoForMe.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Italic)
        Me.lblRecommendVideoForMe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblRecommendVideoForMe.Location = New System.Drawing.Point(6, 542)
        Me.lblRecommendVideoForMe.Name = "lblRecommendVideoForMe"
        Me.lblRecommendVideoForMe.Size = New System.Drawing.Size(144, 13)
        Me.lblRecommendVideoForMe.TabIndex = 35
        Me.lblRecommendVideoForMe.Text = "Recommended video for me:"
        '
        'lblCurrentPage
        '
        Me.lblCurrentPage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCurrentPage.AutoSize = True
        Me.lblCurrentPage.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblCurrentPage.ForeColor = System.Drawing.Color.Red
        Me.lblCurrentPage.Location = New System.Drawing.Point(462, 541)
        Me.lblCurrentPage.Name = "lblCurrentPage"
        Me.lblCurrentPage.Size = New System.Drawing.Size(13, 13)
        Me.lblCurrentPage.TabIndex = 41
        Me.lblCurrentPage.Text = "0"
        '
        'cmbRecommendVideoChannel
        '
        Me.cmbRecommendVideoChannel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbRecommendVideoChannel.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.cmbRecommendVideoChannel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRecommendVideoChannel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbRecommendVideoChannel.FormattingEnabled = True
        Me.cmbRecommendVideoChannel.Location = New System.Drawing.Point(156, 537)
        Me.cmbRecommendVideoChannel.Name = "cmbRecommendVideoChannel"
        Me.cmbRecommendVideoChannel.Size = New System.Drawing.Size(196, 21)
        Me.cmbRecommendVideoChannel.TabIndex = 42
        '
        'btnPreviousPage
        '
        Me.btnPreviousPage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPreviousPage.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnPreviousPage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreviousPage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnPreviousPage.IsAutoSize = True
        Me.btnPreviousPage.isEnabled = False
        Me.btnPreviousPage.Location = New System.Drawing.Point(358, 534)
        Me.btnPreviousPage.Name = "btnPreviousPage"
        Me.btnPreviousPage.Size = New System.Drawing.Size(97, 27)
        Me.btnPreviousPage.TabIndex = 38
        Me.btnPreviousPage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnPreviousPage.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreviousPage.Title = "<< Previous"
        '
        'btnNextPage
        '
        Me.btnNextPage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNextPage.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnNextPage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextPage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnNextPage.IsAutoSize = True
        Me.btnNextPage.isEnabled = False
        Me.btnNextPage.Location = New System.Drawing.Point(483, 534)
        Me.btnNextPage.Name = "btnNextPage"
        Me.btnNextPage.Size = New System.Drawing.Size(75, 27)
        Me.btnNextPage.TabIndex = 37
        Me.btnNextPage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNextPage.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextPage.Title = "Next >>"
        '
        'ctl_line_bottom
        '
        Me.ctl_line_bottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ctl_line_bottom.BackColor = System.Drawing.Color.Transparent
        Me.ctl_line_bottom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctl_line_bottom.Location = New System.Drawing.Point(5, 524)
        Me.ctl_line_bottom.Name = "ctl_line_bottom"
        Me.ctl_line_bottom.Size = New System.Drawing.Size(700, 3)
        Me.ctl_line_bottom.TabIndex = 34
        '
        'ctl_line_top
        '
        Me.ctl_line_top.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ctl_line_top.BackColor = System.Drawing.Color.Transparent
        Me.ctl_line_top.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctl_line_top.Location = New System.Drawing.Point(5, 40)
        Me.ctl_line_top.Name = "ctl_line_top"
        Me.ctl_line_top.Size = New System.Drawing.Size(700, 3)
        Me.ctl_line_top.TabIndex = 33
        '
        'btnDownloadAllVideos
        '
        Me.btnDownloadAllVideos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownloadAllVideos.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDownloadAllVideos.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnDownloadAllVideos.ForeColor = System.Drawing.Color.Black
        Me.btnDownloadAllVideos.IsAutoSize = True
        Me.btnDownloadAllVideos.isEnabled = True
        Me.btnDownloadAllVideos.Location = New System.Drawing.Point(564, 534)
        Me.btnDownloadAllVideos.Name = "btnDownloadAllVideos"
        Me.btnDownloadAllVideos.Size = New System.Drawing.Size(139, 27)
        Me.btnDownloadAllVideos.TabIndex = 29
        Me.btnDownloadAllVideos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDownloadAllVideos.TextFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnDownloadAllVideos.Title = "Download All Videos"
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSearch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.White
        Me.btnSearch.IsAutoSize = True
        Me.btnSearch.isEnabled = True
        Me.btnSearch.Location = New System.Drawing.Point(599, 5)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 27)
        Me.btnSearch.TabIndex = 28
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSearch.TextFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnSearch.Title = "Search"
        '
        'Panel_SearchResult
        '
        Me.Panel_SearchResult.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_SearchResult.AutoScroll = True
        Me.Panel_SearchResult.BackColor = System.Drawing.Color.Transparent
        Me.Panel_SearchResult.ContextMenuStrip = Me.cmsSearch
        Me.Panel_SearchResult.ItemsType = YouTubeDownloaderSuite.CurrentTab.Search
        Me.Panel_SearchResult.Location = New System.Drawing.Point(6, 46)
        Me.Panel_SearchResult.Name = "Panel_SearchResult"
        Me.Panel_SearchResult.Size = New System.Drawing.Size(698, 469)
        Me.Panel_SearchResult.TabIndex = 27
        '
        'PanelSearch
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Controls.Add(Me.cmbRecommendVideoChannel)
        Me.Controls.Add(Me.lblCurrentPage)
        Me.Controls.Add(Me.btnPreviousPage)
        Me.Controls.Add(Me.btnNextPage)
        Me.Controls.Add(Me.lblRecommendVideoForMe)
        Me.Controls.Add(Me.ctl_line_bottom)
        Me.Controls.Add(Me.ctl_line_top)
        Me.Controls.Add(Me.btnOptions)
        Me.Controls.Add(Me.btnDownloadAllVideos)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.Panel_SearchResult)
        Me.Controls.Add(Me.lblPage)
        Me.Controls.Add(Me.PanelSearchKey)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "PanelSearch"
        Me.Size = New System.Drawing.Size(710, 564)
        Me.PanelSearchKey.ResumeLayout(False)
        Me.PanelSearchKey.PerformLayout()
        CType(Me.PicLoading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsSearch.ResumeLayout(False)
        CType(Me.btnOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents PanelSearchKey As System.Windows.Forms.Panel
    Private WithEvents lblPage As System.Windows.Forms.Label
    Private WithEvents Panel_SearchResult As YouTubeDownloaderSuite.myFlowLayoutPanel
    Private WithEvents btnSearch As YouTubeDownloaderSuite.ctl_button
    Private WithEvents btnDownloadAllVideos As YouTubeDownloaderSuite.ctl_button
    Friend WithEvents btnOptions As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ctl_line_top As YouTubeDownloaderSuite.ctl_line
    Friend WithEvents ctl_line_bottom As YouTubeDownloaderSuite.ctl_line
    Friend WithEvents lblRecommendVideoForMe As System.Windows.Forms.Label
    Friend WithEvents btnNextPage As YouTubeDownloaderSuite.ctl_button
    Friend WithEvents btnPreviousPage As YouTubeDownloaderSuite.ctl_button
    Friend WithEvents lblCurrentPage As System.Windows.Forms.Label
    Friend WithEvents cmbRecommendVideoChannel As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSearchQuality As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSearchDuration As System.Windows.Forms.ComboBox
    Friend WithEvents txtKey As System.Windows.Forms.TextBox
    Friend WithEvents PicLoading As System.Windows.Forms.PictureBox
    Friend WithEvents cmsSearch As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuDownload As System.Windows.Forms.ToolStripMenuItem

End Class
