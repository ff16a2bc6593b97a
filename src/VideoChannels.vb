''' <summary>
''' The recommended channels listed in PanelSearch's channel combo box.
''' </summary>
Public Class VideoChannels

    Public Enum website
        youtube
        redtube
    End Enum

    ''' <summary>
    ''' One entry of the list: the combo box title, the feed address and the site whose feed format
    ''' it follows.
    ''' </summary>
    Public Class clsChannels
        Public title As String = ""
        Public url As String = ""
        Public from As website = website.youtube

        Public Sub New(ByVal title As String, ByVal url As String, ByVal from As website)
            Me.title = title
            Me.url = url
            Me.from = from
        End Sub
    End Class

    ''' <summary>
    ''' Shared, so every caller sees the same list; it stays empty until initChannels runs.
    ''' </summary>
    Public Shared Channels As New List(Of clsChannels)

    ''' <summary>
    ''' The English titles are the ones PanelSearch translates. YouTube feeds get their query from
    ''' VideoSearch.BuildYouTubeRSSUrl; the redtube addresses are used as they are.
    ''' </summary>
    Public Shared Sub initChannels()
        ' Each YouTube entry is this base with a standard feed name appended, e.g. the base
        ' followed by top_rated.
        Const youtubeFeeds As String = "http://gdata.youtube.com/feeds/api/standardfeeds/"
        ' The base already carries its query string, so each redtube entry appends its filter with
        ' "&", e.g. "&category=teen".
        Const redtubeFeeds As String = "http://api.redtube.com/?data=redtube.Videos.searchVideos&output=xml"
        ' Cleared first, so calling initChannels again refills the list rather than adding a
        ' second copy.
        Channels.Clear()
        Channels.Add(New clsChannels("Top Rated", youtubeFeeds & "top_rated", website.youtube))
        Channels.Add(New clsChannels("Top Favorites", youtubeFeeds & "top_favorites", website.youtube))
        Channels.Add(New clsChannels("Most Viewed", youtubeFeeds & "most_viewed", website.youtube))
        Channels.Add(New clsChannels("Most Discussed", youtubeFeeds & "most_discussed", website.youtube))
        Channels.Add(New clsChannels("Most Recent", youtubeFeeds & "most_recent", website.youtube))
        Channels.Add(New clsChannels("Recently Featured", youtubeFeeds & "recently_featured", website.youtube))
        Channels.Add(New clsChannels("Most Viewed Videos (*adult)", redtubeFeeds & "&ordering=mostviewed", website.redtube))
        Channels.Add(New clsChannels("Group Video (*adult)", redtubeFeeds & "&category=group", website.redtube))
        Channels.Add(New clsChannels("Teen Video (*adult)", redtubeFeeds & "&category=teen", website.redtube))
    End Sub
End Class
