Imports ApowersoftVideo

''' <summary>
''' The download list: queued links download at most Config.DownloadMaxCount at a time, the rest
''' wait. The navigation above filters All, Downloading and Completed.
''' </summary>
Public Class PanelDownload

    ''' <summary>
    ''' Starts at All to match NavAll, which Init checks. Nav_MyClick changes it and ApplyFilter
    ''' reads it.
    ''' </summary>
    Private currentFilter As CurrentDownloadTab = CurrentDownloadTab.All
    ''' <summary>
    ''' MP3 conversions finished since frmConvert_Finished last told of them.
    ''' </summary>
    Private convertedCount As Integer = 0

    ''' <summary>
    ''' Evaluated lazily over PanelItems on each use, in the order the items were added, which is
    ''' also the order in which StartWaiting starts waiting items.
    ''' </summary>
    Private ReadOnly Property Items As IEnumerable(Of ctl_download_item)
        Get
            Return PanelItems.Controls.OfType(Of ctl_download_item)()
        End Get
    End Property

    Public Sub Init()
        NavAll.Checked = True
        InitSupportedWebsite()
        ChangeLanguageText()
        UpdateCounts()
    End Sub

    Public Sub ChangeLanguageText()
        NavAll.Title = Lang.downloadAll
        NavDownloading.Title = Lang.downloadDownloading
        NavCompleted.Title = Lang.downloadCompleted
        btnAdd.Title = Lang.btnAddToDownload
        MySource1.ChangeLanguageText()
        For Each item As ctl_download_item In Items
            item.ChangeLanguageText()
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the list of supported sites, which leaves out adult sites while they are disabled.
    ''' </summary>
    Public Sub InitSupportedWebsite()
        MySource1.Init()
    End Sub

    ''' <summary>
    ''' True while the link is not yet in the list, so it may be queued.
    ''' </summary>
    Public Function IsNewLink(ByVal url As String) As Boolean
        ' Compared by exact, case-sensitive string equality, so the same address with a trailing
        ' slash counts as new. btnAdd trims the text before asking.
        Return Not Items.Any(Function(i) i.URL = url)
    End Function

    ''' <summary>
    ''' Queues a link; False when it is in the list already, or when its format choice is cancelled.
    ''' A link of a site with format choices asks for the format first while
    ''' Config.VideoFormatConfirm. An RTMP item takes the stream's swf, page and play path.
    ''' </summary>
    Public Function AddToDownload(ByVal type As DownloadType, ByVal url As String, ByVal title As String, Optional ByVal image As Image = Nothing, Optional ByVal swfUrl As String = "", Optional ByVal pageUrl As String = "", Optional ByVal playPath As String = "", Optional ByVal imageUrl As String = "") As Boolean
        ' The duplicate check comes before the item is built, so a repeated link creates nothing.
        If Not IsNewLink(url) Then Return False
        Dim item As New ctl_download_item(type, url, title, image)
        item.SwfUrl = swfUrl
        item.PageUrl = pageUrl
        item.PlayPath = playPath
        ' Only URL items get a format choice; Record and RTMP items skip it. A cancelled item was
        ' never added, so disposing it is all the cleanup needed.
        If type = DownloadType.URL AndAlso Not ChooseFormat(item) Then
            item.Dispose()
            Return False
        End If
        ' Handlers are attached and the item is added before Status is set. A StatusChanged raised
        ' by that assignment then finds the item in Items for the counts and for StartWaiting.
        AddHandler item.StatusChanged, AddressOf Item_StatusChanged
        AddHandler item.RemoveClicked, AddressOf Item_RemoveClicked
        PanelItems.Controls.Add(item)
        item.Status = If(Config.DownloadAutoStart, DownloadStatus.Waitting, DownloadStatus.Paused)
        Return True
    End Function

    ''' <summary>
    ''' False when the format choice is cancelled.
    ''' </summary>
    Private Function ChooseFormat(ByVal item As ctl_download_item) As Boolean
        ' The site comes from the supported-site table at the index CheckVideoType gives, lowered.
        ' Each enum member matches by prefix: a site "abc.com" matches a member named Abc. A link
        ' of no listed site returns True with the item's format untouched.
        Dim site As String = Func.AV.AllSupportedWebsites(Func.AV.CheckVideoType(item.URL)).ToLower
        For Each web As VideoFormatWebsites In [Enum].GetValues(GetType(VideoFormatWebsites))
            If Not site.StartsWith(web.ToString.ToLower & ".") Then Continue For
            ' Formats are read from Config after this either way, so with the confirmation off the
            ' saved choice is used. Only a result other than OK cancels.
            If Config.VideoFormatConfirm Then
                Using f As New frmVideoQualitySelect(web)
                    If f.ShowDialog(frmMain) <> DialogResult.OK Then Return False
                End Using
            End If
            Select Case web
                Case VideoFormatWebsites.YouTube
                    item.Format = Config.YouTubeVideoFormat
                    ' ToMP3 is True only for the audio choice. Item_StatusChanged counts such
                    ' items as conversions once they complete.
                    item.ToMP3 = (Config.YouTubeVideoFormat = YouTubeVideoFormat.mp3_audio)
                    ' Resolution is set only for these formats; for others the item keeps its own.
                    Select Case Config.YouTubeVideoFormat
                        Case YouTubeVideoFormat.HD : item.Resolution = Config.YouTubeHDResolution
                        Case YouTubeVideoFormat.WebM : item.Resolution = Config.YouTubeWEBMResolution
                        Case YouTubeVideoFormat.FLV : item.Resolution = Config.YouTubeFLVResolution
                        Case YouTubeVideoFormat._3GP : item.Resolution = Config.YouTube3GPResolution
                        Case YouTubeVideoFormat._3D : item.Resolution = Config.YouTube3DResolution
                    End Select
                Case VideoFormatWebsites.Dailymotion : item.Format = Config.DailymotionVideoFormat
                Case VideoFormatWebsites.Vimeo : item.Format = Config.VimeoVideoFormat
                Case VideoFormatWebsites.VEVO : item.Format = Config.VevoVideoFormat
                Case VideoFormatWebsites.YouKu : item.Format = Config.YoukuVideoFormat
            End Select
        Next
        Return True
    End Function

    ''' <summary>
    ''' Starts waiting items, in list order, while fewer than Config.DownloadMaxCount run.
    ''' </summary>
    Private Sub StartWaiting()
        ' Running items are counted once, and the count is kept locally as items start. Waiting
        ' items are copied first, since starting one changes its status under the Where. Example:
        ' with a maximum of 2, one running and three waiting, only the first waiting item starts.
        Dim running As Integer = Items.Count(Function(i) i.IsRunning)
        For Each item As ctl_download_item In Items.Where(Function(i) i.Status = DownloadStatus.Waitting).ToList
            If running >= Config.DownloadMaxCount Then Exit For
            item.StartDownload()
            running += 1
        Next
    End Sub

    Private Sub Item_StatusChanged(ByVal item As ctl_download_item)
        UpdateCounts()
        ApplyFilter(item)
        ' Running items return here, so only an item that is not running leads on to StartWaiting.
        If item.IsRunning Then Return
        If item.Status = DownloadStatus.Complete AndAlso item.ToMP3 Then
            convertedCount += 1
            ' The dialog waits until no item is Converting, so a batch is reported once. If three
            ' MP3 items finish, the first two while the third converts, one dialog shows 3. While
            ' the prompt is off, the count keeps growing and a later prompt includes those.
            If Config.ConvertFinishedPrompt AndAlso Not Items.Any(Function(i) i.Status = DownloadStatus.Converting) Then
                Dim f As New frmConvert_Finished(frmMain, convertedCount)
                convertedCount = 0
                f.Show()
            End If
        End If
        StartWaiting()
    End Sub

    Private Sub Item_RemoveClicked(ByVal item As ctl_download_item)
        If Config.DownloadDeleteConfirm AndAlso Tools.MsgBox.Show(Lang.downloadDeleteConfirm.Replace("[#Title#]", item.lblTitle.Text), MsgboxType.Query) <> DialogResult.OK Then Return
        ' The download is stopped before its file is deleted and its control removed.
        item.StopDownload()
        If Config.DownloadDeleteFromDisk AndAlso item.FileName <> "" AndAlso IO.File.Exists(item.FileName) Then IO.File.Delete(item.FileName)
        PanelItems.Controls.Remove(item)
        item.Dispose()
        UpdateCounts()
        ' Removing an item may free a slot, so waiting items get their turn.
        StartWaiting()
    End Sub

    Private Sub UpdateCounts()
        NavAll.Count = Items.Count
        NavCompleted.Count = Items.Count(Function(i) i.Status = DownloadStatus.Complete)
        ' Everything not Complete counts as downloading, paused and waiting items too, matching
        ' ApplyFilter. E.g. 5 items with 2 complete give 3, which the main window's NavDownload
        ' also shows.
        NavDownloading.Count = NavAll.Count - NavCompleted.Count
        frmMain.NavDownload.Count = NavDownloading.Count
    End Sub

    Private Sub ApplyFilter(ByVal item As ctl_download_item)
        Select Case currentFilter
            ' Items are hidden, not removed, so switching tabs shows them again unchanged.
            Case CurrentDownloadTab.Downloading : item.Visible = item.Status <> DownloadStatus.Complete
            Case CurrentDownloadTab.Completed : item.Visible = item.Status = DownloadStatus.Complete
            Case Else : item.Visible = True
        End Select
    End Sub

    Private Sub Nav_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NavAll.MyClick, NavDownloading.MyClick, NavCompleted.MyClick
        Dim nav As ctl_download_nav = sender
        currentFilter = nav.TabType
        For Each n As ctl_download_nav In New ctl_download_nav() {NavAll, NavDownloading, NavCompleted}
            ' The clicked nav's own Checked is not touched here; only the others are cleared.
            If n IsNot nav Then n.Checked = False
        Next
        For Each item As ctl_download_item In Items
            ApplyFilter(item)
        Next
    End Sub

    Private Sub txtLink_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLink.TextChanged
        MySource1.CheckVideoType(txtLink.Text.Trim)
    End Sub

    Private Sub btnAdd_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.MyClick
        Dim url As String = txtLink.Text.Trim
        ' A result of 0 marks a link of no supported site, and the click does nothing.
        If MySource1.CheckVideoType(url) = 0 Then Return
        If Not IsNewLink(url) Then
            ' Checked here as well as in AddToDownload, so a duplicate gets a message rather than
            ' a silent False.
            Tools.MsgBox.Show(Lang.commDuplicateDownload.Replace("[#Title#]", url), MsgboxType.Critical)
        ElseIf AddToDownload(DownloadType.URL, url, "") Then
            ' The box is cleared only when the link was queued, so a cancelled format choice
            ' leaves the text for another try.
            txtLink.Text = ""
        End If
    End Sub
End Class
