' A modal dialog for picking the preferred download format on each of five video websites, with
' one link-label tab and one panel of format items per site. The constructor pairs tabs with
' panels and opens the requested site's tab, and Load connects each item's selection event and
' restores the choices and YouTube resolutions from Config. OK writes those choices back to Config
' before setting DialogResult, while Cancel only sets DialogResult. Either way, the close becomes
' a timer-driven fade-out, and a matching fade-in starts when the form is shown.
Imports ApowersoftVideo

Public Class frmVideoQualitySelect
    ''' <summary>
    ''' Parallel arrays filled in the constructor: the tab at index i belongs to the panel at index
    ''' i, and changeLinkLabel and changePanel walk them to highlight one tab and show one panel.
    ''' </summary>
    Private allTabs As LinkLabel() = Nothing, allPans As Panel() = Nothing
    ''' <summary>
    ''' Tells TimerOpacity_Tick which direction to fade; Me_Shown sets it to Loading and Me_Closing
    ''' sets it to Closing.
    ''' </summary>
    Private Opacity_Action As OpacityAction = OpacityAction.Loading
    ''' <summary>
    ''' The result of the latest close; the fade-out ends with it.
    ''' </summary>
    Private closingResult As DialogResult = DialogResult.Cancel

    Private Sub ChangeLanguageText()
        Me.Text = App.Name
        Me.MyForm1.Title = Me.Text
        Me.btnOK.Title = Lang.btnOK
        Me.btnCancel.Title = Lang.btnCancel
        Me.ckDontShowAgain.Text = Lang.commDontShowAgain
        ' The Cancel and OK buttons are aligned only after their titles have been set above.
        Lang.Layout.Align2RightWindow(Me.MyForm1, Me.btnCancel, Me.btnOK, Nothing, Nothing, Nothing)
    End Sub

    Public Sub New(ByVal website As VideoFormatWebsites)
        InitializeComponent()
        Me.SuspendLayout()
        Me.Size = New System.Drawing.Size(605, 580)
        Me.Icon = App.appLogo

        ' ReDim with an upper bound of 4 gives five slots, indices 0 through 4, one per website.
        ReDim allTabs(4)
        allTabs(0) = llYouTube
        allTabs(1) = llDailymotion
        allTabs(2) = llVimeo
        allTabs(3) = llVevo
        allTabs(4) = llYouKu

        ReDim allPans(4)
        allPans(0) = pYouTube
        allPans(1) = pDailymotion
        allPans(2) = pVimeo
        allPans(3) = pVevo
        allPans(4) = pYouKu

        ' All panels are stacked on the YouTube panel's bounds, so changing tabs only toggles
        ' visibility and every panel appears in the same place.
        For Each item As Panel In allPans
            item.Location = pYouTube.Location
            item.Size = pYouTube.Size
        Next

        For Each item As LinkLabel In allTabs
            item.Font = App.getFont(item.Font, 12, 9)
        Next

        ' The requested tab is shown before the form loads, so the first paint already has the
        ' right title, logo and panel.
        changeTab(website)

        Me.ResumeLayout()
    End Sub

    Private Sub frmVideoQualitySelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ChangeLanguageText()
        ' The checkbox holds the inverse of Config.VideoFormatConfirm, and btnOK_MyClick writes it
        ' back inverted the same way.
        Me.ckDontShowAgain.Checked = Not Config.VideoFormatConfirm
        ' For Each with a typed loop variable casts every child control, so each child of pYouTube
        ' must be this item type, or the cast fails at run time.
        For Each item As ctl_video_quality_item_youtube In pYouTube.Controls
            AddHandler item.SelectedChanged, AddressOf YouTube_FormatItemSelectedChanged

            ' Only these five formats carry a stored resolution; other formats, such as mp3_audio,
            ' keep the item's own default.
            Select Case item.VideoFormat
                Case YouTubeVideoFormat.mp4_1080P
                    item.VideoResolution = Config.YouTubeHDResolution
                Case YouTubeVideoFormat.webm_1080P
                    item.VideoResolution = Config.YouTubeWEBMResolution
                Case YouTubeVideoFormat.flv_480P
                    item.VideoResolution = Config.YouTubeFLVResolution
                Case YouTubeVideoFormat.mp4_240P
                    item.VideoResolution = Config.YouTube3GPResolution
                Case YouTubeVideoFormat.mp4_720P_3D
                    item.VideoResolution = Config.YouTube3DResolution
            End Select

            ' The item whose format matches the saved one starts selected; if none matches, the
            ' panel opens with nothing selected.
            If item.VideoFormat = Config.YouTubeVideoFormat Then
                item.Selected = True
            End If
        Next
        For Each item As ctl_video_quality_item_dailymotion In pDailymotion.Controls
            AddHandler item.SelectedChanged, AddressOf Dailymotion_FormatItemSelectedChanged

            If item.VideoFormat = Config.DailymotionVideoFormat Then
                item.Selected = True
            End If
        Next
        For Each item As ctl_video_quality_item_vimeo In pVimeo.Controls
            AddHandler item.SelectedChanged, AddressOf Vimeo_FormatItemSelectedChanged

            If item.VideoFormat = Config.VimeoVideoFormat Then
                item.Selected = True
            End If
        Next

        ' The Vevo and YouKu panels reuse the Vimeo item type, so their children must be
        ' ctl_video_quality_item_vimeo controls.
        For Each item As ctl_video_quality_item_vimeo In pVevo.Controls
            AddHandler item.SelectedChanged, AddressOf Veveo_FormatItemSelectedChanged

            If item.VideoFormat = Config.VevoVideoFormat Then
                item.Selected = True
            End If
        Next

        For Each item As ctl_video_quality_item_vimeo In pYouKu.Controls
            AddHandler item.SelectedChanged, AddressOf YouKu_FormatItemSelectedChanged

            If item.VideoFormat = Config.YoukuVideoFormat Then
                item.Selected = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Keeps at most one YouTube item selected: when the sender reports that it became selected,
    ''' every other item in the panel is cleared. A deselection is ignored, so the panel can end
    ''' with nothing selected.
    ''' </summary>
    Private Sub YouTube_FormatItemSelectedChanged(ByVal sender As ctl_video_quality_item_youtube, ByVal e As System.EventArgs)
        If (sender.Selected) Then
            For Each item As ctl_video_quality_item_youtube In pYouTube.Controls
                If Not item Is sender Then
                    item.Selected = False
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same one-selection rule as the YouTube handler, applied to the Dailymotion panel.
    ''' </summary>
    Private Sub Dailymotion_FormatItemSelectedChanged(ByVal sender As ctl_video_quality_item_dailymotion, ByVal e As System.EventArgs)
        If (sender.Selected) Then
            For Each item As ctl_video_quality_item_dailymotion In pDailymotion.Controls
                If Not item Is sender Then
                    item.Selected = False
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same one-selection rule, applied to the Vimeo panel.
    ''' </summary>
    Private Sub Vimeo_FormatItemSelectedChanged(ByVal sender As ctl_video_quality_item_vimeo, ByVal e As System.EventArgs)
        If (sender.Selected) Then
            For Each item As ctl_video_quality_item_vimeo In pVimeo.Controls
                If Not item Is sender Then
                    item.Selected = False
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same one-selection rule, applied to the Vevo panel.
    ''' </summary>
    Private Sub Veveo_FormatItemSelectedChanged(ByVal sender As ctl_video_quality_item_vimeo, ByVal e As System.EventArgs)
        If (sender.Selected) Then
            For Each item As ctl_video_quality_item_vimeo In pVevo.Controls
                If Not item Is sender Then
                    item.Selected = False
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Same one-selection rule, applied to the YouKu panel.
    ''' </summary>
    Private Sub YouKu_FormatItemSelectedChanged(ByVal sender As ctl_video_quality_item_vimeo, ByVal e As System.EventArgs)
        If (sender.Selected) Then
            For Each item As ctl_video_quality_item_vimeo In pYouKu.Controls
                If Not item Is sender Then
                    item.Selected = False
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Setting DialogResult on a modal form asks it to close, which goes through Me_Closing and its
    ''' fade-out.
    ''' </summary>
    Private Sub btnCancel_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.MyClick, btnCancelCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnOK_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MyClick, btnOKOK.Click
        ' Resolutions are saved for every YouTube item, selected or not, but the format comes only
        ' from a selected item. If no item is selected, Config keeps its old format; if several
        ' are, the last one in Controls order wins.
        For Each item As ctl_video_quality_item_youtube In pYouTube.Controls
            Select Case item.VideoFormat
                Case YouTubeVideoFormat.mp4_1080P
                    Config.YouTubeHDResolution = item.VideoResolution
                Case YouTubeVideoFormat.webm_1080P
                    Config.YouTubeWEBMResolution = item.VideoResolution
                Case YouTubeVideoFormat.flv_480P
                    Config.YouTubeFLVResolution = item.VideoResolution
                Case YouTubeVideoFormat.mp4_240P
                    Config.YouTube3GPResolution = item.VideoResolution
                Case YouTubeVideoFormat.mp4_720P_3D
                    Config.YouTube3DResolution = item.VideoResolution
                ' Audio has no resolution to store, so this case deliberately does nothing.
                Case YouTubeVideoFormat.mp3_audio

            End Select

            If item.Selected Then
                Config.YouTubeVideoFormat = item.VideoFormat
            End If
        Next
        For Each item As ctl_video_quality_item_dailymotion In pDailymotion.Controls
            If item.Selected Then
                Config.DailymotionVideoFormat = item.VideoFormat
            End If
        Next
        For Each item As ctl_video_quality_item_vimeo In pVimeo.Controls
            If item.Selected Then
                Config.VimeoVideoFormat = item.VideoFormat
            End If
        Next
        For Each item As ctl_video_quality_item_vimeo In pVevo.Controls
            If item.Selected Then
                Config.VevoVideoFormat = item.VideoFormat
            End If
        Next

        For Each item As ctl_video_quality_item_vimeo In pYouKu.Controls
            If item.Selected Then
                Config.YoukuVideoFormat = item.VideoFormat
            End If
        Next

        ' Ticking "don't show again" stores False, so the dialog is not asked for next time.
        Config.VideoFormatConfirm = Not ckDontShowAgain.Checked

        ' This assignment starts the close, and with it the fade-out in Me_Closing and
        ' TimerOpacity_Tick.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub Me_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Opacity_Action = OpacityAction.Loading
        Me.TimerOpacity.Enabled = True
    End Sub

    ''' <summary>
    ''' Closing is cancelled while Opacity is above OpacityStep and the fade-out timer is started
    ''' instead. The tick sets the close's result again once Opacity has fallen to
    ''' OpacityStep or below, and that close is let through with it, the timer stopped.
    ''' </summary>
    Private Sub Me_Closing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is cancelled here, and for a modal form a cancelled close resets DialogResult.
        ' The result is therefore saved first, so the tick can reassign it and trigger the final
        ' close.
        Opacity_Action = OpacityAction.Closing
        Me.TimerOpacity.Enabled = True
        closingResult = Me.DialogResult

        If Me.Opacity > OpacityStep Then
            e.Cancel = True
        Else
            e.Cancel = False
            Me.TimerOpacity.Enabled = False
        End If
    End Sub

    Private Sub TimerOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerOpacity.Tick
        Select Case Opacity_Action
            Case OpacityAction.Loading
                Dim newOpacity As Double = Me.Opacity + OpacityStep
                ' A step that would reach OpacityMax is not applied; the timer stops and Opacity
                ' stays at its last value below the maximum.
                If newOpacity >= OpacityMax Then TimerOpacity.Enabled = False Else Me.Opacity = newOpacity
            Case OpacityAction.Closing
                Me.Opacity = Me.Opacity - OpacityStep
                ' The form closes only at or below OpacityStep, the same bound Me_Closing uses
                ' to let the close through, so the fade-out cannot loop forever.
                If Me.Opacity <= OpacityStep Then
                    TimerOpacity.Enabled = False
                    ' Assigning DialogResult again raises FormClosing again, and Me_Closing now
                    ' finds Opacity at or below OpacityStep and lets the close through.
                    Me.DialogResult = closingResult
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Marks the current tab green and greys out all others; a tab not in allTabs leaves every tab
    ''' grey.
    ''' </summary>
    Private Sub changeLinkLabel(ByVal currentLinkLabel As LinkLabel)
        For Each link As LinkLabel In allTabs
            If Not link Is currentLinkLabel Then
                link.BackColor = Color.FromArgb(155, 155, 155)
            Else
                link.BackColor = Color.Green
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows only the given panel; passing a panel not in allPans hides them all.
    ''' </summary>
    Private Sub changePanel(ByVal currentPanel As Panel)
        For Each pan As Panel In allPans
            If Not pan Is currentPanel Then
                pan.Visible = False
            Else
                pan.Visible = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Switches the title, logo, tab highlight and visible panel to one website. The other sites'
    ''' titles are made by replacing the literal "YouTube" in the localized title, so a translation
    ''' without that word keeps the YouTube text, and a value outside these five cases changes
    ''' nothing.
    ''' </summary>
    Public Sub changeTab(ByVal web As VideoFormatWebsites)
        Dim passColor As Color = Color.FromArgb(155, 155, 155)
        Dim activeColor As Color = Color.Green

        Select Case web
            Case VideoFormatWebsites.YouTube
                lblTitle.Text = Lang.downloadFormat_Title
                picLogo.Image = My.Resources.youtube_logo
                changeLinkLabel(llYouTube)
                changePanel(pYouTube)
            Case VideoFormatWebsites.Dailymotion
                lblTitle.Text = Lang.downloadFormat_Title.Replace("YouTube", "Dailymotion")
                picLogo.Image = My.Resources.dailymotion_logo
                changeLinkLabel(llDailymotion)
                changePanel(pDailymotion)
            Case VideoFormatWebsites.Vimeo
                lblTitle.Text = Lang.downloadFormat_Title.Replace("YouTube", "Vimeo")
                picLogo.Image = My.Resources.vimeo_logo
                changeLinkLabel(llVimeo)
                changePanel(pVimeo)
            Case VideoFormatWebsites.VEVO
                lblTitle.Text = Lang.downloadFormat_Title.Replace("YouTube", "VEVO")
                picLogo.Image = My.Resources.vevo_logo
                changeLinkLabel(llVevo)
                changePanel(pVevo)
            Case VideoFormatWebsites.YouKu
                lblTitle.Text = Lang.downloadFormat_Title.Replace("YouTube", "YouKu")
                picLogo.Image = My.Resources.youku_logo
                changeLinkLabel(llYouKu)
                changePanel(pYouKu)
        End Select
    End Sub

    ''' <summary>
    ''' One handler serves all five tabs; the sender is compared by reference, so exactly one
    ''' changeTab call runs for each click.
    ''' </summary>
    Private Sub tab_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llYouTube.LinkClicked, llDailymotion.LinkClicked, llVimeo.LinkClicked, llVevo.LinkClicked, llYouKu.LinkClicked
        If sender Is llYouTube Then changeTab(VideoFormatWebsites.YouTube)
        If sender Is llDailymotion Then changeTab(VideoFormatWebsites.Dailymotion)
        If sender Is llVimeo Then changeTab(VideoFormatWebsites.Vimeo)
        If sender Is llVevo Then changeTab(VideoFormatWebsites.VEVO)
        If sender Is llYouKu Then changeTab(VideoFormatWebsites.YouKu)
    End Sub
End Class
