<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelDownload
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
        Me.PanelNav = New System.Windows.Forms.Panel
        Me.NavCompleted = New YouTubeDownloaderSuite.ctl_download_nav
        Me.NavDownloading = New YouTubeDownloaderSuite.ctl_download_nav
        Me.NavAll = New YouTubeDownloaderSuite.ctl_download_nav
        Me.PanelTop = New System.Windows.Forms.Panel
        Me.txtLink = New System.Windows.Forms.TextBox
        Me.MySource1 = New YouTubeDownloaderSuite.mySource
        Me.btnAdd = New YouTubeDownloaderSuite.ctl_button
        Me.PanelItems = New YouTubeDownloaderSuite.myFlowLayoutPanel
        Me.PanelNav.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelNav
        '
        Me.PanelNav.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelNav.Controls.Add(Me.NavCompleted)
        Me.PanelNav.Controls.Add(Me.NavDownloading)
        Me.PanelNav.Controls.Add(Me.NavAll)
        Me.PanelNav.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelNav.Name = "PanelNav"
        Me.PanelNav.Size = New System.Drawing.Size(710, 26)
        Me.PanelNav.TabIndex = 0
        '
        'NavAll
        '
        Me.NavAll.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavAll.Name = "NavAll"
        Me.NavAll.Size = New System.Drawing.Size(220, 26)
        Me.NavAll.TabIndex = 0
        Me.NavAll.TabType = YouTubeDownloaderSuite.CurrentDownloadTab.All
        '
        'NavDownloading
        '
        Me.NavDownloading.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavDownloading.Name = "NavDownloading"
        Me.NavDownloading.Size = New System.Drawing.Size(220, 26)
        Me.NavDownloading.TabIndex = 1
        Me.NavDownloading.TabType = YouTubeDownloaderSuite.CurrentDownloadTab.Downloading
        '
        'NavCompleted
        '
        Me.NavCompleted.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavCompleted.Name = "NavCompleted"
        Me.NavCompleted.Size = New System.Drawing.Size(220, 26)
        Me.NavCompleted.TabIndex = 2
        Me.NavCompleted.TabType = YouTubeDownloaderSuite.CurrentDownloadTab.Completed
        '
        'PanelTop
        '
        Me.PanelTop.Controls.Add(Me.btnAdd)
        Me.PanelTop.Controls.Add(Me.MySource1)
        Me.PanelTop.Controls.Add(Me.txtLink)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(710, 38)
        Me.PanelTop.TabIndex = 1
        '
        'txtLink
        '
        Me.txtLink.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLink.Location = New System.Drawing.Point(6, 9)
        Me.txtLink.Name = "txtLink"
        Me.txtLink.Size = New System.Drawing.Size(430, 21)
        Me.txtLink.TabIndex = 0
        '
        'MySource1
        '
        Me.MySource1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MySource1.Location = New System.Drawing.Point(442, 9)
        Me.MySource1.Name = "MySource1"
        Me.MySource1.Size = New System.Drawing.Size(140, 21)
        Me.MySource1.TabIndex = 1
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnAdd.ForeColor = System.Drawing.Color.White
        Me.btnAdd.IsAutoSize = False
        Me.btnAdd.isEnabled = True
        Me.btnAdd.Location = New System.Drawing.Point(588, 7)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(116, 25)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelItems
        '
        Me.PanelItems.AutoScroll = True
        Me.PanelItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelItems.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.PanelItems.ItemsType = YouTubeDownloaderSuite.CurrentTab.Download
        Me.PanelItems.Name = "PanelItems"
        Me.PanelItems.TabIndex = 2
        Me.PanelItems.WrapContents = False
        '
        'PanelDownload
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Controls.Add(Me.PanelItems)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.PanelNav)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Name = "PanelDownload"
        Me.Size = New System.Drawing.Size(710, 564)
        Me.PanelNav.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelNav As System.Windows.Forms.Panel
    Friend WithEvents NavAll As YouTubeDownloaderSuite.ctl_download_nav
    Friend WithEvents NavDownloading As YouTubeDownloaderSuite.ctl_download_nav
    Friend WithEvents NavCompleted As YouTubeDownloaderSuite.ctl_download_nav
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents txtLink As System.Windows.Forms.TextBox
    Friend WithEvents MySource1 As YouTubeDownloaderSuite.mySource
    Friend WithEvents btnAdd As YouTubeDownloaderSuite.ctl_button
    Friend WithEvents PanelItems As YouTubeDownloaderSuite.myFlowLayoutPanel
End Class
