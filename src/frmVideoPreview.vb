' Shows a preview window for one selected video, with a strip of related videos drawn in an
' embedded web browser and a button to queue the current video for download. On Load, a background
' thread fetches the related-video listing for CurrentVideoEntry. Every form change it needs goes
' through the DoSomething delegate, which runs the named action on the form's thread. The
' load_html action turns the site-specific listing into <li> items, fills the player.html
' template, writes it to a temporary file and navigates the browser there. One timer fades the
' window in after Shown and fades it out before a close is allowed, and Opacity_Action holds which
' direction it runs.
Imports System.Xml
Imports ApowersoftVideo

Partial Public Class frmVideoPreview


#Region "Others"
    ''' <summary>
    ''' Created on first show and set back to Nothing when closed, so each show after a close builds
    ''' a new loading window. It is only touched inside Do_Something, on the form's thread.
    ''' </summary>
    Private loading_window As frmLoading = Nothing
    ''' <summary>
    ''' Direction of the TimerOpacity fade. Loading raises opacity toward the maximum, and Closing
    ''' lowers it and then closes the form. It starts as Loading, so the timer enabled in Me_Shown
    ''' fades the window in.
    ''' </summary>
    Private Opacity_Action As OpacityAction = OpacityAction.Loading
    ''' <summary>
    ''' An action name plus one loosely typed argument; Do_Something interprets Args for each
    ''' action, and the text actions call ToString on it.
    ''' </summary>
    Private Delegate Sub delegateDoSomething(ByVal ActionType As String, ByVal Args As Object)
    ''' <summary>
    ''' Held as a delegate instance so Invoke and BeginInvoke can marshal calls from the loader
    ''' thread onto the UI thread.
    ''' </summary>
    Private DoSomething As New delegateDoSomething(AddressOf Do_Something)
    ''' <summary>
    ''' Win32 imports used only by btnResize_MouseDown to hand a mouse press over to the window
    ''' manager.
    ''' </summary>
    <Runtime.InteropServices.DllImport("user32.dll")> Public Shared Function ReleaseCapture() As Boolean
    End Function
    <Runtime.InteropServices.DllImport("user32.dll")> Public Shared Function SendMessage(ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean
    End Function
    Private Const WM_SYSCOMMAND As Integer = &H112
#End Region


#Region "Change language now"
    ''' <summary>
    ''' Called from Me_Load. The captions are assigned before Align2RightWindow runs, so the layout
    ''' call sees the localized titles of both buttons.
    ''' </summary>
    Public Sub ChangeLanguageText()
        Me.Icon = App.appLogo
        btnClose.Title = Lang.btnClose
        btnDownloadThisVideo.Title = Lang.btnAddToDownload
        YouTubeDownloaderSuite.Lang.Layout.Align2RightWindow(MyForm1, btnClose, btnDownloadThisVideo, Nothing, Nothing, Nothing)
    End Sub
#End Region


#Region "显示 或者 关闭正在加载的窗口"
    ''' <summary>
    ''' Control.Invoke runs the action synchronously on the form's thread, so this works from the
    ''' loader thread or the UI thread. Any failure, such as a form without a handle, is only
    ''' logged.
    ''' </summary>
    Private Sub ShowLoadingWindow()
        Try
            Me.Invoke(Me.DoSomething, "show_loading_window", Nothing)
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub
    ''' <summary>
    ''' LoadHTML calls this on both its normal path and its failing path, so the loading window is
    ''' removed even when the listing could not be shown.
    ''' </summary>
    Private Sub CloseLoadingWindow()
        Try
            Me.Invoke(Me.DoSomething, "close_loading_window", Nothing)
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub
#End Region


#Region "窗口关闭时执行的操作"
    ''' <summary>
    ''' Gives the form a fade-out before it closes. The first close request is cancelled while
    ''' opacity is above one step, and TimerOpacity then lowers it. When the timer calls Close
    ''' again, opacity is at or below one step, so this handler lets the close through.
    ''' ShortcutKey.Disable therefore runs on each of these requests.
    ''' </summary>
    Private Sub Me_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ShortcutKey.Disable()
        Opacity_Action = OpacityAction.Closing
        TimerOpacity.Enabled = True
        If Me.Opacity > Func.OpacityStep Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub
#End Region


