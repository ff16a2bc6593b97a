' Stand-in for the maker's video library (ApowersoftVideo), which can't be had here.
Imports System.Net
Imports System.Text.RegularExpressions
Imports System.Xml

Namespace ApowersoftVideo

    Public Enum SearchVideoQualityType
        All
        High
    End Enum

    Public Enum SearchVideoDuration
        All
        [Short]
        Medium
        [Long]
    End Enum

    Public Enum SearchVideoLastUpdate
        All
        Day
        Week
        Month
    End Enum

    ' Two spellings of one format share one value: the designers set one, the code compares the other.
    Public Enum YouTubeVideoFormat
        original = 0
        MP4 = 0
        FMT_18 = 0
        mp4_1080P = 1
        HD = 1
        FMT_22 = 1
        webm_1080P = 2
        WebM = 2
        flv_480P = 3
        FLV = 3
        FMT_34 = 3
        FMT_35 = 3
        mp4_240P = 4
        _3GP = 4
        mp4_720P_3D = 5
        _3D = 5
        _4K = 6
        mp3_audio = 7
    End Enum

    Public Enum DailymotionVideoFormat
        original = 0
        HD = 0
        dy1080p = 0
        x264_720 = 1
        dy720p = 1
        x264_480 = 2
        dy480p = 2
        x264_380 = 3
        dy380p = 3
        mp4_720 = 4
        dy240p = 4
    End Enum

    Public Enum VimeoVideoFormat
        original = 0
        Médium = 0
        v360p = 0
        mp4_720P = 1
        v720p = 1
        mp4_1080P = 2
        v270p = 3
    End Enum

    ' VEVO and YouKu rows are vimeo rows, so these take the VimeoVideoFormat values.
    Public Enum VevoVideoFromat
        Flv = 0
        Mp4_720P = 1
        Mp4_1080P = 2
    End Enum

    Public Enum YoukuVideoFromat
        Flv = 0
        Mp4_720P = 1
        Mp4_1080P = 2
    End Enum

    Public Class SearchInfo
        Public Enum SearchFrom
            File
            YouTube
            RedTube
            Metacafe
            Cliphoarder
            XVideos
            XHamster
            DrTuber
            GayTube
        End Enum

        Public Class VideoStatistics
            Public Property viewCount As String = ""
            Public Property favoriteCount As String = ""
            Public Property numLikes As String = ""
            Public Property numDislikes As String = ""
            Public Property rating_numRaters As String = ""
            Public Property rating_average As String = ""
        End Class

        Public Class VideoEntry
            Public Property VideoID As String = ""
            Public Property Link As String = ""
            Public Property Title As String = ""
            Public Property Description As String = ""
            Public Property Category As String = ""
            Public Property Duration As String = ""
            Public Property Pubdate As String = ""
            Public Property Image As Image = Nothing
            Public Property ImageURL As String = ""
            Public Property RelatedURL As String = ""
            Public Property Website As SearchFrom = SearchFrom.YouTube
            Public Property Statistics As VideoStatistics = Nothing
        End Class

        Public Property Entrys As VideoEntry() = New VideoEntry() {}
        Public Property TotalResults As Integer = 0
        Public Property CurrentPage As Integer = 1
        Public Property ItemsPerPage As Integer = 20
        Public Property NextPage As Integer = 2
    End Class

    ''' <summary>Searches the sample catalogue and reads the channel and related-video feeds.</summary>
    Public Class VideoSearch
        ''' <summary>The catalogue (XML, catalogue/video) that GetSearchResult searches: the environment
        ''' variable VIDEO_CATALOGUE when set, else catalogue.xml next to this assembly (CodeBase is
        ''' where it was loaded from even when a test runner shadow-copies it).</summary>
        Public Shared Property CatalogueFile As String = If(Environment.GetEnvironmentVariable("VIDEO_CATALOGUE"),
            IO.Path.Combine(IO.Path.GetDirectoryName(New Uri(GetType(VideoSearch).Assembly.CodeBase).LocalPath), "catalogue.xml"))

        Private Shared ReadOnly HtmlCache As New Hashtable

        ''' <summary>
        ''' The page-th page (20 a page) of the catalogue's videos whose title or description holds
        ''' every word of key, filtered by quality, duration (Short under 4 min, Medium 4-20, Long
        ''' over 20), age, search-language id ("" = any) and category ("" = any). Nothing when
        ''' nothing matches. The catalogue is the only source searched, whatever from says.
        ''' </summary>
        Public Function GetSearchResult(ByVal from As SearchInfo.SearchFrom, ByVal key As String, ByVal page As Integer, ByVal quality As SearchVideoQualityType, ByVal duration As SearchVideoDuration, ByVal lastUpdate As SearchVideoLastUpdate, ByVal language As String, ByVal category As String) As SearchInfo
            Dim words As String() = key.ToLower.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            Dim maxAge As Integer() = {Integer.MaxValue, 0, 7, 31}
            Dim found As New List(Of SearchInfo.VideoEntry)
            Dim doc As New XmlDocument
            doc.Load(CatalogueFile)
            For Each v As XmlElement In doc.SelectNodes("/catalogue/video")
                Dim text As String = (v.GetAttribute("title") & " " & v.GetAttribute("description")).ToLower
                Dim seconds As Integer = CInt(v.GetAttribute("duration"))
                Dim age As Integer = CInt(v.GetAttribute("age"))
                If Not words.All(Function(w) text.Contains(w)) Then Continue For
                If quality = SearchVideoQualityType.High AndAlso v.GetAttribute("hd") <> "1" Then Continue For
                If duration = SearchVideoDuration.Short AndAlso seconds >= 240 Then Continue For
                If duration = SearchVideoDuration.Medium AndAlso (seconds < 240 OrElse seconds > 1200) Then Continue For
                If duration = SearchVideoDuration.Long AndAlso seconds <= 1200 Then Continue For
                If age > maxAge(lastUpdate) Then Continue For
                If language <> "" AndAlso v.GetAttribute("lang") <> language Then Continue For
                If category <> "" AndAlso v.GetAttribute("category") <> category Then Continue For
                found.Add(MakeEntry(v.GetAttribute("id"), v.GetAttribute("title"), v.GetAttribute("description"), v.GetAttribute("category"),
                                    seconds, Date.Today.AddDays(-age).ToString("yyyy-MM-dd"), v.GetAttribute("views"), v.GetAttribute("favorites"),
                                    v.GetAttribute("likes"), v.GetAttribute("dislikes")))
            Next
            If found.Count = 0 Then Return Nothing
            Dim result As New SearchInfo With {.TotalResults = found.Count, .CurrentPage = page, .NextPage = page + 1}
            result.Entrys = found.Skip((page - 1) * result.ItemsPerPage).Take(result.ItemsPerPage).ToArray
            Return result
        End Function

        ''' <summary>A YouTube video entry; its link and thumbnail are built from the id.</summary>
        Private Shared Function MakeEntry(ByVal id As String, ByVal title As String, ByVal description As String, ByVal category As String, ByVal seconds As Integer, ByVal pubdate As String, ByVal views As String, ByVal favorites As String, ByVal likes As String, ByVal dislikes As String) As SearchInfo.VideoEntry
            Return New SearchInfo.VideoEntry With {.VideoID = id, .Website = SearchInfo.SearchFrom.YouTube, .Title = title, .Description = description,
                .Category = category, .Duration = String.Format("{0}:{1:00}", seconds \ 60, seconds Mod 60), .Pubdate = pubdate,
                .Link = "http://www.youtube.com/watch?v=" & id, .ImageURL = "http://i.ytimg.com/vi/" & id & "/default.jpg",
                .Statistics = New SearchInfo.VideoStatistics With {.viewCount = views, .favoriteCount = favorites, .numLikes = likes, .numDislikes = dislikes}}
        End Function

        ''' <summary>A channel feed's address asking for JSON (and for key's videos when key isn't empty).</summary>
        Public Shared Function BuildYouTubeRSSUrl(ByVal url As String, ByVal key As String) As String
            Return url & "?alt=json&max-results=20" & If(key = "", "", "&q=" & Uri.EscapeDataString(key))
        End Function
        Public Shared Function BuildYouTubeRelatedUrl(ByVal videoId As String) As String
            Return "http://gdata.youtube.com/feeds/api/videos/" & videoId & "/related?alt=json"
        End Function

        ''' <summary>HTTP GET through WebRequest (so the proxy setting applies), kept per address. A
        ''' failure returns "Exception:" and its message.</summary>
        Public Shared Function GetHtmlFromCache(ByVal url As String) As String
            SyncLock HtmlCache
                If HtmlCache.ContainsKey(url) Then Return HtmlCache(url)
            End SyncLock
            Try
                Dim html As String = HttpGet(url)
                SyncLock HtmlCache
                    HtmlCache(url) = html
                End SyncLock
                Return html
            Catch ex As Exception
                Return "Exception:" & ex.Message
            End Try
        End Function

        Friend Shared Function HttpGet(ByVal url As String) As String
            Using response As WebResponse = WebRequest.Create(url).GetResponse(),
                  reader As New IO.StreamReader(response.GetResponseStream(), Text.Encoding.UTF8)
                Return reader.ReadToEnd
            End Using
        End Function

        ''' <summary>
        ''' Reads a JSON feed {"feed": {"entry": [{"id", "title", "description", "category",
        ''' "duration" (seconds), "published", "viewCount", "favoriteCount", "numLikes",
        ''' "numDislikes"}, ...]}}. Nothing when the text isn't such a feed.
        ''' </summary>
        Public Shared Function ParseYouTubeDataJson(ByVal html As String) As SearchInfo
            Try
                Dim feed = New Web.Script.Serialization.JavaScriptSerializer().DeserializeObject(html)("feed")
                Dim entries As New List(Of SearchInfo.VideoEntry)
                For Each e As Dictionary(Of String, Object) In feed("entry")
                    Dim field = Function(name As String) If(e.ContainsKey(name), Convert.ToString(e(name)), "")
                    entries.Add(MakeEntry(field("id"), field("title"), field("description"), field("category"), CInt(e("duration")),
                                          field("published"), field("viewCount"), field("favoriteCount"), field("numLikes"), field("numDislikes")))
                Next
                Return New SearchInfo With {.Entrys = entries.ToArray, .TotalResults = entries.Count}
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>Reads videos/video (title, targeturl, duration, rating, views, image src); Nothing
        ''' when the text isn't such a list.</summary>
        Public Shared Function ParseRedTubeDataXML(ByVal html As String) As SearchInfo
            Try
                Dim doc As New XmlDocument
                doc.LoadXml(html)
                Dim entries As New List(Of SearchInfo.VideoEntry)
                For Each v As XmlElement In doc.SelectNodes("/videos/video")
                    Dim id As String = Regex.Match(v.GetAttribute("targeturl"), "\d{5,10}").Value
                    entries.Add(New SearchInfo.VideoEntry With {.VideoID = id, .Website = SearchInfo.SearchFrom.RedTube, .Title = v.GetAttribute("title"),
                        .Link = v.GetAttribute("targeturl"), .Duration = v.GetAttribute("duration"), .ImageURL = v.SelectSingleNode("image/@src")?.Value,
                        .RelatedURL = "http://api.redtube.com/?data=redtube.Videos.searchVideos&output=xml&related=" & id,
                        .Statistics = New SearchInfo.VideoStatistics With {.viewCount = v.GetAttribute("views"), .rating_average = v.GetAttribute("rating")}})
                Next
                Return New SearchInfo With {.Entrys = entries.ToArray, .TotalResults = entries.Count}
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>Reads an HTML list, one &lt;li&gt; a video with &lt;a href="link" title="title"&gt;,
        ''' &lt;img src="thumbnail"&gt;, &lt;em class="time"&gt;m:ss&lt;/em&gt; and &lt;em class="date"&gt;date&lt;/em&gt;.</summary>
        Public Shared Function ParseDrTuberDataHTML(ByVal html As String) As SearchInfo
            Dim entries As New List(Of SearchInfo.VideoEntry)
            For Each li As Match In Regex.Matches(html, "<li>[\s\S]*?</li>")
                Dim part = Function(pattern As String) Regex.Match(li.Value, pattern).Groups(1).Value
                Dim link As String = part("href=""(.*?)""")
                entries.Add(New SearchInfo.VideoEntry With {.VideoID = Regex.Match(link, "\d+").Value, .Website = SearchInfo.SearchFrom.DrTuber, .Link = link,
                    .Title = part("title=""(.*?)"""), .ImageURL = part("src=""(.*?)"""), .Duration = part("class=""time"">(.*?)<"), .Pubdate = part("class=""date"">(.*?)<")})
            Next
            Return New SearchInfo With {.Entrys = entries.ToArray, .TotalResults = entries.Count}
        End Function
    End Class

    ''' <summary>What the download list needs to fetch one video: its title and the media address.</summary>
    Public Class VideoFile
        Public Property Title As String = ""
        Public Property Url As String = ""
        Public Property Extension As String = ""
    End Class

    ''' <summary>
    ''' The supported sites, and the media address of a video read from its page. A video page has
    ''' its title in &lt;title&gt; and its formats, the site's default first, in
    ''' &lt;meta name="formats" content="name resolution address, name resolution address, ..."&gt;.
    ''' </summary>
    Public Class ApowersoftVideo
        Public ReadOnly Property AllSupportedWebsites As String() = New String() {"unsupported", "youtube.com", "dailymotion.com", "vimeo.com", "vevo.com",
            "youku.com", "metacafe.com", "redtube.com", "xvideos.com", "xhamster.com", "drtuber.com"}
        Public ReadOnly Property AllAdultWebsites As String() = New String() {"redtube.com", "xvideos.com", "xhamster.com", "drtuber.com"}

        ' Each site's format enum, by the site's index in AllSupportedWebsites.
        Private ReadOnly FormatEnums As Type() = {Nothing, GetType(YouTubeVideoFormat), GetType(DailymotionVideoFormat), GetType(VimeoVideoFormat),
            GetType(VevoVideoFromat), GetType(YoukuVideoFromat)}

        ''' <summary>The index in AllSupportedWebsites of the site an http(s) link's host belongs to; 0 for
        ''' anything else.</summary>
        Public Function CheckVideoType(ByVal url As String) As Integer
            Dim u As Uri = Nothing
            If Not Uri.TryCreate(url, UriKind.Absolute, u) OrElse Not (u.Scheme = Uri.UriSchemeHttp OrElse u.Scheme = Uri.UriSchemeHttps) Then Return 0
            Dim host As String = u.Host.ToLower
            For i As Integer = 1 To AllSupportedWebsites.Length - 1
                If host = AllSupportedWebsites(i) OrElse host.EndsWith("." & AllSupportedWebsites(i)) Then Return i
            Next
            Return 0
        End Function

        ''' <summary>
        ''' Reads the video's page and returns its title and the media address of the format chosen:
        ''' format is the Integer value of the site's format enum (-1 = the site's default, the
        ''' page's first format), resolution like "720P" or "" picks among a format's entries. An
        ''' unknown format falls back to the page's first. Throws when the page can't be read.
        ''' </summary>
        Public Function GetVideoFile(ByVal url As String, ByVal format As Integer, ByVal resolution As String) As VideoFile
            Dim html As String
            Try
                html = VideoSearch.HttpGet(url)
            Catch ex As Exception
                Throw New Exception("The video page " & url & " could not be read: " & ex.Message, ex)
            End Try
            Dim site As Integer = CheckVideoType(url)
            Dim formatEnum As Type = If(site < FormatEnums.Length, FormatEnums(site), Nothing)
            ' MP3 audio is converted from a video with an audio track: the default one.
            If formatEnum Is GetType(YouTubeVideoFormat) AndAlso format = YouTubeVideoFormat.mp3_audio Then format = -1
            Dim formats As String = WebUtility.HtmlDecode(Regex.Match(html, "<meta name=""formats"" content=""(.*?)""").Groups(1).Value)
            Dim best As String() = Nothing, bestScore As Integer = -1
            For Each item As String In formats.Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
                Dim f As String() = item.Trim.Split(" "c) ' name, resolution, address
                Dim same As Boolean = formatEnum IsNot Nothing AndAlso [Enum].IsDefined(formatEnum, f(0)) AndAlso CInt([Enum].Parse(formatEnum, f(0))) = format
                Dim score As Integer = If(same, If(String.Equals(f(1), resolution, StringComparison.OrdinalIgnoreCase), 2, 1), 0)
                If score > bestScore Then best = f : bestScore = score
            Next
            If best Is Nothing Then Throw New Exception("The video page " & url & " lists no format to download.")
            Dim media As String = best(2)
            Return New VideoFile With {.Title = WebUtility.HtmlDecode(Regex.Match(html, "<title>(.*?)</title>").Groups(1).Value),
                                       .Url = media, .Extension = IO.Path.GetExtension(New Uri(media).AbsolutePath)}
        End Function

        ''' <summary>"...youtube.com/get_video_info?video_id=ID..." gives "http://www.youtube.com/watch?v=ID";
        ''' any other address comes back unchanged.</summary>
        Public Shared Function getYouTubeWatchUrlFromGetVideoInfoUrl(ByVal url As String) As String
            Dim m As Match = Regex.Match(url, "youtube\.com/get_video_info\?(?:.*&)?video_id=([\w-]+)")
            Return If(m.Success, "http://www.youtube.com/watch?v=" & m.Groups(1).Value, url)
        End Function
    End Class
End Namespace
