' Stand-in for the maker's video library (ApowersoftVideo), which can't be had here.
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

    Public Class VideoSearch
        Public Function GetSearchResult(ByVal from As SearchInfo.SearchFrom, ByVal key As String, ByVal page As Integer, ByVal quality As SearchVideoQualityType, ByVal duration As SearchVideoDuration, ByVal lastUpdate As SearchVideoLastUpdate, ByVal language As String, ByVal category As String) As SearchInfo
            Return Nothing
        End Function
        Public Shared Function BuildYouTubeRSSUrl(ByVal url As String, ByVal key As String) As String
            Return url
        End Function
        Public Shared Function BuildYouTubeRelatedUrl(ByVal videoId As String) As String
            Return ""
        End Function
        Public Shared Function GetHtmlFromCache(ByVal url As String) As String
            Return ""
        End Function
        Public Shared Function ParseYouTubeDataJson(ByVal html As String) As SearchInfo
            Return Nothing
        End Function
        Public Shared Function ParseRedTubeDataXML(ByVal html As String) As SearchInfo
            Return Nothing
        End Function
        Public Shared Function ParseDrTuberDataHTML(ByVal html As String) As SearchInfo
            Return Nothing
        End Function
    End Class

    ''' <summary>What the download list needs to fetch one video: its title and the media address.</summary>
    Public Class VideoFile
        Public Property Title As String = ""
        Public Property Url As String = ""
        Public Property Extension As String = ""
    End Class

    Public Class ApowersoftVideo
        Public ReadOnly Property AllSupportedWebsites As String() = New String() {"unsupported"}
        Public ReadOnly Property AllAdultWebsites As String() = New String() {}

        Public Function CheckVideoType(ByVal url As String) As Integer
            Return 0
        End Function

        Public Function GetVideoFile(ByVal url As String, ByVal format As String, ByVal resolution As String) As VideoFile
            Return Nothing
        End Function

        Public Shared Function getYouTubeWatchUrlFromGetVideoInfoUrl(ByVal url As String) As String
            Return url
        End Function
    End Class
End Namespace