#Region "执行渐隐 或者 关闭动作"
    Private Sub TimerOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerOpacity.Tick
        Select Case Me.Opacity_Action
            Case OpacityAction.Loading
                ' Fading in does not clamp. The step that would reach or pass OpacityMax is
                ' discarded and the timer stops, so the window ends at the last value below the
                ' maximum, at most one step under it.
                Dim newOpacity As Double = Me.Opacity + Func.OpacityStep
                If newOpacity >= Func.OpacityMax Then
                    TimerOpacity.Enabled = False
                Else
                    Me.Opacity = newOpacity
                End If

            Case OpacityAction.Closing
                ' Each tick lowers opacity by one step. At or below one step the timer stops and
                ' calls Close, which Me_Closing now allows because its own threshold test passes.
                Me.Opacity = Me.Opacity - Func.OpacityStep
                If Me.Opacity <= Func.OpacityStep Then
                    TimerOpacity.Enabled = False
                    Me.Close()
                End If
        End Select
    End Sub
#End Region


#Region "调整窗口大小"
    Private Sub btnResize_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnResize.MouseDown
        ' Releasing the capture the button took on mouse-down lets the WM_SYSCOMMAND request sent
        ' to the form take over the press, so the window manager handles the drag that follows.
        ReleaseCapture()
        SendMessage(Me.Handle, WM_SYSCOMMAND, &HF008, 0)
    End Sub
#End Region

#Region "属性：CurrentVideoEntry, CurrentPlayVideoLink, CurrentPlayVideoTitle"
    ''' <summary>
    ''' Must be set by the caller before the form loads. LoadHTML does nothing when it is Nothing,
    ''' and load_html reads its Website and VideoID.
    ''' </summary>
    Public Property CurrentVideoEntry As SearchInfo.VideoEntry
    ''' <summary>
    ''' Link and title of the video the download button will queue. LoadHTML sets them from
    ''' CurrentVideoEntry, and ShowCurrentVideo replaces them.
    ''' </summary>
    Public Property CurrentPlayVideoLink As String = ""
    Public Property CurrentPlayVideoTitle As String = ""
#End Region


