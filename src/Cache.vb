Public Class Cache
    Public Shared Property PanelSearchResult As Control = Nothing
    Public Shared Property Searched As Boolean = False
    Public Shared Function LoadCacheSearch() As ApowersoftVideo.SearchInfo.VideoEntry()
        Return Nothing
    End Function
End Class
