' Runs the video search panel: a keyword box, a list of recommended channels and a paged list of
' results whose items can be sent to the download panel. Keyword searches and channel feeds run on
' worker threads. These fill the shared SearchResult field and then use the DoSomething delegate
' to run Do_Something on the UI thread, which rebuilds the result controls and paging buttons.
' SearchStatus_Start and SearchStatus_Exit bracket each fetch, and IsSearching blocks a new
' keyword search or page change until the current one ends. The isInit flag keeps combo box
' handlers quiet while lists are rebuilt, and Init creates the loading window that each fetch
' shows.
Imports System.ComponentModel
Imports System.Threading
Imports System.Collections

Imports ApowersoftVideo.SearchInfo
Imports ApowersoftVideo


Public Class PanelSearch

#Region "Initialization"

    ''' <summary>
    ''' Signature used with Invoke and BeginInvoke so that worker threads can have Do_Something run
    ''' on the UI thread that owns the controls.
    ''' </summary>
    Private Delegate Sub delegateDoSomething(ByVal ActionType As String, ByVal Args As Object)
    Dim DoSomething As New delegateDoSomething(AddressOf Do_Something)

    ''' <summary>
    ''' Set while combo boxes are filled or their selection is restored, so their
    ''' SelectedIndexChanged handlers neither write Config nor start a channel fetch.
    ''' </summary>
    Dim isInit As Boolean = False

    ''' <summary>
    ''' Written by the worker threads and read by Do_Something on the UI thread; the panel is
    ''' rebuilt from this field, not from the argument posted with the action.
    ''' </summary>
    Dim SearchResult As SearchInfo = Nothing ' contains search result information.
    ''' <summary>
    ''' Total reported by the last fetch. Do_Something compares it with the number of items shown to
    ''' decide whether paging applies, and each new keyword search resets it to 0.
    ''' </summary>
    Private TotalResultCount As Int32 = 0
    Dim HasSearched As Boolean = False

    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Applies the current language to the captions and then re-lays out the header. The search
    ''' button sits 5 pixels left of the options button, and the key panel stretches to 5 pixels
    ''' short of the search button. The channel, quality and duration lists are rebuilt and
    ''' reselected from Config, so a Config index outside a list's range makes setting SelectedIndex
    ''' throw.
    ''' </summary>
    Sub ChangeLanguageText()
        btnSearch.Title = Lang.btnSearch
        btnDownloadAllVideos.Title = Lang.btnDownloadAll
        lblRecommendVideoForMe.Text = Lang.commRecommendedForYou & Func.MaoHao

        btnNextPage.Title = Lang.commNext & ">>"
        btnPreviousPage.Title = "<<" & Lang.commPrevious

        ToolTip1.SetToolTip(btnOptions, Lang.searchAdvanced)

        Lang.Layout.LineUp(lblRecommendVideoForMe, cmbRecommendVideoChannel, Nothing, Nothing, Nothing, Nothing, Nothing)

        Lang.Layout.Align2Right(ctl_line_bottom, btnDownloadAllVideos, btnNextPage, lblCurrentPage, btnPreviousPage, Nothing)

        btnSearch.Left = btnOptions.Left - btnSearch.Width - 5
        PanelSearchKey.Width = btnSearch.Left - PanelSearchKey.Left - 5

        'init Channel

        InitRecommendVideoChannelComboBox()

        With cmbSearchQuality
            .Items.Clear()
            Dim qty() As String = {"Any quality", "High quality"}
            ' The item order is the stored value: index 0 is any quality and 1 is high quality,
            ' because the change handler saves SelectedIndex straight into Config.
            .Items.Add(Lang.searchQualityAny)
            .Items.Add(Lang.searchQualityHigh)

            .SelectedIndex = Config.SearchQuality
        End With

        With cmbSearchDuration
            .Items.Clear()

            Dim dur() As String = {"Any duration", "Short (0–4 min)", "Medium (4–20 min)", "Long (20+ min)"}
            ' Indexes 0 to 3 run from any duration to long and are saved as Config.SearchDuration
            ' in the same way.
            .Items.Add(Lang.searchDurationAny)
            .Items.Add(Lang.searchDurationShort)
            .Items.Add(Lang.searchDurationMedium)
            .Items.Add(Lang.searchDurationLong)

            .SelectedIndex = Config.SearchDuration
        End With

        menuDownload.Text = Lang.btnDownload
    End Sub

    ''' <summary>
    ''' Runs on the UI thread for each action the worker threads post; an unknown action name does
    ''' nothing. Args is not read, and the result cases work from the SearchResult field.
    ''' </summary>
    Private Sub Do_Something(ByVal ActionType As String, ByVal Args As Object)
        Select Case ActionType.ToString

            Case "show_advanced_search_options_button"
                btnOptions.Visible = True

            Case "show_error_message"
                frmMain.ActiveMe()
                MsgBox.Show(Lang.searchNoResult, MsgboxType.Critical, False, False)

            ' Centred on the result panel's width plus a fixed 250-pixel shift, and vertically
            ' centred on the main window. Any failure, such as the window not yet created by Init,
            ' is only logged.
            Case "show_loading_window"
                Try
                    Shadow.CancelWindowShadow(loading_window.Handle)
                    With loading_window
                        .Left = frmMain.Left + (Panel_SearchResult.Width - .Width) / 2 + 250
                        .Top = frmMain.Top + (frmMain.Height - .Height) / 2
                        .Show()
                    End With
                Catch ex As Exception
                    log(ex.ToString, True)
                End Try
            Case "close_loading_window"
                Try
                    Shadow.SetWindowShadow(frmMain.Handle)
                    loading_window.Hide()
                Catch ex As Exception
                    log(ex.ToString, True)
                End Try
            Case "add_search_videos_into_panel"
                If Not (SearchResult Is Nothing) Then
                    Try
                        With Panel_SearchResult
                            .SuspendLayout()
                            ' Disposing a child removes it from the panel's collection, so the
                            ' loop walks backward to keep the remaining indexes valid.
                            For i = .Controls.Count - 1 To 0 Step -1
                                .Controls(i).Dispose()
                            Next

                            GC.Collect()

                            .Controls.Clear()

                            Dim res As ApowersoftVideo.SearchInfo.VideoEntry()
                            res = SearchResult.Entrys
                            ' Entries that are Nothing or have an empty link are skipped, so the
                            ' panel can hold fewer items than Entrys. An entry that already has an
                            ' Image uses it; otherwise the item gets its ImageURL for the later
                            ' image pass.
                            For m = 0 To res.Length - 1
                                Dim entry As ApowersoftVideo.SearchInfo.VideoEntry
                                entry = res(m)
                                If Not (entry Is Nothing) Then
                                    With entry
                                        If Not (.Link = "") Then
                                            Dim item As ctl_search_item = Nothing
                                            If Not (entry.Image Is Nothing) Then
                                                item = New ctl_search_item(.Link, .Title, .Image, .Pubdate)
                                            Else
                                                item = New ctl_search_item(.Link, .Title, .ImageURL, .Pubdate)
                                            End If
                                            With item
                                                .Duration = entry.Duration
                                                .VideoEntry = entry

                                                ' Both handlers keep hover and selection exclusive
                                                ' across the panel's items.
                                                AddHandler .MyMouseEnter, AddressOf SearchItemMouseEntered
                                                AddHandler .SelectedChanged, AddressOf SearchItemSelectedChanged
                                            End With
                                            Panel_SearchResult.Controls.Add(item)
                                        End If
                                    End With
                                End If
                            Next

                            ' The navigation tab shows the reported total, which is 0 for cached
                            ' results and the entry count for channel feeds.
                            frmMain.NavSearch.Count = SearchResult.TotalResults

                            ' Paging buttons are only live when the total exceeds the items shown.
                            ' Next is disabled once the pages up to this one hold every result.
                            ' For example, 20 per page, page 2 and 50 results gives 40 < 50, so
                            ' Next is on for page 3. Cached and RSS results set TotalResults to 0
                            ' or to the entry count, so both buttons end up disabled.
                            If TotalResultCount > .Controls.Count Then
                                If SearchResult.ItemsPerPage * SearchResult.CurrentPage >= SearchResult.TotalResults Then
                                    btnNextPage.isEnabled = False
                                Else
                                    btnNextPage.isEnabled = True
                                End If
                                If SearchResult.CurrentPage = 1 Then
                                    btnPreviousPage.isEnabled = False
                                Else
                                    btnPreviousPage.isEnabled = True
                                End If
                            Else
                                btnPreviousPage.isEnabled = False
                                btnNextPage.isEnabled = False
                            End If

                            ' The page label and the buttons' enabled states change here, so the
                            ' footer is realigned to the right afterwards.
                            lblCurrentPage.Text = CurrentSearchPage
                            Lang.Layout.Align2Right(ctl_line_bottom, btnDownloadAllVideos, btnNextPage, lblCurrentPage, btnPreviousPage, Nothing)

                            .ResumeLayout()

                            btnDownloadAllVideos.isEnabled = True

                            ' Images from URLs are fetched on threads of their own after the panel
                            ' is filled. Items built from an already-loaded Image skip nothing here;
                            ' Load is called for every item, here on the UI thread that owns them.
                            load_image_thread.results = Panel_SearchResult.Controls
                            load_image_thread.Load()
                        End With
                    Catch ex As Exception
                        log(ex.ToString, True)
                    End Try
                Else
                    ' With no result the user is told, and the busy state is ended here as well.
                    frmMain.ActiveMe()
                    MsgBox.Show(Lang.searchNoResult, MsgboxType.Critical, False, False)
                    SearchStatus_Exit()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Unregistered users get a message and stay on the current page. The page number is advanced
    ''' on the UI thread before the worker starts, so _StartSearch reads the new page.
    ''' </summary>
    Private Sub btnNextPage_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNextPage.MyClick
        If Not IsSearching Then

            If Not Reg.Registered Then
                MsgBox.Show(Lang.searchOnlyRegisteredGetMore, MsgboxType.Critical, False, True)
            Else
                CurrentSearchPage = CurrentSearchPage + 1
                SearchStatus_Start()
                Dim t As New Thread(AddressOf _StartSearch)
                t.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike Next, going back makes no registration check.
    ''' </summary>
    Private Sub btnPreviousPage_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreviousPage.MyClick
        If Not IsSearching Then
            CurrentSearchPage = CurrentSearchPage - 1
            SearchStatus_Start()
            Dim t As New Thread(AddressOf _StartSearch)
            t.Start()
        End If
    End Sub

    ''' <summary>
    ''' Linear scan over the list's entries. It returns True at the first key equal to the given
    ''' string, and False for an empty list or no match.
    ''' </summary>
    Private Function IsExistKeyInSortedList(ByVal list As SortedList, ByVal key As String) As Boolean
        Dim result As Boolean = False
        For Each vals As DictionaryEntry In list
            Dim k As String = vals.Key
            Dim v As String = vals.Value

            If k = key Then
                Return True
            End If
        Next
        Return False
    End Function


    ''' <summary>
    ''' Rebuilds the channel list from VideoChannels.Channels, translating the known English titles
    ''' and keeping the English title in Tag. Channels from redtube are left out when
    ''' Config.DownloadDisableAdultWebsites is set. The previous index is kept only if the list had
    ''' items, and an empty rebuild sets the selection to -1.
    ''' </summary>
    Public Sub InitRecommendVideoChannelComboBox()
        isInit = True
        With cmbRecommendVideoChannel
            Dim last_index As Int32 = 0
            If .Items.Count > 0 Then
                last_index = .SelectedIndex
            End If
            .Items.Clear()

            For Each ch As VideoChannels.clsChannels In VideoChannels.Channels
                Dim title As String = ch.title
                Select Case ch.title
                    Case "Top Favorites"
                        title = Lang.channelTopFavorites
                    Case "Top Rated"
                        title = Lang.channelTopRated
                    Case "Most Viewed"
                        title = Lang.channelMostViewed
                    Case "Most Discussed"
                        title = Lang.channelMostDiscussed
                    Case "Most Recent"
                        title = Lang.channelMostRecent
                    Case "Recently Featured"
                        title = Lang.channelRecentlyFeatured
                    Case "Most Viewed Videos (*adult)"
                        title = Lang.channelMostViewedVideos
                    Case "Group Video (*adult)"
                        title = Lang.channelGroupVideo
                    Case "Teen Video (*adult)"
                        title = Lang.channelTeenVideo
                End Select

                Dim channel As ctl_video_channel = Nothing
                If Config.DownloadDisableAdultWebsites Then
                    If Not (ch.from = VideoChannels.website.redtube) Then
                        channel = New ctl_video_channel(title, ch.url)
                        channel.Tag = ch.title
                        channel.From = ch.from
                    End If
                Else
                    channel = New ctl_video_channel(title, ch.url)
                    channel.Tag = ch.title
                    channel.From = ch.from
                End If

                If Not (channel Is Nothing) Then
                    .Items.Add(channel)
                End If
            Next

            ' Still inside isInit, so restoring the selection does not trigger GetVideoFromRss. An
            ' adult channel hidden by the rebuild gives way to the last channel left.
            .SelectedIndex = Math.Min(last_index, .Items.Count - 1)
        End With
        isInit = False
    End Sub

    'initializing -control
    Public Sub Init()
        ' Sets up the panel: loads the channels, points the cache at the result panel and shows
        ' any cached result. Cached entries get a TotalResults and CurrentPage of 0, so
        ' TotalResultCount, still 0, is not above the item count and both paging buttons stay off.
        Try
            isInit = True

            ' init channel and other selections
            VideoChannels.initChannels()
            Cache.PanelSearchResult = Panel_SearchResult

            ' try to load last result
            Dim res As ApowersoftVideo.SearchInfo.VideoEntry() = Cache.LoadCacheSearch()
            If Not (res Is Nothing) Then
                SearchResult = New ApowersoftVideo.SearchInfo()
                With SearchResult
                    .Entrys = res
                    .TotalResults = 0
                    .CurrentPage = 0
                End With
                ' Called on the UI thread here, so Invoke runs Do_Something at once.
                Invoke(DoSomething, "add_search_videos_into_panel", SearchResult)
            End If

            ' The loading window is created only when none exists, and it is owned by the main
            ' window.
            If loading_window Is Nothing Then
                If (loading_window Is Nothing) Then
                    loading_window = New frmLoading(False)
                End If
                With loading_window
                    .Owner = frmMain
                    .Opacity = 1
                End With
            End If

            ' Puts the search controls into their idle layout and clears IsSearching.
            SearchStatus_Exit()

            'resize PicLoading
            PicLoading.Left = txtKey.Left + txtKey.Width - PicLoading.Width - 3

            isInit = False
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' The options button swaps among three images for the pressed, hovered and normal states; both
    ''' release and leave return to the normal image.
    ''' </summary>
    Private Sub btnOptions_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnOptions.MouseDown
        btnOptions.Image = My.Resources.option3
    End Sub

    Private Sub btnOptions_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOptions.MouseEnter
        btnOptions.Image = My.Resources.option1
    End Sub

    Private Sub btnOptions_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOptions.MouseLeave
        btnOptions.Image = My.Resources.option2
    End Sub

    Private Sub btnOptions_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnOptions.MouseUp
        btnOptions.Image = My.Resources.option2
    End Sub

    ''' <summary>
    ''' Enter in the key box searches the trimmed text, the same as the search button; blank text is
    ''' ignored.
    ''' </summary>
    Private Sub txtKey_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKey.KeyDown
        If e.KeyCode = Keys.Enter Then
            SearchKey = txtKey.Text.Trim
            If SearchKey <> "" Then StartSearch()
        End If
    End Sub
    Private Sub btnSearchClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.MyClick
        SearchKey = txtKey.Text.Trim
        If SearchKey <> "" Then StartSearch()
    End Sub