#Region "操作"
    ''' <summary>
    ''' Runs on the form's thread through the DoSomething delegate; ActionType picks the UI action
    ''' and Args carries its data. Unknown action names do nothing. Any exception, including one
    ''' raised while parsing a listing, is logged and ends the action; in load_html that means no
    ''' navigation happens, because navigation is its last step.
    ''' </summary>
    Private Sub Do_Something(ByVal ActionType As String, ByVal Args As Object)
        Try
            Select Case ActionType

                Case "show_title"
                    ' Args is the video title; the form caption and the custom title bar show the
                    ' same text.
                    Me.Text = Args.ToString
                    Me.MyForm1.Title = Me.Text

                Case "show_error_message"
                    Dim errmsg As String = Args.ToString
                    Tools.MsgBox.Show(errmsg, MsgboxType.Critical, False, False)

                Case "show_loading_window"
                    'To show loading window
                    Try
                        ' An existing window is reused. It is placed centred on this form and 40
                        ' pixels below centre, and it is owned by this form so it stays above the
                        ' preview.
                        If Me.loading_window Is Nothing Then Me.loading_window = New frmLoading(True)
                        With Me.loading_window
                            .Left = Me.Left + (Me.Width - .Width) / 2
                            .Top = Me.Top + (Me.Height - .Height) / 2 + 40
                            .Owner = Me
                            Tools.Shadow.CancelWindowShadow(Me.loading_window.Handle)
                            .Show()
                        End With
                    Catch ex As Exception
                        Tools.log(ex.ToString, True)
                    End Try
                Case "close_loading_window"
                    'To close loading window
                    Try
                        ' Closing twice does nothing extra, because the field is cleared after the
                        ' first close. The shadow is restored on frmMain, not on this form.
                        If Not Me.loading_window Is Nothing Then
                            Me.loading_window.Close()
                            Me.loading_window = Nothing
                            Tools.Shadow.SetWindowShadow(frmMain.Handle)
                        End If
                    Catch ex As Exception
                        Tools.log(ex.ToString, True)
                    End Try
                Case "load_html"
                    ' Args is the raw listing text fetched by LoadHTML, and its format depends on
                    ' CurrentVideoEntry.Website. It is empty when no related URL existed.
                    Dim html As String = Args.ToString
                    Dim html_path As String = ""
                    Dim swf_object As String = ""
                    Dim xml As New XmlDocument
                    ' swfObject.xml must hold a child of /Zenvitor named exactly as the Website
                    ' value's ToString. If that child is missing, the lookup yields Nothing and
                    ' the whole action ends in the Catch with no page loaded.
                    xml.Load(Tools.GetResource("swfObject.xml"))
                    ' The text under the matching /Zenvitor child is the embed template, whose
                    ' {width}, {height} and {video_id} markers are filled further down.
                    Dim swf_objects As XmlNode = xml.SelectSingleNode("/Zenvitor")
                    swf_object = swf_objects.Item(Me.CurrentVideoEntry.Website.ToString).InnerText.Trim

                    ' Every branch appends one <li> per video, with the same vid, title and link
                    ' attributes on the anchor. All values pass through HtmlText, so quotes and
                    ' angle brackets in titles cannot break the markup.
                    Dim added_items As New Text.StringBuilder
                    Select Case Me.CurrentVideoEntry.Website
                        Case SearchInfo.SearchFrom.YouTube
                            Dim objSI As SearchInfo = VideoSearch.ParseYouTubeDataJson(html)
                            If objSI IsNot Nothing AndAlso objSI.Entrys IsNot Nothing Then
                                For Each ve As SearchInfo.VideoEntry In objSI.Entrys
                                    Dim Statistics As String = ""
                                    ' The view count carries its own leading space, which is why
                                    ' this format writes {3}{4} with no separator. Entries without
                                    ' a count show only the duration.
                                    If Not ve.Statistics Is Nothing AndAlso Not ve.Statistics.viewCount = "" Then
                                        Statistics = " views: " & ve.Statistics.viewCount
                                    End If
                                    added_items.Append(String.Format("<li><a href=""javascript:void(0);"" vid=""{0}"" title=""{2}"" link=""{5}""><img src=""{1}"" title=""{3} | {2}""/></a><div class=""duration"">{3}{4}</div></li>", HtmlText(ve.VideoID), HtmlText(ve.ImageURL), HtmlText(ve.Title), HtmlText(ve.Duration), HtmlText(Statistics), HtmlText(ve.Link)))
                                Next
                            End If
                        Case SearchInfo.SearchFrom.RedTube
                            Dim img_url As String
                            Dim name As String
                            Dim link As String
                            Dim vid As String
                            Dim duration As String
                            Dim rating As String
                            Dim views As String
                            Dim tmpvideolink As String

                            ' XML listing: each /videos/video node must have an image child with a
                            ' src attribute, plus title, targeturl, duration, rating and views
                            ' attributes. If any is missing, the code throws and the whole listing
                            ' is dropped.
                            Dim dataXML As New XmlDocument
                            dataXML.Load(Tools.GetStreamFromString(html))
                            Dim alls As XmlNodeList = dataXML.SelectNodes("/videos/video")
                            For Each n As XmlNode In alls
                                img_url = n.Item("image").Attributes("src").Value.Trim
                                name = n.Attributes("title").Value
                                link = n.Attributes("targeturl").Value
                                ' vid is the first run of 5 to 10 digits in targeturl. The stored
                                ' link is rebuilt from a fixed site address plus that id rather
                                ' than copied from targeturl.
                                vid = Tools.regGet(link, "\d{5,10}")
                                duration = n.Attributes("duration").Value
                                rating = n.Attributes("rating").Value
                                views = n.Attributes("views").Value
                                If views <> "" Then views &= " views"
                                tmpvideolink = "http://redtube.com/" & vid
                                added_items.Append(String.Format("<li><a href=""javascript:void(0);"" vid=""{0}"" title=""{2}"" link=""{5}""><img src=""{1}"" title=""{3} | {2}""/></a><div class=""duration"">{3} {4}</div></li>", HtmlText(vid), HtmlText(img_url), HtmlText(name), HtmlText(duration), HtmlText(views), HtmlText(tmpvideolink)))
                            Next
                        Case SearchInfo.SearchFrom.Metacafe
                            ' Bracketed-array listing. Backslashes are removed first so escaped
                            ' quotes become plain quotes. Each [...] group, ending at its first
                            ' closing bracket, is one video whose quoted strings are, in order,
                            ' image, name, description, link and views. A group with fewer than
                            ' five quoted strings throws and aborts the listing.
                            html = html.Replace("\", "").Trim
                            Dim metacafe_list As ArrayList = Tools.regGetAll(html, "\[.*?\]")
                            For Each m As String In metacafe_list
                                Dim nm As String = m
                                nm = nm.Replace("[", "").Replace("]", "")
                                Dim ps As ArrayList = Tools.regGetAll(nm, """.*?""")
                                Dim img_url As String = ps(0).ToString.Replace("""", "")
                                Dim name As String = ps(1).ToString.Replace("""", "")
                                Dim descr As String = ps(2).ToString.Replace("""", "")
                                Dim link As String = ps(3).ToString.Replace("""", "")
                                Dim views As String = ps(4).ToString.Replace("""", "") & " views"
                                ' Rating is the first digits-dot-digits number in the group,
                                ' rounded to two places, so 3.8765 becomes rating:3.88. If
                                ' IsNumeric rejects the match, the text is used unchanged.
                                Dim rating As String = Tools.regGet(nm, "\d\.\d+")
                                If IsNumeric(rating) Then
                                    rating = "rating:" & Math.Round(Decimal.Parse(rating), 2).ToString
                                End If
                                Dim vid As String = Tools.regGet(link, "\d{5,10}")
                                added_items.Append(String.Format("<li><a href=""javascript:void(0);"" vid=""{0}"" title=""{2}"" link=""{6}""><img src=""{1}"" title=""{3} | {4} | {5} | {2}""/></a><div class=""duration"">{3}&nbsp;&nbsp;&nbsp;&nbsp;{4}</div></li>", HtmlText(vid), HtmlText(img_url), HtmlText(name), HtmlText(descr), HtmlText(rating), HtmlText(views), HtmlText(link)))
                            Next
                        Case SearchInfo.SearchFrom.Cliphoarder
                            ' Same bracketed format, but with four quoted fields. The brackets are
                            ' kept because the views pattern needs the closing one: a group ending
                            ' in 12,345] yields 12,345 views.
                            html = html.Replace("\", "").Trim
                            Dim cliphoarder_list As ArrayList = Tools.regGetAll(html, "\[.*?\]")
                            For Each m As String In cliphoarder_list
                                Dim ps As ArrayList = Tools.regGetAll(m, """.*?""")
                                Dim img_url As String = ps(0).ToString.Replace("""", "")
                                Dim name As String = ps(1).ToString.Replace("""", "")
                                Dim descr As String = ps(2).ToString.Replace("""", "")
                                Dim link As String = ps(3).ToString.Replace("""", "")
                                Dim views As String = Tools.regGet(m, "\d[\d\,]+]").Replace("]", "").Trim & " views"
                                Dim vid As String = ""
                                ' vid here is the first run of 8 to 15 digits in the link, and it
                                ' stays empty when there is no link.
                                If Not link = "" Then vid = Tools.regGet(link, "\d{8,15}")
                                added_items.Append(String.Format("<li><a href=""javascript:void(0);"" vid=""{0}"" title=""{2}"" link=""{5}""><img src=""{1}"" title=""{3} | {2}""/></a><div class=""duration"">{3} {4}</div></li>", HtmlText(vid), HtmlText(img_url), HtmlText(name), HtmlText(descr), HtmlText(views), HtmlText(link)))
                            Next
                        Case SearchInfo.SearchFrom.XVideos
                            ' Page scrape: anchor blocks with the videobox class and the rows of
                            ' the first matching results table are handled alike, anchors first.
                            Dim list_items As ArrayList = Tools.regGetAll(html, "<a class=""videobox""[\s\S]+?</a>")
                            Dim list_items_2 As ArrayList = Tools.regGetAll(Tools.regGet(html, "<table cellspacing='0' cellpadding='0'>[\s\S]+?</table>"), "<tr>[\s\S]+?</tr>")
                            list_items.AddRange(list_items_2)
                            For Each m As String In list_items
                                Dim img_url As String = Tools.getUrl(Tools.regGet(m, "src='http.*?jpg'"))
                                Dim link As String = Tools.getUrl(Tools.regGet(m, "href=""http.*?"""))
                                Dim duration As String = Tools.regGet(m, "\d+:[\d\:]+").Trim
                                ' The views text runs from Views: to the end of that line, with
                                ' tags stripped.
                                Dim views As String = Tools.RemoveHtmlTags(Tools.regGet(m, "[Vv]iews:.*"))
                                Dim name As String = ""
                                Dim arrLink() As String = link.Split("/")
                                For i As Integer = arrLink.Length - 1 To 0 Step -1
                                    If Not arrLink(i).Trim = "" Then
                                        name = arrLink(i).Trim
                                        name = name.Replace("_", " ")
                                        Exit For
                                    End If
                                Next
                                Dim vid As String = ""
                                If Not link = "" Then vid = Tools.regGet(link, "\d{5,10}")
                                added_items.Append(String.Format("<li><a href=""javascript:void(0);"" vid=""{0}"" title=""{2}"" link=""{5}""><img src=""{1}"" title=""{3} | {2}""/></a><div class=""duration"">{3} {4}</div></li>", HtmlText(vid), HtmlText(img_url), HtmlText(name), HtmlText(duration), HtmlText(views), HtmlText(link)))
                            Next
                        Case SearchInfo.SearchFrom.XHamster
                            ' Gallery-item scrape: each div block gives one video. The first
                            ' http...jpg address is the thumbnail and the alt text is the name.
                            ' The relative href is joined to a fixed site address, and vid is the
                            ' digits of the gid attribute.
                            For Each m As String In Tools.regGetAll(html, "<div\s+class=""contents_gallery_item""[\s\S]+?</div>")
                                Dim img_url As String = Tools.regGet(m, "http.*?jpg")
                                Dim name As String = Tools.regGet(m, "alt="".*?""").Replace("alt=", "").Replace("""", "").Trim
                                Dim duration As String = Tools.regGet(m, "\d+:[\d\:]+").Trim
                                Dim link As String = "http://www.pornerbros.com" & Tools.regGet(m, "href="".*?""").Replace("""", "").Replace("href=", "")
                                Dim views As String = Tools.RemoveHtmlTags(Tools.regGet(m, "<span.*contents_gallery_views[\s\S]+?</span>")).Trim
                                Dim vid As String = Tools.regGet(Tools.regGet(m, "gid="".*?"""), "\d+")
                                added_items.Append(String.Format("<li><a href=""javascript:void(0);"" vid=""{0}"" title=""{2}"" link=""{5}""><img src=""{1}"" title=""{3} | {2}""/></a><div class=""duration"">{3} {4}</div></li>", HtmlText(vid), HtmlText(img_url), HtmlText(name), HtmlText(duration), HtmlText(views), HtmlText(link)))
                            Next
                        Case SearchInfo.SearchFrom.DrTuber
                            ' Parsed by VideoSearch. This format shows only the duration under the
                            ' thumbnail and puts Pubdate in the image tooltip.
                            Dim objSI As SearchInfo = VideoSearch.ParseDrTuberDataHTML(html)
                            For Each ve As SearchInfo.VideoEntry In objSI.Entrys
                                added_items.Append(String.Format("<li><a href=""javascript:void(0);"" vid=""{0}"" title=""{2}"" link=""{5}""><img src=""{1}"" title=""{4} | {2}""/></a><div class=""duration"">{3}</div></li>", HtmlText(ve.VideoID), HtmlText(ve.ImageURL), HtmlText(ve.Title), HtmlText(ve.Duration), HtmlText(ve.Pubdate), HtmlText(ve.Link)))
                            Next
                        Case SearchInfo.SearchFrom.GayTube
                            ' List-item scrape: every <li> block is taken. The link is searched
                            ' only among hrefs under the site's media path, and the name comes
                            ' from its last path segment, as in the page-scrape branch.
                            For Each m As String In Tools.regGetAll(html, "<li>[\s\S]+?</li>")
                                Dim img_url As String = Tools.getUrl(Tools.regGet(m, "src='http.*?jpg'"))
                                Dim link As String = Tools.getUrl(Tools.regGet(m, "href=""http://www.gaytube.com/media.*?"""))
                                Dim duration As String = Tools.regGet(m, "\d+:[\d\:]+").Trim
                                ' The views text is everything on the line up to its last
                                ' occurrence of views.
                                Dim views As String = Tools.regGet(m, ".*views").Trim
                                Dim name As String = ""
                                Dim arrLink() As String = link.Split("/")
                                For i As Integer = arrLink.Length - 1 To 0 Step -1
                                    If Not arrLink(i).Trim = "" Then
                                        name = arrLink(i).Trim
                                        name = name.Replace("_", " ")
                                        Exit For
                                    End If
                                Next
                                Dim vid As String = ""
                                If Not link = "" Then vid = Tools.regGet(link, "\d{5,10}")
                                added_items.Append(String.Format("<li><a href=""javascript:void(0);"" vid=""{0}"" title=""{2}"" link=""{5}""><img src=""{1}"" title=""{3} | {2}""/></a><div class=""duration"">{3} {4}</div></li>", HtmlText(vid), HtmlText(img_url), HtmlText(name), HtmlText(duration), HtmlText(views), HtmlText(link)))
                            Next
                    End Select
                    ' Fixed player size, substituted as text into both the page and the embed
                    ' template.
                    Dim okWidth As Integer = 842
                    Dim okHeight As Integer = 480
                    Dim okBoxWidth As Integer = 5000
                    Dim tbox As ArrayList = Tools.regGetAll(added_items.ToString, "<li>.*?</li>")
                    ' The thumbnail strip is 140 pixels per generated item plus 100, so 20 items
                    ' give 2,900.
                    okBoxWidth = tbox.Count * 140 + 100

                    html_path = Tools.GetStringFromStream(Tools.GetResource("player.html"))
                    ' The template placeholders are filled in order. The {video_object} copy is
                    ' inserted before swf_object is filled, so it keeps its {width}, {height} and
                    ' {video_id} markers. Only the copy placed at {init_video_object} gets the
                    ' size and the HTML-encoded VideoID.
                    html_path = html_path.Replace("{video_items}", added_items.ToString)
                    html_path = html_path.Replace("{init_video_title}", HtmlText(Me.CurrentPlayVideoTitle))
                    html_path = html_path.Replace("{video_object}", swf_object)
                    html_path = html_path.Replace("{video_width}", okWidth)
                    html_path = html_path.Replace("{video_height}", okHeight)
                    html_path = html_path.Replace("{showbox_width}", okBoxWidth)
                    swf_object = swf_object.Replace("{width}", okWidth)
                    swf_object = swf_object.Replace("{height}", okHeight)
                    swf_object = swf_object.Replace("{video_id}", HtmlText(Me.CurrentVideoEntry.VideoID))
                    html_path = html_path.Replace("{init_video_object}", swf_object)

                    ' Each load writes a new randomly named page under Config.dirTemp, and the
                    ' browser navigates to that file instead of receiving the text as a stream, as
                    ' Me_Load does.
                    Dim temp_file As String = Config.dirTemp & "\" & IO.Path.GetRandomFileName & ".html"
                    IO.File.WriteAllText(temp_file, html_path)

                    wb.Navigate(temp_file)
            End Select
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub
    Private Shared Function HtmlText(ByVal value As Object) As String
        ' Convert.ToString turns Nothing into an empty string, so missing fields encode to empty
        ' attribute values instead of throwing.
        Return System.Net.WebUtility.HtmlEncode(Convert.ToString(value))
    End Function
    ''' <summary>
    ''' Runs on the thread started in Me_Load, so every form change goes through Invoke or
    ''' BeginInvoke.
    ''' </summary>
    Private Sub LoadHTML()
        Try
            If Not Me.CurrentVideoEntry Is Nothing Then
                ' Posted, not Invoked: Mono runs an Invoke made during Load on this thread.
                Me.BeginInvoke(Me.DoSomething, "show_title", Me.CurrentVideoEntry.Title)
                Me.CurrentPlayVideoLink = Me.CurrentVideoEntry.Link
                Me.CurrentPlayVideoTitle = Me.CurrentVideoEntry.Title

                'Download html
                Dim url As String = Me.CurrentVideoEntry.RelatedURL
                ' A YouTube entry without RelatedURL gets one built from its VideoID. Other sites
                ' with no URL fall through to load_html with empty text.
                If String.IsNullOrEmpty(url) AndAlso Me.CurrentVideoEntry.Website = SearchInfo.SearchFrom.YouTube Then
                    url = VideoSearch.BuildYouTubeRelatedUrl(Me.CurrentVideoEntry.VideoID)
                End If
                Dim html As String = ""
                If url <> "" Then
                    html = VideoSearch.GetHtmlFromCache(url)
                    ' An empty result, or one starting with Exception: or Error:, is shown as an
                    ' error message instead of being parsed. The loading window is closed either
                    ' way.
                    If html = "" Or html.StartsWith("Exception:") Or html.StartsWith("Error:") Then
                        Me.Invoke(Me.DoSomething, "show_error_message", html)
                    Else
                        Me.Invoke(Me.DoSomething, "load_html", html)
                    End If
                Else
                    Me.Invoke(Me.DoSomething, "load_html", "")
                End If

                CloseLoadingWindow()
            End If
        Catch ex As Exception
            Tools.log(ex.ToString, True)
            CloseLoadingWindow()
        End Try
    End Sub
#End Region


#Region "IWebBrowser 交互"
    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Exposes this form to page script through window.external before any page loads. It then
        ' shows a placeholder page built from init_web_page.html, with {ImagePath} pointing at the
        ' local web resource folder.
        wb.ObjectForScripting = Me
        ShortcutKey.Enable()
        Dim def_html As String = Tools.GetStringFromStream(Tools.GetResource("init_web_page.html"))
        Dim dirWebResourceURL As String = Tools.GetURLFromFilePath(Config.dirWebResource)
        def_html = def_html.Replace("{ImagePath}", dirWebResourceURL)
        wb.DocumentStream = Tools.GetStreamFromString(def_html)

        ' The listing is fetched off the UI thread, and its results reach the form only through
        ' the DoSomething delegate. That thread also closes the loading window shown below when it
        ' finishes.
        Dim t As New System.Threading.Thread(AddressOf LoadHTML)
        t.Start()

        ChangeLanguageText()

        ShowLoadingWindow()
    End Sub

    Private Sub Me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Starts the fade-in; Opacity_Action is still Loading at this point.
        TimerOpacity.Enabled = True
    End Sub
    Private Sub btnClose_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MyClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reachable from page script through ObjectForScripting. It updates the caption and the link
    ''' and title that the download button uses.
    ''' </summary>
    Public Sub ShowCurrentVideo(ByVal id As String, ByVal link As String, ByVal vtitle As String)
        Me.CurrentPlayVideoLink = link
        Me.CurrentPlayVideoTitle = vtitle
        Me.Text = vtitle
        Me.MyForm1.Title = Me.Text
    End Sub

    Private Sub btnDownloadThisVideo_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDownloadThisVideo.MyClick
        ' Queues whatever link ShowCurrentVideo or LoadHTML stored last. If AddToDownload returns
        ' False, this is reported as a duplicate, with the title substituted for [#Title#].
        Dim vlink As String = Me.CurrentPlayVideoLink
        With frmMain.PanelDownload1
            If .AddToDownload(DownloadType.URL, vlink, Me.CurrentPlayVideoTitle) Then
                If Config.DownloadShowTipsSearch Then
                    Dim pt As Point = Me.PointToScreen(Me.btnDownloadThisVideo.Location)
                    Dim f As New frmAdd2DownloadSuccess()
                    With f
                        ' The tip's right edge sits 20 pixels right of the button's centre, and
                        ' its bottom edge at the button's vertical centre. For a 300-pixel tip, a
                        ' 100-pixel button and pt.X of 500, Left is 500 - 300 + 50 + 20 = 270.
                        .Left = pt.X - .Width + (Me.btnDownloadThisVideo.Width / 2) + 20
                        .Top = pt.Y - .Height + (Me.btnDownloadThisVideo.Height / 2)
                        .Orientation = Orientation.Bottom
                        .Owner = frmMain
                        .ShowDialog()
                        ' Ticking the tip's check box turns these tips off for later downloads.
                        Config.DownloadShowTipsSearch = Not .isChecked
                        .Dispose()
                    End With
                End If
            Else
                Dim msg As String = Lang.commDuplicateDownload.Replace("[#Title#]", Me.CurrentPlayVideoTitle)
                Tools.MsgBox.Show(msg, MsgboxType.Critical)
            End If
        End With
    End Sub

    Private Sub wb_NewWindow(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles wb.NewWindow
        ' Cancels every new-window request from the page, so links that would open a window stay
        ' inside the preview.
        e.Cancel = True
    End Sub

#End Region


End Class
