Imports System.Reflection
Imports System.Text.RegularExpressions

''' <summary>
''' The Search tab as a user works it in the main window: keyword search and paging, the search
''' options, the recommended channels, links typed into the search box, queueing results, the
''' preview, and the results kept for the next start.
''' </summary>
<Collection("Program")>
Public Class SearchTests
    Implements IDisposable

    ''' <summary>
    ''' Windows Forms checks every window's use as under a debugger, so a worker thread that
    ''' touches a window fails the test.
    ''' </summary>
    Public Sub New()
        ' Getting the main window first means it exists before the cross-thread check is switched
        ' on. xUnit makes a new instance of the class for each test, so every test here runs with
        ' the check on.
        UI.Main()
        Control.CheckForIllegalCrossThreadCalls = True
    End Sub

    ''' <summary>
    ''' The main window goes back to the Search tab it starts with.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The check is switched off before the tab change, so tests in other classes of the same
        ' collection run without it.
        Control.CheckForIllegalCrossThreadCalls = False
        UI.Run(Sub() UI.Main().ChangeTab(CurrentTab.Search))
    End Sub

    ''' <summary>
    ''' Read through UI.Main() each time rather than kept in a field.
    ''' </summary>
    Private Shared ReadOnly Property Panel As PanelSearch
        Get
            Return UI.Main().PanelSearch1
        End Get
    End Property

    ''' <summary>
    ''' Reads the result controls on the UI thread and copies them into a new list. Two snapshots
    ''' can then be compared with SequenceEqual, which compares the control objects themselves.
    ''' </summary>
    Private Shared Function Results() As List(Of ctl_search_item)
        Return UI.Run(Function() Cache.PanelSearchResult.Controls.OfType(Of ctl_search_item).ToList)
    End Function

    ''' <summary>
    ''' Clicks c as the mouse does; a ctl_button clicks only while enabled.
    ''' </summary>
    Private Shared Sub Click(ByVal c As Control)
        ' Marshals the click onto the UI thread through UI.Run, so it can be called from the test
        ' thread.
        UI.Run(Sub() ClickOn(c))
    End Sub

    ''' <summary>
    ''' The next message window is answered with the named button; the function gives its text.
    ''' </summary>
    Private Shared Function AnswerMessage(ByVal button As String) As Func(Of String)
        ' Stays Nothing until the message window appears, so callers poll the returned function
        ' for a value that is not Nothing.
        Dim shown As String = Nothing
        ' The answer is registered before the action that raises the window, so AnswerMessage must
        ' be called before the click or search it answers.
        UI.Answer(Of frmMessage)(Sub(f)
                                     shown = f.Controls.Find("lblMessage", True)(0).Text
                                     Click(f.Controls.Find(button, True)(0))
                                 End Sub)
        ' A closure over the local is returned rather than the text itself, because the window
        ' shows only after the caller's next step.
        Return Function() shown
    End Function

    ''' <summary>
    ''' Gives whether the panel is busy once the click is handled, as a second Enter would find it.
    ''' </summary>
    Private Shared Function TypeAndSearch(ByVal text As String) As Boolean
        ' Everything runs in one UI.Run, so IsSearching is read as soon as the click handler
        ' returns and before any result the search posts back.
        Return UI.Run(Function()
                          ' The Search tab is chosen first because an earlier test may leave
                          ' another tab showing.
                          UI.Main().ChangeTab(CurrentTab.Search)
                          Panel.txtKey.Text = text
                          ClickOn(Panel.Controls.Find("btnSearch", True)(0))
                          Return Panel.IsSearching
                      End Function)
    End Function

    Private Shared Function WaitForNewResults(ByVal action As Action) As List(Of ctl_search_item)
        ' A snapshot is taken before the action; the wait below counts only a list that differs
        ' from it.
        Dim before As List(Of ctl_search_item) = Results()
        action()
        ' Both conditions are needed: the search must be over and the result controls replaced. An
        ' action that leaves the same controls in place does not end this wait.
        UI.WaitFor(Function() Not Panel.IsSearching AndAlso Not Results().SequenceEqual(before))
        Return Results()
    End Function

    Private Shared Function Search(ByVal text As String) As List(Of ctl_search_item)
        ' The busy flag from TypeAndSearch is dropped here; callers that need it use
        ' WaitForNewResults directly.
        Return WaitForNewResults(Sub() TypeAndSearch(text))
    End Function

    ''' <summary>
    ''' Searches for text that finds nothing; gives the message shown.
    ''' </summary>
    Private Shared Function SearchForMessage(ByVal text As String) As String
        ' Registered before typing, since the message can appear while the search is still
        ' running.
        Dim message As Func(Of String) = AnswerMessage("btnOK")
        TypeAndSearch(text)
        ' Waits for the message and for the search to end, so the next test starts with an idle
        ' panel.
        UI.WaitFor(Function() message() IsNot Nothing AndAlso Not Panel.IsSearching)
        Return message()
    End Function

    ''' <summary>
    ''' The panel's quality and duration combos back at "any"; they write Config.
    ''' </summary>
    Private Shared Sub AnyQualityAndDuration()
        ' Index 0 of each combo is the "any" choice. Because the combos write Config, this also
        ' resets the search filters.
        UI.Run(Sub()
                   Panel.cmbSearchQuality.SelectedIndex = 0
                   Panel.cmbSearchDuration.SelectedIndex = 0
               End Sub)
    End Sub

    ''' <summary>
    ''' Gives whether the panel is busy once the choice is handled.
    ''' </summary>
    Private Shared Function SelectChannel(ByVal title As String) As Boolean
        Return UI.Run(Function()
                          ' Setting SelectedItem runs the panel's selection handler inside this
                          ' UI.Run. Single throws if no channel has this title, or if more than
                          ' one does.
                          Panel.cmbRecommendVideoChannel.SelectedItem = Panel.cmbRecommendVideoChannel.Items.Cast(Of ctl_video_channel).Single(Function(c) c.Tag = title)
                          Return Panel.IsSearching
                      End Function)
    End Function

    ''' <summary>
    ''' What the program has logged so far.
    ''' </summary>
    Private Shared Function Logged() As String
        ' Gives an empty string when there is no log yet, so the Substring(logBefore.Length) call
        ' later still works.
        Return If(IO.File.Exists(Config.filelog), IO.File.ReadAllText(Config.filelog), "")
    End Function

    Private Shared Function Titles(ByVal items As List(Of ctl_search_item)) As String()
        ' Keeps the display order, so results can be compared against an ordered array of titles.
        Return items.Select(Function(i) i.Title).ToArray
    End Function

    <Fact>
    Public Sub KeywordSearchShowsAPageWithTheCountAndNextNeedsRegistration()
        Dim busy As Boolean = False
        ' A true busy flag shows the search runs in the background rather than inside the click.
        Assert.Equal(20, WaitForNewResults(Sub() busy = TypeAndSearch("music")).Count)
        Assert.True(busy)
        ' The count shown is 21: the first page holds 20, which leaves one result for page 2.
        Assert.Equal(21, UI.Run(Function() UI.Main().NavSearch.Count))
        ' On page 1 of 2, Next is enabled and Previous is not.
        Assert.True(UI.Run(Function() Panel.btnNextPage.isEnabled AndAlso Not Panel.btnPreviousPage.isEnabled))
        Dim message As Func(Of String) = AnswerMessage("btnOK")
        ' For an unregistered user, Next shows the registration message and the page stays at 1.
        Click(Panel.btnNextPage)
        Assert.Equal(Lang.searchOnlyRegisteredGetMore, message())
        Assert.Equal("1", UI.Run(Function() Panel.lblCurrentPage.Text))
    End Sub

    <Fact>
    Public Sub TheLastPageHasNoNextAndPreviousGoesBack()
        Search("music")
        ' What Next does for a registered user: the next page is searched on a thread of its own.
        Dim lastPage As List(Of ctl_search_item) = WaitForNewResults(Sub()
                                                                         ' Only the page number is set on the UI thread.
                                                                         UI.Run(Sub() Panel.CurrentSearchPage = 2)
                                                                         ' The private _StartSearch is invoked from the test
                                                                         ' thread. With the cross-thread check on, any direct
                                                                         ' use of the panel's controls from this thread
                                                                         ' throws and fails the test.
                                                                         GetType(PanelSearch).GetMethod("_StartSearch", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Panel, Nothing)
                                                                     End Sub)
        ' 21 results less the 20 on page 1 leaves the single item on page 2.
        Assert.Single(lastPage)
        Assert.True(UI.Run(Function() Not Panel.btnNextPage.isEnabled AndAlso Panel.btnPreviousPage.isEnabled AndAlso Panel.lblCurrentPage.Text = "2"))
        ' Previous searches page 1 again, and its 20 results replace the single one.
        Assert.Equal(20, WaitForNewResults(Sub() Click(Panel.btnPreviousPage)).Count)
        Assert.Equal("1", UI.Run(Function() Panel.lblCurrentPage.Text))
    End Sub

    <Fact>
    Public Sub QualityAndDurationCombosFilterTheSearchAndNoResultIsSaid()
        Try
            ' Duration index 3 is written to Config as Long as soon as it is selected.
            UI.Run(Sub() Panel.cmbSearchDuration.SelectedIndex = 3)
            Assert.Equal(ApowersoftVideo.SearchVideoDuration.Long, Config.SearchDuration)
            ' Only three "piano" results pass the Long filter.
            Assert.Equal({"Relaxing piano music for studying", "Piano music by the sea", "Piano music for sleep"}, Titles(Search("piano")))
            ' Adding quality index 1 (High) narrows the next search to nothing.
            UI.Run(Sub() Panel.cmbSearchQuality.SelectedIndex = 1)
            Assert.Equal(ApowersoftVideo.SearchVideoQualityType.High, Config.SearchQuality)
            Assert.Equal(Lang.searchNoResult, SearchForMessage("piano sleep"))
        Finally
            ' The filters are reset even when an assertion fails, so later searches are
            ' unfiltered.
            AnyQualityAndDuration()
        End Try
    End Sub

    <Fact>
    Public Sub LastSearchedResultsComeBackWithTheirThumbnailsAtTheNextStart()
        ' A start without a search saves nothing at exit.
        Cache.Searched = False
        ' The file is deleted first, so its absence afterwards comes from SaveCacheSearch and not
        ' from an earlier run.
        IO.File.Delete(Config.fileCacheSearch)
        ' With Searched False, saving writes no file.
        Cache.SaveCacheSearch()
        Assert.False(IO.File.Exists(Config.fileCacheSearch))

        ' The thumbnail is kept in the cache folder itself, not beside it under a name with
        ' backslashes.
        Dim thumbnail As String = Tools.Base64.Encoder("http://i.ytimg.com/vi/5kxsC7tVO_H/default.jpg")
        ' Removing the thumbnail first makes the wait below see a copy written by this search.
        IO.File.Delete(IO.Path.Combine(Config.dirCacheSearchVideoImage, thumbnail))
        Dim item As ctl_search_item = Search("bread").Single
        ' The thumbnail's file name is the Base64 form of its address. Only names directly in the
        ' cache folder are compared, so a file stored under another path does not count.
        UI.WaitFor(Function() IO.Directory.GetFiles(Config.dirCacheSearchVideoImage).Any(Function(f) IO.Path.GetFileName(f) = thumbnail))
        ' Called after the search sets Searched, so this save writes the results.
        Cache.SaveCacheSearch()
        ' Init rebuilds the results from the saved cache. It makes new controls, so
        ' WaitForNewResults sees a changed list.
        Dim back As ctl_search_item = WaitForNewResults(Sub() UI.Run(AddressOf Panel.Init)).Single
        ' URL and title must match the saved item.
        Assert.Equal({item.URL, item.Title}, {back.URL, back.Title})
        ' The image is loaded back from the cached thumbnail.
        Assert.NotNull(back.Image)
        ' Results restored from the cache come with no paging.
        Assert.False(UI.Run(Function() Panel.btnNextPage.isEnabled OrElse Panel.btnPreviousPage.isEnabled))
    End Sub

    <Fact>
    Public Sub AdvancedSearchOptionsGoToConfigAndThePanelsCombos()
        ' Both values are saved here and put back in Finally, since the dialog writes them to
        ' Config.
        Dim language As String = Config.SearchLanguage, lastUpdate As ApowersoftVideo.SearchVideoLastUpdate = Config.SearchLastUpdate
        Dim languages As New List(Of String)
        ' Registered before Options is clicked, because the dialog is shown modally by that click.
        UI.Answer(Of frmAdvancedVideoSearch)(Sub(f)
                                                 languages.AddRange(f.cmbSearchLanguage.Items.Cast(Of String))
                                                 f.cmbSearchLanguage.SelectedItem = "German"
                                                 f.cmbSearchQuality.SelectedIndex = 1
                                                 f.cmbSearchDuration.SelectedIndex = 2
                                                 f.cmbSearchLastUpdate.SelectedIndex = 3
                                                 Click(f.btnOK)
                                             End Sub)
        Try
            ' Config is written by the dialog's OK button before this click returns.
            Click(Panel.btnOptions)
            Assert.Equal(10, languages.Count)
            ' The "German" entry is stored as the language code "de".
            Assert.Equal("de", Config.getSearchLang())
            Assert.Equal(ApowersoftVideo.SearchVideoLastUpdate.Month, Config.SearchLastUpdate)
            ' Quality and duration picked in the dialog are copied to the panel's own combos as
            ' indices 1 and 2.
            Assert.Equal({1, 2}, UI.Run(Function() {Panel.cmbSearchQuality.SelectedIndex, Panel.cmbSearchDuration.SelectedIndex}))
        Finally
            Config.SearchLanguage = language
            Config.SearchLastUpdate = lastUpdate
            ' Resets the panel combos and, with them, the quality and duration in Config.
            AnyQualityAndDuration()
        End Try
    End Sub

    <Fact>
    Public Sub ChannelFeedsAreListedAndAdultChannelsAskFirst()
        Dim busy As Boolean = False
        ' A true busy flag shows the channel feed loads in the background.
        Dim items As List(Of ctl_search_item) = WaitForNewResults(Sub() busy = SelectChannel("Most Viewed"))
        Assert.True(busy)
        Assert.Equal({"Football highlights of the week", "Electronic dance music mix", "Classical music for babies", "Piano music for sleep"}, Titles(items))

        ' Cancelling the adult prompt must leave the current results untouched.
        UI.Answer(Of frmAdultSection)(Sub(f) Click(f.btnCancel))
        SelectChannel("Teen Video (*adult)")
        ' Nothing should change, so there is nothing to wait for. A fixed pause gives any stray
        ' load time to land before the results are compared.
        Threading.Thread.Sleep(1000)
        ' The same control objects must still be listed.
        Assert.Equal(items, Results())

        ' Accepting the prompt loads the adult channel's feed.
        UI.Answer(Of frmAdultSection)(Sub(f) Click(f.btnOK))
        Assert.Equal({"Beach volleyball party", "Night club dance"}, Titles(WaitForNewResults(Sub() SelectChannel("Group Video (*adult)"))))
    End Sub

    <Fact>
    Public Sub AdultChannelsGoWhileAdultSitesAreOffAndAFailedFeedIsSaid()
        Dim settings As PanelSettings = UI.Main().PanelSettings1
        ' An adult channel is selected first, so it is the current choice when adult channels are
        ' hidden.
        UI.Answer(Of frmAdultSection)(Sub(f) Click(f.btnOK))
        WaitForNewResults(Sub() SelectChannel("Most Viewed Videos (*adult)"))
        Try
            ' Hiding adult sites takes the combo from 9 channels down to 6, removing 3.
            UI.Run(Sub() settings.cbDownloadHideAdultWebsite.Checked = True)
            Dim channels As List(Of ctl_video_channel) = UI.Run(Function() Panel.cmbRecommendVideoChannel.Items.Cast(Of ctl_video_channel).ToList)
            ' Six channels are left once adult sites are hidden.
            Assert.Equal(6, channels.Count)
            ' None of the channels left comes from the redtube site.
            Assert.DoesNotContain(channels, Function(c) c.From = VideoChannels.website.redtube)

            ' The stand-in server has no such feed.
            UI.Run(Sub() channels.Single(Function(c) c.Tag = "Most Recent").RssUrl &= "_gone")
            ' Registered before the selection that triggers the message.
            Dim message As Func(Of String) = AnswerMessage("btnOK")
            SelectChannel("Most Recent")
            ' Only the message is waited for here, not the end of the search.
            UI.WaitFor(Function() message() IsNot Nothing)
            Assert.Equal(Lang.searchNoResult, message())
        Finally
            ' Unchecked even on failure, so the adult channels come back for later tests.
            UI.Run(Sub() settings.cbDownloadHideAdultWebsite.Checked = False)
        End Try
        ' Back to 9 once adult sites are shown again.
        Assert.Equal(9, UI.Run(Function() Panel.cmbRecommendVideoChannel.Items.Count))
    End Sub

    <Fact>
    Public Sub ASupportedLinkTypedInIsQueuedAndOtherTextIsSearched()
        Const link As String = "http://www.youtube.com/watch?v=SzFyCmmdKTx"
        ' VideoFormatConfirm is False during the action, so no format question interrupts the
        ' queueing.
        UI.WithConfig(Sub()
                          TypeAndSearch(link)
                          ' IsNewLink False means the link is already in the download list.
                          Assert.False(UI.Run(Function() UI.Main().PanelDownload1.IsNewLink(link)))
                          ' Queueing a link switches to the download panel.
                          Assert.True(UI.Run(Function() UI.Main().PanelDownload1.Visible))
                      End Sub, "VideoFormatConfirm", False)
        ' A link the program does not support is searched as plain text and finds nothing.
        Assert.Equal(Lang.searchNoResult, SearchForMessage("http://www.example.com/paper-airplane"))
    End Sub

    <Fact>
    Public Sub ResultsAreQueuedOnceByTheirButtonAndBySelection()
        Dim items As List(Of ctl_search_item) = Search("cat")
        Dim download As PanelDownload = UI.Main().PanelDownload1
        UI.WithConfig(Sub()
                          ' With DownloadShowTipsSearch True, the first queueing shows the tip.
                          ' Ticking "don't show" turns the setting off, as checked below.
                          UI.Answer(Of frmAdd2DownloadSuccess)(Sub(f)
                                                                   f.cbDontShow.Checked = True
                                                                   Click(f.btnOK)
                                                               End Sub)
                          Dim drawing As ctl_search_item = items.Single(Function(i) i.Title = "Learn to draw a cat")
                          Click(drawing.btnSearchDownload)
                          Assert.False(Config.DownloadShowTipsSearch)
                          Assert.Equal(SearchStatus.Download, drawing.Status)
                          Assert.False(UI.Run(Function() download.IsNewLink(drawing.URL)))
                          ' Registered before clicking the picture of an item that is already
                          ' queued.
                          Dim message As Func(Of String) = AnswerMessage("btnOK")
                          Click(drawing.Pic)
                          ' The duplicate message puts the item's title in place of [#Title#].
                          Assert.Equal(Lang.commDuplicateDownload.Replace("[#Title#]", drawing.Title), message())

                          Dim others As List(Of ctl_search_item) = items.Where(Function(i) i IsNot drawing).ToList
                          UI.Run(Sub()
                                     ' Checking the items and choosing Download happen in one
                                     ' UI.Run, so no other message runs in between.
                                     others.ForEach(Sub(i) i.Checked = True)
                                     Panel.menuDownload.PerformClick()
                                 End Sub)
                          ' Every other result is now in the download list.
                          Assert.True(UI.Run(Function() download.Visible AndAlso others.All(Function(i) Not download.IsNewLink(i.URL))))
                      End Sub, "VideoFormatConfirm", False, "DownloadShowTipsSearch", True)
    End Sub

    <Fact>
    Public Sub MoreThanThreeSelectedOrDownloadAllNeedRegistration()
        ' Gives 20 results, so four can be checked.
        Dim items As List(Of ctl_search_item) = Search("music")
        ' This time the message is answered with its Register button.
        Dim message As Func(Of String) = AnswerMessage("btnRegister")
        UI.Run(Sub()
                   ' Four checked items is more than the three an unregistered user may queue at
                   ' once.
                   items.Take(4).ToList.ForEach(Sub(i) i.Checked = True)
                   Panel.menuDownload.PerformClick()
               End Sub)
        Assert.Equal(Lang.searchOnlyRegisteredDownloadAll, message())
        ' The Register answer leads to the registration panel.
        Assert.True(UI.Run(Function() UI.Main().PanelReg1.Visible))

        message = AnswerMessage("btnOK")
        ' The Search tab is shown again, since the registration panel replaced it.
        UI.Run(Sub() UI.Main().ChangeTab(CurrentTab.Search))
        Click(Panel.Controls.Find("btnDownloadAllVideos", True)(0))
        Assert.Equal(Lang.searchOnlyRegisteredDownloadAll, message())
        ' Neither route queued anything: every item keeps the Normal status.
        Assert.True(UI.Run(Function() Panel.Visible AndAlso items.All(Function(i) i.Status = SearchStatus.Normal)))
    End Sub

    <Fact>
    Public Sub PreviewPageListsRelatedVideosAndAddQueuesTheVideoShown()
        Const link As String = "http://www.youtube.com/watch?v=jHX2JiCLhKc"
        Dim item As ctl_search_item = Search("chess").Single
        ' Snapshots of the temp folder and the log let the new page and the new log lines be told
        ' apart from older ones.
        Dim before As String() = IO.Directory.GetFiles(Config.dirTemp), logBefore As String = Logged()
        Click(item.btnSearchPlay)
        ' The preview writes its HTML page into the temp folder.
        UI.WaitFor(Function() IO.Directory.GetFiles(Config.dirTemp).Except(before).Any)
        ' Single requires exactly one new file.
        Dim page As String = IO.File.ReadAllText(IO.Directory.GetFiles(Config.dirTemp).Except(before).Single)
        ' Six related-video entries with YouTube links are listed.
        Assert.Equal(6, Regex.Matches(page, "<li><a href=""javascript:void\(0\);"" vid=""[\w-]+"" title=""[^""]+"" link=""http://www.youtube.com/watch\?v=").Count)
        Assert.Contains("<div id=""player""><iframe width=""842"" height=""480"" src=""http://www.youtube.com/embed/CxqlIOdNKhi?autoplay=1""", page)
        Assert.Contains("<title>Easy chess openings</title>", page)
        ' No template placeholder is left unfilled in the page.
        Assert.DoesNotMatch("\{(video_items|init_video_title|video_object|video_width|video_height|showbox_width|init_video_object)\}", page)

        Dim preview As frmVideoPreview = UI.OpenWindows(Of frmVideoPreview).Single
        Assert.Equal("Easy chess openings", UI.Run(Function() preview.Text))
        ' Its loader left the window to the UI thread, failing nowhere.
        Assert.DoesNotContain("Cross-thread", Logged().Substring(logBefore.Length))
        ' Both settings are saved and turned off, so no tip or format question blocks the
        ' queueing; they are restored in Finally.
        Dim tips As Boolean = Config.DownloadShowTipsSearch, confirm As Boolean = Config.VideoFormatConfirm
        Try
            Config.VideoFormatConfirm = False
            Config.DownloadShowTipsSearch = False
            ' As the page's script does when a related video is clicked.
            UI.Run(Sub() preview.ShowCurrentVideo("jHX2JiCLhKc", link, "Guitar music: blues improvisation"))
            ' Queues the video the preview now shows, which ShowCurrentVideo switched to the
            ' related one.
            Click(preview.btnDownloadThisVideo)
            Assert.False(UI.Run(Function() UI.Main().PanelDownload1.IsNewLink(link)))
        Finally
            Config.DownloadShowTipsSearch = tips
            Config.VideoFormatConfirm = confirm
            ' The preview is closed even if an assertion fails.
            UI.Run(AddressOf preview.Close)
        End Try
    End Sub
End Class