#End Region

#Region "Search"
    ''' <summary>
    ''' Set from the trimmed key box before StartSearch and read by the worker thread.
    ''' </summary>
    Public Property SearchKey As String = ""
    ''' <summary>
    ''' Checked by StartSearch and the paging buttons; it is true from SearchStatus_Start until
    ''' SearchStatus_Exit.
    ''' </summary>
    Public Property IsSearching As Boolean = False
    ''' <summary>
    ''' Page number, starting at 1, that is passed to the search. A new keyword search or a channel
    ''' feed resets it to 1.
    ''' </summary>
    Public Property CurrentSearchPage As Int32 = 1

    ''' <summary>
    ''' Created by Init and shown or hidden through Do_Something.
    ''' </summary>
    Dim loading_window As frmLoading = Nothing

    ''' <summary>
    ''' Enters the busy state: the spinner moves into the right end of the key panel, and the
    ''' duration and quality lists shift left by its width to make room. Paging and Download All are
    ''' disabled here. SearchStatus_Exit does not re-enable the paging buttons, which Do_Something
    ''' sets from the result.
    ''' </summary>
    Private Sub SearchStatus_Start()
        IsSearching = True
        PicLoading.Left = PanelSearchKey.Width - PicLoading.Width - 3
        PicLoading.Top = 3

        btnSearch.isEnabled = False
        cmbSearchDuration.Left = PanelSearchKey.Width - PicLoading.Width - cmbSearchDuration.Width
        cmbSearchQuality.Left = cmbSearchDuration.Left - cmbSearchQuality.Width
        btnOptions.Enabled = False

        cmbRecommendVideoChannel.Enabled = False

        btnDownloadAllVideos.isEnabled = False
        btnNextPage.isEnabled = False
        btnPreviousPage.isEnabled = False
    End Sub
    ''' <summary>
    ''' Leaves the busy state: the spinner is parked above the panel at -100 and both lists move
    ''' back flush right. Download All is re-enabled even when nothing was found.
    ''' </summary>
    Private Sub SearchStatus_Exit()
        IsSearching = False
        PicLoading.Top = -100


        btnSearch.isEnabled = True
        cmbSearchDuration.Left = PanelSearchKey.Width - cmbSearchDuration.Width
        cmbSearchQuality.Left = cmbSearchDuration.Left - cmbSearchQuality.Width
        btnOptions.Enabled = True

        cmbRecommendVideoChannel.Enabled = True

        btnDownloadAllVideos.isEnabled = True
    End Sub

    ''' <summary>
    ''' Uses BeginInvoke, so the caller does not wait for the window; the request is queued on the
    ''' UI thread.
    ''' </summary>
    Private Sub ShowLoadingWindow()
        BeginInvoke(DoSomething, "show_loading_window", Nothing)
    End Sub
    Private Sub _ShowLoadingWindow()
        BeginInvoke(DoSomething, "show_loading_window", Nothing)
    End Sub
    ''' <summary>
    ''' Queued with BeginInvoke like the show request, so a show posted earlier from the same thread
    ''' is handled first.
    ''' </summary>
    Private Sub CloseLoadingWindow()
        BeginInvoke(DoSomething, "close_loading_window", Nothing)
    End Sub

    ''' <summary>
    ''' Does nothing while a search is running or the key is blank.
    ''' </summary>
    Public Sub StartSearch()
        Try
            If Not IsSearching Then
                If SearchKey <> "" Then
                    'Is Url
                    If SearchKey.ToLower.StartsWith("http://") Or SearchKey.ToLower().StartsWith("https://") Then
                        If Not (Func.AV.CheckVideoType(SearchKey) = 0) Then
                            With frmMain
                                .ChangeTab(CurrentTab.Download)
                                With .PanelDownload1
                                    If .IsNewLink(SearchKey) Then
                                        .AddToDownload(DownloadType.URL, SearchKey, "", Nothing, "", "", "", "")
                                    End If
                                End With
                            End With
                            SearchStatus_Exit()
                            Return
                        End If
                    End If

                    ' Any other text, including an unrecognised link, starts a keyword search from
                    ' page 1 with the previous totals cleared.
                    CurrentSearchPage = 1
                    TotalResultCount = 0
                    SearchResult = Nothing
                    SearchStatus_Start()
                    ' The fetch runs on its own thread so the UI stays responsive, and
                    ' _StartSearch ends the busy state itself.
                    Dim t As New Thread(AddressOf _StartSearch)
                    t.Start()
                End If
            End If
        Catch ex As Exception
            SearchStatus_Exit()
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on its own thread, started by StartSearch and the paging buttons. It uses the SearchKey
    ''' and CurrentSearchPage set before it started; its starters set the busy state on the UI thread.
    ''' </summary>
    Private Sub _StartSearch()
        Try
            ShowLoadingWindow()

            Dim vs As VideoSearch = New VideoSearch
            Dim searchLang As String = Config.getSearchLang()

            ' The blocking network call happens here, off the UI thread. The search options come
            ' from Config at the moment of the call, not from the combo boxes.
            SearchResult = vs.GetSearchResult(SearchInfo.SearchFrom.File, SearchKey, CurrentSearchPage, Config.SearchQuality, Config.SearchDuration, Config.SearchLastUpdate, searchLang, "")
            If Not (SearchResult Is Nothing) Then
                Cache.Searched = True
                TotalResultCount = SearchResult.TotalResults

                ' Invoke waits until Do_Something has rebuilt the panel, so the loading window is
                ' closed and the busy state ended only afterwards.
                Invoke(DoSomething, "add_search_videos_into_panel", SearchResult)
            Else
                Invoke(DoSomething, "show_error_message", Nothing)
            End If
            CloseLoadingWindow()
            ' SearchStatus_Exit touches controls, so it is marshalled to the UI thread. It leaves
            ' the paging buttons as Do_Something set them.
            Invoke(New MethodInvoker(AddressOf SearchStatus_Exit))
        Catch ex As Exception
            ' On failure the busy state is cleared before the error message is shown.
            CloseLoadingWindow()
            Invoke(New MethodInvoker(AddressOf SearchStatus_Exit))
            Invoke(DoSomething, "show_error_message", Nothing)
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Unregistered users are offered the registration tab when the message box returns Retry.
    ''' Otherwise each result item whose link is not already in the download list is added and
    ''' marked as downloading, and then the download tab is shown.
    ''' </summary>
    Private Sub btnDownloadAllVideos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDownloadAllVideos.MyClick
        Try
            If Not Reg.Registered Then
                If MsgBox.Show(Lang.searchOnlyRegisteredDownloadAll, MsgboxType.Critical, False, True) = DialogResult.Retry Then
                    frmMain.ChangeTab(CurrentTab.Reg)
                End If
            Else
                ShowLoadingWindow()
                ' ShowLoadingWindow posts with BeginInvoke from the UI thread, so the window
                ' appears only once messages are pumped. DoEvents pumps them on each pass and
                ' keeps the UI drawing during the loop. Controls whose type is named ctl_get_more
                ' are skipped, and every other child is treated as a ctl_search_item.
                For Each con As Control In Panel_SearchResult.Controls
                    Application.DoEvents()
                    Dim t As Type = con.GetType
                    If Not (t.Name = "ctl_get_more") Then
                        Dim item As ctl_search_item = con
                        With frmMain.PanelDownload1
                            If .IsNewLink(item.URL) Then
                                If .AddToDownload(DownloadType.URL, item.URL, item.Title, item.Image, "", "", "", item.ImageUrl) Then
                                    item.Status = SearchStatus.Download
                                End If
                            End If
                        End With
                    End If
                Next
                CloseLoadingWindow()
                frmMain.ChangeTab(CurrentTab.Download)
            End If
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Point is in screen coordinates, so the panel bounds are converted with RectangleToScreen
    ''' before the hit test. The wheel delta is divided by 5: a delta of 120 moves the view up 24
    ''' pixels and -120 moves it down 24. Nothing happens unless the vertical scrollbar is showing.
    ''' </summary>
    Public Sub Mouse_Wheel(ByVal Point As Point, ByVal Delta As Int32)
        Try
            With Panel_SearchResult
                If .VerticalScroll.Visible Then
                    Dim rec As Rectangle = New Rectangle(.Location.X, .Location.Y, .Width, .Height)
                    If Me.RectangleToScreen(rec).Contains(Point) Then
                        .AutoScrollPosition = New Point(0, .VerticalScroll.Value - (Delta / 5))
                    End If
                End If
            End With
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the advanced options modally, right-aligned with the main window just below the
    ''' button. After it closes, the lists are reselected from Config so they show whatever Config
    ''' then holds, and their change handlers write the same values back.
    ''' </summary>
    Private Sub btnOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        Try
            Dim advancedSearch As New frmAdvancedVideoSearch
            Dim p As Point = Me.PointToScreen(btnOptions.Location)
            With advancedSearch
                .Left = frmMain.Left + frmMain.Width - .Width - 3
                .Top = p.Y + 7
                .Owner = frmMain
                .ShowDialog()
            End With
            cmbSearchDuration.SelectedIndex = Config.SearchDuration
            cmbSearchQuality.SelectedIndex = Config.SearchQuality
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' A click on the empty panel area clears selection and hover from every result item.
    ''' </summary>
    Private Sub Panel_SearchResult_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_SearchResult.Click
        With Panel_SearchResult
            .SuspendLayout()
            For Each con As Control In .Controls
                Dim t As Type = con.GetType
                If Not (t.Name = "ctl_get_more") Then
                    CType(con, ctl_search_item).Selected = False
                    CType(con, ctl_search_item).MouseEntered = False
                End If
            Next
            .ResumeLayout()
        End With

    End Sub

    ''' <summary>
    ''' Hovering one item removes the hover highlight from the others but leaves it on any selected
    ''' item, so the selection stays visible.
    ''' </summary>
    Private Sub SearchItemMouseEntered(ByVal sender As ctl_search_item)
        With Panel_SearchResult
            .SuspendLayout()
            For Each con As Control In .Controls
                Dim t As Type = con.GetType
                If Not (t.Name = "ctl_get_more") Then
                    If Not (con Is sender) Then
                        If Not CType(con, ctl_search_item).Selected Then
                            CType(con, ctl_search_item).MouseEntered = False
                        End If
                    End If
                End If
            Next
            .ResumeLayout()
        End With
    End Sub

    ''' <summary>
    ''' When an item becomes selected, all others are deselected and unhighlighted, which keeps a
    ''' single selection; deselection needs no work.
    ''' </summary>
    Private Sub SearchItemSelectedChanged(ByVal sender As ctl_search_item, ByVal selected As Boolean)
        If selected Then
            With Panel_SearchResult
                .SuspendLayout()
                For Each con As Control In .Controls
                    Dim t As Type = con.GetType
                    If Not (t.Name = "ctl_get_more") Then
                        If Not (con Is sender) Then
                            CType(con, ctl_search_item).Selected = False
                            CType(con, ctl_search_item).MouseEntered = False
                        End If
                    End If
                Next
                .ResumeLayout()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Ignored while isInit is set. A redtube channel first shows the adult-section dialog just
    ''' above the combo box, and Cancel returns before any fetch or busy state.
    ''' </summary>
    Private Sub cmbRecommendVideoChannel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRecommendVideoChannel.SelectedIndexChanged
        If Not isInit Then
            Dim channel As ctl_video_channel = cmbRecommendVideoChannel.SelectedItem
            If channel.From = VideoChannels.website.redtube Then
                Dim pt As Point = Me.PointToScreen(cmbRecommendVideoChannel.Location)
                Dim frmAdult As New frmAdultSection()
                With frmAdult
                    .Left = pt.X - .Width + 50
                    .Top = pt.Y - .Height + 4
                    .Owner = frmMain
                    If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                        Return
                    End If
                End With
            End If
            ' Busy until GetVideoFromRss ends, so no second fetch or search overlaps this one.
            SearchStatus_Start()
            ' The channel fetch runs on its own thread, and GetVideoFromRss ends the busy state in
            ' its Finally block.
            Dim t As New Thread(AddressOf GetVideoFromRss)
            t.Start()

            Panel_SearchResult.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Fetches and parses the selected channel's feed on a worker thread. The downloaded text is
    ''' kept in channel.Html, so choosing the same channel again parses the stored text instead of
    ''' downloading it. A failure clears the text so that the next choice downloads again.
    ''' </summary>
    Private Sub GetVideoFromRss()
        Try
            ShowLoadingWindow()

            ' The combo box belongs to the UI thread, so SelectedItem is read through Invoke.
            Dim channel As ctl_video_channel = Invoke(New Func(Of Object)(Function() cmbRecommendVideoChannel.SelectedItem))
            Dim html As String = channel.Html

            Dim urlstr As String = channel.RssUrl

            If channel.From = VideoChannels.website.youtube Then
                ' YouTube channels have their feed address built from RssUrl; other sites use
                ' RssUrl as is.
                urlstr = VideoSearch.BuildYouTubeRSSUrl(channel.RssUrl, "")
            End If

            If html = "" Then
                html = EasyHttp.Send(urlstr, "", EasyHttp.HTTPMethod.HTTP_GET, "")
            End If

            ' An empty reply, or one starting with Exception or Error, counts as a failed
            ' download. The early Return still passes through Finally, which ends the busy state.
            If html = "" Or html.StartsWith("Exception") Or html.StartsWith("Error") Then
                channel.Html = ""
                CloseLoadingWindow()
                Invoke(DoSomething, "show_error_message", Nothing)
                Return
            Else
                channel.Html = html
            End If

            ' The parser is chosen by the channel's site.
            Select Case channel.From
                Case VideoChannels.website.redtube
                    SearchResult = ApowersoftVideo.VideoSearch.ParseRedTubeDataXML(html)
                Case VideoChannels.website.youtube
                    SearchResult = ApowersoftVideo.VideoSearch.ParseYouTubeDataJson(html)
            End Select

            If Not (SearchResult Is Nothing) Then
                ' A feed result is treated as page 1.
                CurrentSearchPage = 1
                SearchResult.TotalResults = SearchResult.Entrys.Length
                TotalResultCount = SearchResult.TotalResults
                Invoke(DoSomething, "add_search_videos_into_panel", SearchResult)
                Cache.Searched = True
            Else
                channel.Html = ""
                CloseLoadingWindow()
                Invoke(DoSomething, "show_error_message", Nothing)
            End If

            CloseLoadingWindow()
        Catch ex As Exception
            CloseLoadingWindow()
            log(ex.ToString, True)
        Finally
            ' Runs on every path out of the Try, including the early Return and exceptions, so the
            ' search controls are released.
            Invoke(New MethodInvoker(AddressOf SearchStatus_Exit))
        End Try
    End Sub

    ''' <summary>
    ''' Each list's index is saved to Config as soon as the user changes it, except during
    ''' initialisation.
    ''' </summary>
    Private Sub cmbSearchQuality_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSearchQuality.SelectedIndexChanged
        If Not isInit Then
            Config.SearchQuality = cmbSearchQuality.SelectedIndex
        End If
    End Sub

    Private Sub cmbSearchDuration_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSearchDuration.SelectedIndexChanged
        If Not isInit Then
            Config.SearchDuration = cmbSearchDuration.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Downloading more than three selected items requires registration; an unregistered user is
    ''' offered the registration tab and nothing is added. The selected items are then added the
    ''' same way as Download All, skipping links already in the download list.
    ''' </summary>
    Private Sub menuDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuDownload.Click
        Dim selectedCount As Int32 = 0
        For Each item As ctl_search_item In Panel_SearchResult.Controls
            If item.Selected Then selectedCount = selectedCount + 1
        Next
        If selectedCount > 3 Then
            If Not Reg.Registered Then
                If MsgBox.Show(Lang.searchOnlyRegisteredDownloadAll, MsgboxType.Critical, False, True) = DialogResult.Retry Then
                    frmMain.ChangeTab(CurrentTab.Reg)
                End If
                Return
            End If
        End If

        ShowLoadingWindow()
        For Each con As Control In Panel_SearchResult.Controls
            Application.DoEvents()
            Dim t As Type = con.GetType
            If Not (t.Name = "ctl_get_more") Then
                Dim item As ctl_search_item = con
                If item.Selected Then
                    With frmMain.PanelDownload1
                        If .IsNewLink(item.URL) Then
                            If .AddToDownload(DownloadType.URL, item.URL, item.Title, item.Image, "", "", "", item.ImageUrl) Then
                                item.Status = SearchStatus.Download
                            End If
                        End If
                    End With
                End If
            End If
        Next
        CloseLoadingWindow()
        frmMain.ChangeTab(CurrentTab.Download)
    End Sub

    Private Sub cmsSearch_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsSearch.Opening
        Dim selectedCount As Int32 = 0
        ' The loop stops at the first selected item, so the count is only 0 or 1. It serves only
        ' to enable Download when an item is selected.
        For Each item As ctl_search_item In Panel_SearchResult.Controls
            If item.Selected Then
                selectedCount = selectedCount + 1
                Exit For
            End If
        Next

        menuDownload.Enabled = (selectedCount > 0)
    End Sub

    ''' <summary>
    ''' Holds the panel's collection in a shared property and walks it once, asking each result item
    ''' to load its image from its URL. The reference is dropped after a complete pass so the
    ''' collection is not held between searches.
    ''' </summary>
    Private Class load_image_thread
        Public Shared Property results As Windows.Forms.Control.ControlCollection
        Public Shared Sub Load()
            Try
                For Each item As ctl_search_item In results
                    item.LoadImageFromURL()
                Next
                results = Nothing
            Catch ex As Exception
                log(ex.ToString, True)
            End Try
        End Sub
    End Class

#End Region


End Class
