<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.PanelLeft = New System.Windows.Forms.Panel
        Me.NavSearch = New YouTubeDownloaderSuite.ctl_tab_button
        Me.NavDownload = New YouTubeDownloaderSuite.ctl_tab_button
        Me.NavTV = New YouTubeDownloaderSuite.ctl_tab_button
        Me.NavSettings = New YouTubeDownloaderSuite.ctl_tab_button
        Me.Ctl_get_latest_news1 = New YouTubeDownloaderSuite.ctl_get_latest_news
        Me.MyUpdate1 = New YouTubeDownloaderSuite.myUpdate
        Me.PanelContent = New System.Windows.Forms.Panel
        Me.PanelSearch1 = New YouTubeDownloaderSuite.PanelSearch
        Me.PanelDownload1 = New YouTubeDownloaderSuite.PanelDownload
        Me.PanelTV1 = New YouTubeDownloaderSuite.PanelTV
        Me.PanelSettings1 = New YouTubeDownloaderSuite.PanelSettings
        Me.PanelReg1 = New YouTubeDownloaderSuite.PanelReg
        Me.PanelAbout1 = New YouTubeDownloaderSuite.PanelAbout
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.cmsTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuShow = New System.Windows.Forms.ToolStripMenuItem
        Me.menuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.PanelLeft.SuspendLayout()
        Me.PanelContent.SuspendLayout()
        Me.cmsTray.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelLeft
        '
        Me.PanelLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.PanelLeft.Controls.Add(Me.Ctl_get_latest_news1)
        Me.PanelLeft.Controls.Add(Me.MyUpdate1)
        Me.PanelLeft.Controls.Add(Me.NavSettings)
        Me.PanelLeft.Controls.Add(Me.NavTV)
        Me.PanelLeft.Controls.Add(Me.NavDownload)
        Me.PanelLeft.Controls.Add(Me.NavSearch)
        Me.PanelLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelLeft.Name = "PanelLeft"
        Me.PanelLeft.Size = New System.Drawing.Size(258, 564)
        Me.PanelLeft.TabIndex = 0
        '
        'NavSearch
        '
        Me.NavSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.NavSearch.Name = "NavSearch"
        Me.NavSearch.ShowCount = True
        Me.NavSearch.TabIndex = 0
        Me.NavSearch.TabType = YouTubeDownloaderSuite.CurrentTab.Search
        '
        'NavDownload
        '
        Me.NavDownload.Dock = System.Windows.Forms.DockStyle.Top
        Me.NavDownload.Name = "NavDownload"
        Me.NavDownload.ShowCount = True
        Me.NavDownload.TabIndex = 1
        Me.NavDownload.TabType = YouTubeDownloaderSuite.CurrentTab.Download
        '
        'NavTV
        '
        Me.NavTV.Dock = System.Windows.Forms.DockStyle.Top
        Me.NavTV.Name = "NavTV"
        Me.NavTV.ShowCount = False
        Me.NavTV.TabIndex = 2
        Me.NavTV.TabType = YouTubeDownloaderSuite.CurrentTab.TV
        '
        'NavSettings
        '
        Me.NavSettings.Dock = System.Windows.Forms.DockStyle.Top
        Me.NavSettings.Name = "NavSettings"
        Me.NavSettings.ShowCount = False
        Me.NavSettings.TabIndex = 3
        Me.NavSettings.TabType = YouTubeDownloaderSuite.CurrentTab.Setting
        '
        'Ctl_get_latest_news1
        '
        Me.Ctl_get_latest_news1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Ctl_get_latest_news1.Name = "Ctl_get_latest_news1"
        Me.Ctl_get_latest_news1.TabIndex = 4
        '
        'MyUpdate1
        '
        Me.MyUpdate1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MyUpdate1.Name = "MyUpdate1"
        Me.MyUpdate1.TabIndex = 5
        '
        'PanelContent
        '
        Me.PanelContent.Controls.Add(Me.PanelSearch1)
        Me.PanelContent.Controls.Add(Me.PanelDownload1)
        Me.PanelContent.Controls.Add(Me.PanelTV1)
        Me.PanelContent.Controls.Add(Me.PanelSettings1)
        Me.PanelContent.Controls.Add(Me.PanelReg1)
        Me.PanelContent.Controls.Add(Me.PanelAbout1)
        Me.PanelContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelContent.Name = "PanelContent"
        Me.PanelContent.TabIndex = 1
        '
        'PanelSearch1
        '
        Me.PanelSearch1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSearch1.Name = "PanelSearch1"
        '
        'PanelDownload1
        '
        Me.PanelDownload1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDownload1.Name = "PanelDownload1"
        Me.PanelDownload1.Visible = False
        '
        'PanelTV1
        '
        Me.PanelTV1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTV1.Name = "PanelTV1"
        Me.PanelTV1.Visible = False
        '
        'PanelSettings1
        '
        Me.PanelSettings1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSettings1.Name = "PanelSettings1"
        Me.PanelSettings1.Visible = False
        '
        'PanelReg1
        '
        Me.PanelReg1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelReg1.Name = "PanelReg1"
        Me.PanelReg1.Visible = False
        '
        'PanelAbout1
        '
        Me.PanelAbout1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAbout1.Name = "PanelAbout1"
        Me.PanelAbout1.Visible = False
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.cmsTray
        '
        'cmsTray
        '
        Me.cmsTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuShow, Me.menuExit})
        Me.cmsTray.Name = "cmsTray"
        '
        'menuShow
        '
        Me.menuShow.Name = "menuShow"
        '
        'menuExit
        '
        Me.menuExit.Name = "menuExit"
        '
        'frmMain
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(968, 564)
        Me.Controls.Add(Me.PanelContent)
        Me.Controls.Add(Me.PanelLeft)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MinimumSize = New System.Drawing.Size(984, 600)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanelLeft.ResumeLayout(False)
        Me.PanelContent.ResumeLayout(False)
        Me.cmsTray.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelLeft As System.Windows.Forms.Panel
    Friend WithEvents NavSearch As YouTubeDownloaderSuite.ctl_tab_button
    Friend WithEvents NavDownload As YouTubeDownloaderSuite.ctl_tab_button
    Friend WithEvents NavTV As YouTubeDownloaderSuite.ctl_tab_button
    Friend WithEvents NavSettings As YouTubeDownloaderSuite.ctl_tab_button
    Friend WithEvents Ctl_get_latest_news1 As YouTubeDownloaderSuite.ctl_get_latest_news
    Friend WithEvents MyUpdate1 As YouTubeDownloaderSuite.myUpdate
    Friend WithEvents PanelContent As System.Windows.Forms.Panel
    Friend WithEvents PanelSearch1 As YouTubeDownloaderSuite.PanelSearch
    Friend WithEvents PanelDownload1 As YouTubeDownloaderSuite.PanelDownload
    Friend WithEvents PanelTV1 As YouTubeDownloaderSuite.PanelTV
    Friend WithEvents PanelSettings1 As YouTubeDownloaderSuite.PanelSettings
    Friend WithEvents PanelReg1 As YouTubeDownloaderSuite.PanelReg
    Friend WithEvents PanelAbout1 As YouTubeDownloaderSuite.PanelAbout
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents cmsTray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuShow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuExit As System.Windows.Forms.ToolStripMenuItem
End Class
