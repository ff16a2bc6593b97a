Imports ApowersoftVideo

''' <summary>
''' Keeps the last search results between runs: saved at exit into Config.fileCacheSearch, with the
''' thumbnails that ctl_search_item stores in Config.dirCacheSearchVideoImage.
''' </summary>
Public Class Cache

    ''' <summary>
    ''' PanelSearch's result list; its items are saved.
    ''' </summary>
    Public Shared Property PanelSearchResult As Control = Nothing
    ''' <summary>
    ''' Set when a search or a channel filled the list; nothing is saved without it.
    ''' </summary>
    Public Shared Property Searched As Boolean = False

    Public Shared Sub SaveCacheSearch()
        Try
            If Not Searched OrElse PanelSearchResult Is Nothing Then Return
            Dim root As New XElement("cache")
            For Each item As ctl_search_item In PanelSearchResult.Controls.OfType(Of ctl_search_item)()
                Dim entry As SearchInfo.VideoEntry = item.VideoEntry
                If entry Is Nothing Then entry = New SearchInfo.VideoEntry With {.Link = item.URL, .Title = item.Title, .ImageURL = item.ImageUrl, .Pubdate = item.Pubdate, .Duration = item.Duration}
                root.Add(New XElement("item",
                    New XAttribute("id", entry.VideoID), New XAttribute("link", entry.Link),
                    New XAttribute("title", entry.Title), New XAttribute("image", entry.ImageURL),
                    New XAttribute("duration", entry.Duration), New XAttribute("pubdate", entry.Pubdate),
                    New XAttribute("website", entry.Website.ToString)))
            Next
            IO.File.WriteAllText(Config.fileCacheSearch, root.ToString)
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' The entries saved at the last exit, with their cached thumbnails; Nothing when there are none.
    ''' </summary>
    Public Shared Function LoadCacheSearch() As SearchInfo.VideoEntry()
        Try
            If Not IO.File.Exists(Config.fileCacheSearch) Then Return Nothing
            Dim entries As New List(Of SearchInfo.VideoEntry)
            For Each x As XElement In XElement.Parse(IO.File.ReadAllText(Config.fileCacheSearch)).Elements("item")
                Dim entry As New SearchInfo.VideoEntry With {.VideoID = x.@id, .Link = x.@link, .Title = x.@title, .ImageURL = x.@image, .Duration = x.@duration, .Pubdate = x.@pubdate, .Website = [Enum].Parse(GetType(SearchInfo.SearchFrom), x.@website)}
                Dim imageFile As String = Config.dirCacheSearchVideoImage & "\" & Tools.Base64.Encoder(entry.ImageURL)
                If entry.ImageURL <> "" AndAlso IO.File.Exists(imageFile) Then
                    entry.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(imageFile)))
                End If
                entries.Add(entry)
            Next
            If entries.Count = 0 Then Return Nothing
            Return entries.ToArray
        Catch ex As Exception
            Tools.log(ex.ToString, True)
            Return Nothing
        End Try
    End Function
End Class
