''' <summary>
''' The main window: the navigation on the left, one panel at a time on the right, the update
''' footer and the news box. The panels reach it through its default instance (frmMain).
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' True once the user chose to exit, so the next close is not turned into a move to the tray.
    ''' </summary>
    Private isExiting As Boolean = False

    ''' <summary>
    ''' Re-texts this window, its tray icon, navigation and menu, then each panel in turn. The About
    ''' panel is rebuilt only while it is showing, because ChangeTab initialises it whenever it is
    ''' opened.
    ''' </summary>
    Public Sub ChangeLanguageText()
        Me.Text = App.Name
        NotifyIcon1.Text = App.Name
        NavSearch.Title = Lang.btnSearch
        NavDownload.Title = Lang.btnDownload
        NavTV.Title = Lang.menuLiveTV
        NavSettings.Title = Lang.menuSettings
        menuShow.Text = Lang.menuShow
        menuExit.Text = Lang.menuExit

        PanelSearch1.ChangeLanguageText()
        PanelDownload1.ChangeLanguageText()
        PanelTV1.ChangeLanguageText()
        PanelSettings1.ChangeLanguageText()
        PanelReg1.ChangeLanguageText()
        MyUpdate1.ChangeLanguageText()
        If PanelAbout1.Visible Then PanelAbout1.Init()
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Config.DownloadMaxCount decides how many downloads run, not the per-host connection limit.
        Net.ServicePointManager.DefaultConnectionLimit = Integer.MaxValue
        ' CreateDirectory does nothing for a folder that exists and creates any missing parent
        ' folders, so this runs safely on every start.
        For Each folder As String In New String() {Config.dirCache, Config.dirTemp, Config.dirCacheSearchVideoImage, Config.dirCacheDownloadImage, Config.dirWebResource, Config.DownloadPath, Config.ConvertPath}
            IO.Directory.CreateDirectory(folder)
        Next
        ' The preview's start page shows its loading image from the web resource folder.
        Dim loadingImage As String = Config.dirWebResource & "\loading.png"
        ' The image is written only when missing, so a file already present is kept; the Using
        ' closes the file before anything else opens it.
        If Not IO.File.Exists(loadingImage) Then
            Using fs As IO.Stream = IO.File.Create(loadingImage)
                My.Resources.loading_041.Save(fs, Imaging.ImageFormat.Png)
            End Using
        End If

        Reg.Init()
        Func.AV = New ApowersoftVideo.ApowersoftVideo
        Me.Icon = App.appLogo
        NotifyIcon1.Icon = App.appLogo

        PanelSearch1.Init()
        PanelDownload1.Init()
        PanelTV1.Init()
        PanelSettings1.Init()
        PanelReg1.Init()
        MyUpdate1.Init()
        ' Re-texts this window too, and so its panels.
        Lang.ChangeLanguage(Config.Language)
        ChangeTab(CurrentTab.Search)
        FoundMedia.Start()
    End Sub

    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' ShowDialog blocks, so the update check and the news box start only after the trial
        ' reminder is closed.
        If Not Reg.Registered Then
            Using f As New frmTrialReminder
                f.ShowDialog(Me)
            End Using
        End If
        MyUpdate1.CheckForUpdates(False)
        Ctl_get_latest_news1.Init()
    End Sub

    ''' <summary>
    ''' Reg and About have no navigation button here, so choosing either of them unchecks all four.
    ''' Every panel's Visible is set from the same tab, so exactly one panel shows, and About is
    ''' initialised before it becomes visible.
    ''' </summary>
    Public Sub ChangeTab(ByVal tab As CurrentTab)
        NavSearch.Checked = (tab = CurrentTab.Search)
        NavDownload.Checked = (tab = CurrentTab.Download)
        NavTV.Checked = (tab = CurrentTab.TV)
        NavSettings.Checked = (tab = CurrentTab.Setting)

        If tab = CurrentTab.About Then PanelAbout1.Init()
        PanelSearch1.Visible = (tab = CurrentTab.Search)
        PanelDownload1.Visible = (tab = CurrentTab.Download)
        PanelTV1.Visible = (tab = CurrentTab.TV)
        PanelSettings1.Visible = (tab = CurrentTab.Setting)
        PanelReg1.Visible = (tab = CurrentTab.Reg)
        PanelAbout1.Visible = (tab = CurrentTab.About)
    End Sub

    Private Sub Nav_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NavSearch.MyClick, NavDownload.MyClick, NavTV.MyClick, NavSettings.MyClick
        ' The sender may be a label inside the tab button.
        Dim c As Control = sender
        ' Climbs from a child control up to the owning tab button, so a click anywhere on the
        ' button maps to its TabType.
        While Not TypeOf c Is ctl_tab_button
            c = c.Parent
        End While
        ChangeTab(CType(c, ctl_tab_button).TabType)
    End Sub

    Public Sub Unlock()
        App.appLocked = False
    End Sub

    Public Sub ActiveMe()
        Me.Show()
        If Me.WindowState = FormWindowState.Minimized Then Me.WindowState = FormWindowState.Normal
        Me.Activate()
        Me.BringToFront()
    End Sub

    ''' <summary>
    ''' Passes the cursor's screen position rather than e.Location, which is relative to this form.
    ''' </summary>
    Private Sub frmMain_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        PanelSearch1.Mouse_Wheel(Cursor.Position, e.Delta)
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a user close that did not come from menuExit is intercepted: a declined
        ' confirmation cancels it, and with AppCloseToTray the window is hidden to the tray
        ' instead. Any other close reason, and menuExit, fall through to the shutdown steps.
        If Not isExiting AndAlso e.CloseReason = CloseReason.UserClosing Then
            If Config.AppCloseConfirm Then
                Using f As New frmCloseAction
                    If f.ShowDialog(Me) <> DialogResult.OK Then
                        e.Cancel = True
                        Return
                    End If
                End Using
            End If
            If Config.AppCloseToTray Then
                e.Cancel = True
                NotifyIcon1.Visible = True
                Me.Hide()
                Return
            End If
        End If
        NotifyIcon1.Visible = False
        FoundMedia.Stop()
        Config.Save()
        Cache.SaveCacheSearch()
    End Sub

    Private Sub menuShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuShow.Click, NotifyIcon1.DoubleClick
        NotifyIcon1.Visible = False
        ActiveMe()
    End Sub

    Private Sub menuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuExit.Click
        ' Set before Close because Close raises FormClosing, which must see it to skip the
        ' confirmation and tray handling.
        isExiting = True
        Me.Close()
    End Sub
End Class
