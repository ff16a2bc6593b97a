''' <summary>
''' Holds a video channel's display title, feed URL and source website, and its ToString returns the
''' title so list controls show that title directly.
''' </summary>
Public Class ctl_video_channel

#Region "Properties"

#End Region

#Region "Public Functions"
    Public Overrides Function ToString() As String
        Return Text
    End Function

#End Region

#Region "Constructors"
    Public Sub New(title As String, url As String)
        Text = title
        RssUrl = url
    End Sub
#End Region


    Public Property RssUrl As String = ""
    Public Property Text As String = ""
    Public Property Html As String = ""
    Public Property From As VideoChannels.website = VideoChannels.website.youtube
    Public Property Tag As String = ""

End Class
