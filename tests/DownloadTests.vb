''' <summary>
''' The download list, the format choice, MP3, Live TV and found media, used through the panels of
''' the running main window. Each test uses links of its own and takes its items out again.
''' </summary>
<Collection("Program")>
Public Class DownloadTests

    ''' <summary>
    ''' Read from the test thread; the first read starts the program through UI.Main. The panel
    ''' reference is taken outside UI.Run and then used inside the lambdas that run on the UI
    ''' thread.
    ''' </summary>
    Private Shared ReadOnly Property Panel As PanelDownload
        Get
            Return UI.Main().PanelDownload1
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing when no item has that exact URL. The format-choice test relies on this to
    ''' show that a cancelled add left nothing behind, and the found-media test polls it until an
    ''' item appears.
    ''' </summary>
    Private Shared Function ItemOf(ByVal url As String) As ctl_download_item
        Dim p As PanelDownload = Panel
        ' Only the first match counts, so it depends on each test keeping its links apart from
        ' those of other tests.
        Return UI.Run(Function() p.PanelItems.Controls.OfType(Of ctl_download_item).FirstOrDefault(Function(i) i.URL = url))
    End Function

    ''' <summary>
    ''' AddToDownload runs inside a blocking UI.Run, so any format dialog it opens must already have
    ''' an answer registered with UI.Answer. Otherwise the call, and the test, waits until that
    ''' dialog is closed some other way.
    ''' </summary>
    Private Shared Function Queue(ByVal url As String, Optional ByVal type As DownloadType = DownloadType.URL) As ctl_download_item
        Dim p As PanelDownload = Panel
        ' The assertion fails the test when the link is refused, for example as a duplicate,
        ' before any lookup is made.
        Assert.True(UI.Run(Function() p.AddToDownload(type, url, "")))
        Return ItemOf(url)
    End Function

    Private Shared Sub WaitForStatus(ByVal item As ctl_download_item, ByVal status As DownloadStatus)
        ' Polls on the UI thread every 50 ms and gives up after 30 seconds. A status that lasts
        ' shorter than one poll can pass unseen, so it is only used for the final Complete or
        ' Error.
        UI.WaitFor(Function() item.Status = status)
    End Sub

    ''' <summary>
    ''' Takes the items out of the list as the Remove button does, without asking.
    ''' </summary>
    Private Shared Sub Forget(ByVal ParamArray items As ctl_download_item())
        ' Turns off the delete prompt and deletion from disk only while the items are removed, so
        ' no frmMessage blocks the click and the files stay. All buttons are clicked in one
        ' UI.Run, then the wait lasts until every item is disposed.
        WithConfig(Sub()
                       UI.Run(Sub() Array.ForEach(items, Sub(i) ClickOn(i.btnRemove)))
                       UI.WaitFor(Function() items.All(Function(i) i.IsDisposed))
                   End Sub, "DownloadDeleteConfirm", False, "DownloadDeleteFromDisk", False)
    End Sub

    <Fact>
    Public Sub DownloadListDownloadsShowsItsLogFiltersAndRemoves()
        ' Each test uses its own link, because a link already in the list is refused.
        Const url As String = "http://www.youtube.com/watch?v=zsGQBJg3UHK"
        WithConfig(Sub()
                       Dim main As frmMain = UI.Main()
                       ' Taken before adding, because earlier tests can leave completed items.
                       ' Later only the increase of one is checked.
                       Dim completed As Integer = UI.Run(Function() Panel.NavCompleted.Count)
                       UI.Run(Sub()
                                  main.ChangeTab(CurrentTab.Download)
                                  Panel.txtLink.Text = url
                                  ' Typing the link alone switches the source chooser to the
                                  ' matching site, before Add is clicked.
                                  Assert.Equal("youtube.com", Panel.MySource1.Title)
                                  ClickOn(Panel.btnAdd)
                              End Sub)
                       Dim item As ctl_download_item = ItemOf(url)
                       WaitForStatus(item, DownloadStatus.Complete)
                       Assert.True(IO.File.Exists(item.FileName))
                       ' With confirmation off, the configured HD format is used, and the name
                       ' comes from the page the link leads to.
                       Assert.EndsWith("Download\Country music live.mp4", item.FileName)
                       UI.Run(Sub()
                                  Assert.Equal(completed + 1, Panel.NavCompleted.Count)
                                  ' The Downloading filter hides a finished item and Completed
                                  ' shows it again. Going back to All matters, because later tests
                                  ' look for items in the same panel.
                                  ClickOn(Panel.NavDownloading)
                                  Assert.False(item.Visible)
                                  ClickOn(Panel.NavCompleted)
                                  Assert.True(item.Visible)
                                  ClickOn(Panel.NavAll)
                                  main.ChangeTab(CurrentTab.Search)
                              End Sub)

                       Dim log As String = ""
                       Dim grown As Size
                       ' Registered before the link is clicked, because the log window may open
                       ' modally inside the UI.Run below. log and grown are filled on the UI
                       ' thread and are only read after that UI.Run returns.
                       UI.Answer(Of frmShowDownloadLog)(Sub(f)
                                                            log = f.rtbLogs.Text
                                                            Dim size As Size = f.Size
                                                            ' Pressing at (2,2) and moving with the button held
                                                            ' to (32,22) is a drag of (30,20), and the window
                                                            ' must grow by exactly that.
                                                            Raise(f.btnResize, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
                                                            Raise(f.btnResize, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 1, 32, 22, 0))
                                                            grown = f.Size - size
                                                            ClickOn(f.btnOk)
                                                        End Sub)
                       UI.Run(Sub() ClickLink(item.llLog))
                       Assert.Contains("http://media.example/sample.mp4 -> ", log)
                       Assert.Equal(New Size(30, 20), grown)

                       ' The first removal is cancelled at the prompt and the item must survive.
                       ' The second is confirmed, and with DownloadDeleteFromDisk on, the file
                       ' goes too.
                       Dim asked As Boolean = False
                       UI.Answer(Of frmMessage)(Sub(f)
                                                    asked = True
                                                    ClickOn(f.btnCancel)
                                                End Sub)
                       UI.Run(Sub() ClickOn(item.btnRemove))
                       UI.WaitFor(Function() asked)
                       Assert.False(item.IsDisposed)
                       UI.Answer(Of frmMessage)(Sub(f) ClickOn(f.btnOK))
                       UI.Run(Sub() ClickOn(item.btnRemove))
                       UI.WaitFor(Function() item.IsDisposed)
                       Assert.False(IO.File.Exists(item.FileName))
                       ' Once the item is gone, the same link counts as new again and could be
                       ' queued once more.
                       Assert.True(UI.Run(Function() Panel.IsNewLink(url)))
                   End Sub, "VideoFormatConfirm", False, "YouTubeVideoFormat", ApowersoftVideo.YouTubeVideoFormat.HD, "DownloadDeleteConfirm", True, "DownloadDeleteFromDisk", True)
    End Sub

    <Fact>
    Public Sub SupportedSitesLeaveOutAdultSitesWhileDisabledAndRejectOtherLinks()
        ' Both are lambdas so that every call rereads the drop-down, which InitSupportedWebsite
        ' rebuilds. They only work when called inside UI.Run.
        Dim combo = Function() CType(Panel.MySource1.Controls(0), CustomComboBox.CustomComboBox)
        Dim sites = Function() combo().DropDownControl.Controls.OfType(Of LinkLabel).Select(Function(l) l.Text).ToList
        WithConfig(Sub()
                       UI.Run(Sub()
                                  Panel.InitSupportedWebsite()
                                  Assert.Contains("youtube.com", sites())
                                  Assert.DoesNotContain("redtube.com", sites())
                                  ' Set directly inside WithConfig, which puts back the value it
                                  ' saw before, because the setting is named in its list.
                                  Config.DownloadDisableAdultWebsites = False
                                  Panel.InitSupportedWebsite()
                                  Assert.Contains("redtube.com", sites())
                                  ' For a link of no supported site the chooser turns red and Add
                                  ' queues nothing. Clearing the link brings back the default site
                                  ' in green.
                                  Panel.txtLink.Text = "http://www.example.org/watch?v=1"
                                  Assert.Equal(Color.Red, combo().ForeColor)
                                  Dim count As Integer = Panel.PanelItems.Controls.Count
                                  ClickOn(Panel.btnAdd)
                                  Assert.Equal(count, Panel.PanelItems.Controls.Count)
                                  Panel.txtLink.Text = ""
                                  Assert.Equal("youtube.com", Panel.MySource1.Title)
                                  Assert.Equal(Color.Green, combo().ForeColor)
                              End Sub)
                   End Sub, "DownloadDisableAdultWebsites", True)
        ' Rebuilt after WithConfig has restored the setting, so later tests see the list built
        ' from their own settings.
        UI.Run(Sub() Panel.InitSupportedWebsite())
    End Sub

    <Fact>
    Public Sub FormatChoiceIsAskedForAndItsFormatDownloaded()
        Const url As String = "http://www.youtube.com/watch?v=zHYIa4UOrGN"
        WithConfig(Sub()
                       ' With VideoFormatConfirm on, adding opens the format dialog. Cancelling it
                       ' must make AddToDownload return False and leave no item.
                       UI.Answer(Of frmVideoQualitySelect)(Sub(f) ClickOn(f.btnCancel))
                       Assert.False(UI.Run(Function() Panel.AddToDownload(DownloadType.URL, url, "")))
                       Assert.Null(ItemOf(url))

                       Dim onYouTubeTab As Boolean = False
                       ' The second answer reads which tab the dialog opened on and picks WebM,
                       ' although the configured format is HD. The .webm file name then shows that
                       ' the choice wins over the setting.
                       UI.Answer(Of frmVideoQualitySelect)(Sub(f)
                                                               onYouTubeTab = f.pYouTube.Visible
                                                               ' Chosen once it has faded in, as a user would.
                                                               f.Opacity = 1
                                                               ' Picks the row by its format rather than by
                                                               ' position, so the order of rows does not matter.
                                                               ClickOn(f.pYouTube.Controls.OfType(Of ctl_video_quality_item_youtube).First(Function(i) i.VideoFormat = ApowersoftVideo.YouTubeVideoFormat.WebM))
                                                               ClickOn(f.btnOK)
                                                           End Sub)
                       Dim item As ctl_download_item = Queue(url)
                       Assert.True(onYouTubeTab)
                       WaitForStatus(item, DownloadStatus.Complete)
                       Assert.EndsWith(".webm", item.FileName)
                       Forget(item)
                   End Sub, "VideoFormatConfirm", True, "YouTubeVideoFormat", ApowersoftVideo.YouTubeVideoFormat.HD)
    End Sub

    <Fact>
    Public Sub Mp3IsConvertedIntoTheConvertFolderAndTold()
        Const url As String = "http://www.youtube.com/watch?v=wkflF6XUi5A"
        WithConfig(Sub()
                       ' The handler is added only after Queue has returned, so early statuses can
                       ' be missing from the list. Only the last two are checked.
                       Dim statuses As New List(Of DownloadStatus)
                       Dim item As ctl_download_item = Queue(url)
                       UI.Run(Sub() AddHandler item.StatusChanged, Sub(i) statuses.Add(i.Status))
                       WaitForStatus(item, DownloadStatus.Complete)
                       ' The status just before Complete must be Converting, which means the
                       ' conversion is the last step.
                       Assert.Equal(DownloadStatus.Converting, statuses(statuses.Count - 2))
                       ' The MP3 ends up in the convert folder, not the download folder.
                       Assert.Equal(Config.ConvertPath & "\Gitarrenmusik zum Entspannen.mp3", item.FileName)
                       Assert.True(New IO.FileInfo(item.FileName).Length > 0)
                       UI.WaitFor(Function() UI.OpenWindows(Of frmConvert_Finished).Any)
                       UI.Run(Sub()
                                  Dim f As frmConvert_Finished = UI.OpenWindows(Of frmConvert_Finished).Single
                                  ' The finished message is the language template with [#Count#]
                                  ' replaced by 1, since exactly one file was converted.
                                  Assert.Equal(Lang.commFinishedTips.Replace("[#Count#]", "1"), f.lblMsg.Text)
                                  f.Close()
                              End Sub)
                       Forget(item)
                   End Sub, "VideoFormatConfirm", False, "YouTubeVideoFormat", ApowersoftVideo.YouTubeVideoFormat.mp3_audio, "ConvertFinishedPrompt", True)
    End Sub

    <Fact>
    Public Sub LiveTvListsChannelsQueuesAndPlaysThem()
        Dim main As frmMain = UI.Main()
        Dim channels As List(Of ctl_tv_item) = UI.Run(Function() main.PanelTV1.PanelChannels.Controls.OfType(Of ctl_tv_item).ToList)
        ' The channels appear in the order of the TV list.
        Assert.Equal({"Example News", "Example Music", "Example Sport"}, channels.Select(Function(c) c.lblTitle.Text))
        ' The Live TV tip is turned off so that no window blocks the click.
        WithConfig(Sub() UI.Run(Sub() ClickOn(channels(1).btnDownload)), "DownloadShowTipsLiveTv", False)
        Dim item As ctl_download_item = ItemOf("rtmp://localhost:19362/live/music")
        ' A channel's stream address is queued as an RTMP item, and the file is named after the
        ' channel with .flv.
        Assert.Equal(DownloadType.RTMP, item.Type)
        WaitForStatus(item, DownloadStatus.Complete)
        Assert.EndsWith("\Example Music.flv", item.FileName)
        Assert.True(New IO.FileInfo(item.FileName).Length > 0)
        Forget(item)

        ' Another channel: the one just downloaded is being started again by its stand-in.
        UI.Run(Sub() ClickOn(channels(0).btnPlay))
        ' The player window's output text is polled until the download shows as complete. All
        ' player windows are closed afterwards, so none is left for later tests.
        UI.WaitFor(Function() UI.OpenWindows(Of frmFullPlayer).Any(Function(p) p.txtOutput.Text.Contains("download complete")))
        UI.Run(Sub() UI.OpenWindows(Of frmFullPlayer).ForEach(Sub(p) p.Close()))
    End Sub

    <Fact>
    Public Sub FoundMediaIsNoticedAndQueued()
        Const url As String = "http://media.example/sample.webm"
        WithConfig(Sub()
                       IO.Directory.CreateDirectory(UI.Home)
                       ' UI.Main pointed CAPTURE_HOST_FILE at this file. A line of "address size"
                       ' is read as found media: 900000 bytes is above the 500 KB limit of 512000
                       ' bytes, and exclusion is off, so the media is wanted.
                       IO.File.AppendAllText(UI.Home & "/capture.txt", url & " 900000" & vbLf)
                       UI.WaitFor(Function() UI.OpenWindows(Of frmFoundMediaNotice).Any(Function(f) f.rtbUrl.Text = url))
                       ' The notice and the queueing happen apart from this thread, so the item is
                       ' waited for before it is read.
                       UI.WaitFor(Function() ItemOf(url) IsNot Nothing)
                       Dim item As ctl_download_item = ItemOf(url)
                       WaitForStatus(item, DownloadStatus.Complete)
                       Assert.EndsWith("\sample.webm", item.FileName)
                       Forget(item)
                   End Sub, "RecordSizeKB", 500, "RecordExcludeEnable", False, "RecordAutoStart", True, "RecordShowMediaFoundNotice", True)
    End Sub

    <Fact>
    Public Sub QueueRefusesDuplicatesAndKeepsToTheRunningLimit()
        Dim urls As String() = {"http://www.youtube.com/watch?v=voQG6yyzyN9", "http://www.youtube.com/watch?v=umfXfKm_r5k", "http://www.youtube.com/watch?v=u8PO-799nKS"}
        WithConfig(Sub()
                       Dim mostRunning As Integer = 0
                       ' Everything runs in one UI.Run, so the statuses are read right after
                       ' adding, before any download can move on. Queue's own UI.Run calls are
                       ' made from the UI thread.
                       Dim items As List(Of ctl_download_item) = UI.Run(Function()
                                                                            Assert.True(Panel.IsNewLink(urls(0)))
                                                                            Dim added As List(Of ctl_download_item) = urls.Select(Function(u) Queue(u)).ToList
                                                                            Assert.False(Panel.IsNewLink(urls(0)))
                                                                            ' A second add of a link already in the list is
                                                                            ' refused.
                                                                            Assert.False(Panel.AddToDownload(DownloadType.URL, urls(0), ""))
                                                                            ' With a limit of 1, only the first item requests
                                                                            ' its page and the others wait. The enum names are
                                                                            ' printed as they are spelled.
                                                                            Assert.Equal("Requesting Waitting Waitting", String.Join(" ", added.Select(Function(i) i.Status)))
                                                                            For Each item As ctl_download_item In added
                                                                                ' Each status change counts the items running at
                                                                                ' that moment and keeps the highest count, which
                                                                                ' must never exceed the limit of 1.
                                                                                AddHandler item.StatusChanged, Sub() mostRunning = Math.Max(mostRunning, added.Where(Function(i) i.IsRunning).Count)
                                                                            Next
                                                                            Return added
                                                                        End Function)
                       UI.WaitFor(Function() items.All(Function(i) i.Status = DownloadStatus.Complete))
                       Assert.Equal(1, mostRunning)
                       ' Nor does the connection limit hold back any of the most the settings allow (100).
                       Assert.True(Net.ServicePointManager.FindServicePoint(New Uri(urls(0)), Net.WebRequest.DefaultWebProxy).ConnectionLimit >= 100)
                       Forget(items.ToArray)
                   End Sub, "DownloadMaxCount", 1, "DownloadAutoStart", True, "VideoFormatConfirm", False)
    End Sub

    <Fact>
    Public Sub ItemsPauseStartStopFailAndGoWhileRunning()
        WithConfig(Sub()
                       ' No room to run: a started item waits, and stopping it asks first.
                       Dim item As ctl_download_item = Queue("http://www.youtube.com/watch?v=rs_6ILi8IHn")
                       ' With DownloadAutoStart off, a new item stays Paused. With
                       ' DownloadMaxCount 0, starting it can only make it wait.
                       Assert.Equal(DownloadStatus.Paused, item.Status)
                       UI.Run(Sub() ClickOn(item.btnStartStop))
                       Assert.Equal(DownloadStatus.Waitting, item.Status)
                       ' Answered before the click, because the stop prompt opens modally inside
                       ' UI.Run. Cancel keeps the item waiting and OK pauses it.
                       UI.Answer(Of frmMessage)(Sub(f) ClickOn(f.btnCancel))
                       UI.Run(Sub() ClickOn(item.btnStartStop))
                       Assert.Equal(DownloadStatus.Waitting, item.Status)
                       UI.Answer(Of frmMessage)(Sub(f) ClickOn(f.btnOK))
                       UI.Run(Sub() ClickOn(item.btnStartStop))
                       Assert.Equal(DownloadStatus.Paused, item.Status)
                       Forget(item)

                       ' A page that can't be read ends in an error that the item shows and logs.
                       Config.DownloadMaxCount = 1
                       Dim failed As ctl_download_item = Queue("http://www.youtube.com/watch?v=noSuchVideo")
                       UI.Run(Sub() ClickOn(failed.btnStartStop))
                       WaitForStatus(failed, DownloadStatus.Error)
                       ' The error text shows both on the item's status label and in its log.
                       Assert.Contains("could not be read", UI.Run(Function() failed.lblStatus.Text))
                       Assert.Contains("could not be read", failed.Logs)

                       ' Taken out while it runs, the item's worker stops without its window.
                       Dim running As ctl_download_item = Queue("http://www.youtube.com/watch?v=qwK8jZfALhL")
                       UI.Run(Sub()
                                  ClickOn(running.btnStartStop)
                                  ClickOn(running.btnRemove)
                              End Sub)
                       ' The removed item's worker still writes to its log, and the last entry
                       ' must end in "stopped".
                       UI.WaitFor(Function() running.Logs.TrimEnd.EndsWith("stopped"))
                       ' Only the failed item is left to remove, because the running one is
                       ' already gone.
                       Forget(failed)
                   End Sub, "DownloadMaxCount", 0, "DownloadAutoStart", False, "DownloadStopConfirm", True, "DownloadDeleteConfirm", False, "VideoFormatConfirm", False)
    End Sub

    <Fact>
    Public Sub FormatChoiceOpensOnEachSitesTabAndGivesTheItemItsFormat()
        ' Links of these sites that no page answers: the items aren't started.
        Dim links As String() = {"http://www.dailymotion.com/video/formats", "http://vimeo.com/formats", "http://www.vevo.com/watch/formats", "http://v.youku.com/v_show/id_formats.html"}
        WithConfig(Sub()
                       ' The answers are kept in the order they were registered, and each is used
                       ' by one dialog. The Nth add is therefore answered by the Nth answer.
                       Dim shown As New List(Of String), chosen As New List(Of Integer)
                       For Each link As String In links
                           UI.Answer(Of frmVideoQualitySelect)(Sub(f)
                                                                   ' Exactly one site's tab may be visible for each
                                                                   ' link.
                                                                   Dim panel As Panel = {f.pYouTube, f.pDailymotion, f.pVimeo, f.pVevo, f.pYouKu}.Single(Function(p) p.Visible)
                                                                   shown.Add(panel.Name)
                                                                   Dim row As Control = panel.Controls(0)
                                                                   ' The rows are of different control types for each
                                                                   ' site, so VideoFormat is read by late binding.
                                                                   chosen.Add(CInt(CallByName(row, "VideoFormat", CallType.Get)))
                                                                   ClickOn(row)
                                                                   ClickOn(f.btnOK)
                                                               End Sub)
                       Next
                       Dim items As ctl_download_item() = links.Select(Function(l) Queue(l)).ToArray
                       Assert.Equal({"pDailymotion", "pVimeo", "pVevo", "pYouKu"}, shown)
                       ' Each item takes the format number picked for it, not the format in the
                       ' settings.
                       Assert.Equal(chosen, items.Select(Function(i) i.Format))
                       Assert.All(items, Sub(i) Assert.Equal(DownloadStatus.Paused, i.Status))
                       Forget(items)
                   End Sub, "VideoFormatConfirm", True, "DownloadAutoStart", False, "DailymotionVideoFormat", ApowersoftVideo.DailymotionVideoFormat.HD,
                   "VimeoVideoFormat", ApowersoftVideo.VimeoVideoFormat.original, "VevoVideoFormat", ApowersoftVideo.VevoVideoFromat.Flv, "YoukuVideoFormat", ApowersoftVideo.YoukuVideoFromat.Flv)
    End Sub

    <Fact>
    Public Sub FoundMediaIsFilteredByTheRecordSettingsAndHandedOver()
        WithConfig(Sub()
                       ' RecordSizeKB 500 is 512000 bytes. 511999 is refused and 512000 is wanted,
                       ' so the limit itself passes.
                       Assert.False(FoundMedia.IsWanted("http://media.example/a.mp4", 500 * 1024 - 1))
                       Assert.True(FoundMedia.IsWanted("http://media.example/a.mp4", 500 * 1024))
                       ' The exclusion list "swf, .flv" catches ".FLV" even in capitals, with a
                       ' query after it, and although the entry has a leading dot.
                       Assert.False(FoundMedia.IsWanted("http://media.example/a.FLV?x=1", 600000))
                       Config.RecordExcludeEnable = False
                       Assert.True(FoundMedia.IsWanted("http://media.example/a.flv", 600000))

                       ' Noticed but not queued while RecordAutoStart is off; queued without a notice.
                       Const url As String = "http://media.example/sample.3gp"
                       ' With RecordAutoStart off, a notice opens but nothing is queued.
                       UI.Run(Sub() FoundMedia.Notice(url, 600000))
                       Assert.Single(UI.OpenWindows(Of frmFoundMediaNotice), Function(f) f.rtbUrl.Text = url)
                       Assert.Null(ItemOf(url))
                       Config.RecordAutoStart = True
                       Config.RecordShowMediaFoundNotice = False
                       ' Any notice still open is waited out, so the next check only sees windows
                       ' opened by the second Notice.
                       UI.WaitFor(Function() Not UI.OpenWindows(Of frmFoundMediaNotice).Any)
                       ' The same address is queued now, because the first notice did not add it.
                       UI.Run(Sub() FoundMedia.Notice(url, 600000))
                       Assert.Empty(UI.OpenWindows(Of frmFoundMediaNotice))
                       Dim item As ctl_download_item = ItemOf(url)
                       Assert.Equal(DownloadType.Record, item.Type)
                       WaitForStatus(item, DownloadStatus.Complete)

                       ' A stream comes as the RTMP program's command; its address is noticed and
                       ' queued as an RTMP item, whatever the file-type exclusion.
                       Const stream As String = "rtmp://localhost:19364/live/nachrichten"
                       Config.RecordExcludeEnable = True
                       Config.RecordShowMediaFoundNotice = True
                       ' Only the address after -r is kept. It is shown and queued as RTMP,
                       ' although exclusion is on.
                       UI.Run(Sub() FoundMedia.Notice("rtmpdump -r " & stream, 600000))
                       Assert.Single(UI.OpenWindows(Of frmFoundMediaNotice), Function(f) f.rtbUrl.Text = stream)
                       Dim rtmp As ctl_download_item = ItemOf(stream)
                       Assert.Equal(DownloadType.RTMP, rtmp.Type)
                       WaitForStatus(rtmp, DownloadStatus.Complete)
                       Forget(item, rtmp)
                   End Sub, "RecordSizeKB", 500, "RecordExcludeEnable", True, "RecordExcludeFileType", "swf, .flv", "RecordAutoStart", False, "RecordShowMediaFoundNotice", True)
    End Sub

    <Fact>
    Public Sub TvListIsPutInPlaceWhenMissingAndFollowsTheLanguage()
        Dim main As frmMain = UI.Main()
        ' The TV list is moved aside, so Init finds none and has to write one.
        Dim kept As String = Config.fileTVList & ".kept"
        IO.File.Move(Config.fileTVList, kept)
        Try
            Dim titles = Function() main.PanelTV1.PanelChannels.Controls.OfType(Of ctl_tv_item).Select(Function(c) c.lblTitle.Text).ToArray
            WithConfig(Sub()
                           UI.Run(Sub() main.PanelTV1.Init())
                           Assert.True(IO.File.Exists(Config.fileTVList))
                           ' With TVLanguage German, the written list shows only its German
                           ' channel.
                           Assert.Equal({"Beispiel Nachrichten"}, UI.Run(titles))
                           ' Choosing a language in the box stores it in Config and reloads the
                           ' channels.
                           UI.Run(Sub() main.PanelTV1.cmbLanguage.SelectedItem = "18+")
                           Assert.Equal("18+", Config.TVLanguage)
                           Assert.Equal({"Example Night"}, UI.Run(titles))
                       End Sub, "TVLanguage", "German")
            ' Reloaded after WithConfig has restored the language, so the usual three channels are
            ' back for later tests.
            UI.Run(Sub() main.PanelTV1.Init())
            Assert.Equal({"Example News", "Example Music", "Example Sport"}, UI.Run(titles))
        Finally
            ' Even after a failed assertion, the written list is deleted and the kept one is put
            ' back.
            IO.File.Delete(Config.fileTVList)
            IO.File.Move(kept, Config.fileTVList)
        End Try
    End Sub

    <Fact>
    Public Sub RtmpItemsHandTheirStreamToTheRtmpProgram()
        Dim main As frmMain = UI.Main()
        ' Every channel except Example Music is taken, so items(0) is the news channel and
        ' items(1) the sport one.
        Dim channels As ctl_tv_item() = UI.Run(Function() main.PanelTV1.PanelChannels.Controls.OfType(Of ctl_tv_item).Where(Function(c) c.TVInfo.title <> "Example Music").ToArray)
        WithConfig(Sub() UI.Run(Sub() Array.ForEach(channels, Sub(c) ClickOn(c.btnDownload))), "DownloadShowTipsLiveTv", False)
        Dim items As ctl_download_item() = channels.Select(Function(c) ItemOf(c.TVInfo.link)).ToArray
        UI.WaitFor(Function() items.All(Function(i) i.Status = DownloadStatus.Complete))
        ' The log holds the command given to the dump program: the stream after -r, then the
        ' player, page and play path, and the output file in the download folder named after the
        ' channel.
        Assert.Contains("ApowersoftDump.dll -r ""rtmp://localhost:19361/live/news"" -W ""http://tv.example/player.swf"" -p ""http://tv.example/news"" -y ""news"" -o """ & Config.DownloadPath & "\Example News.flv""", items(0).Logs)
        Assert.Contains("-p ""http://tv.example/sport"" -o """, items(1).Logs)
        Forget(items)
    End Sub
End Class
