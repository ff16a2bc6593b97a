Public Class ctl_player
    Inherits UserControl
    Public Property cInfo As Object = Nothing
    Public Property KeepAspect As Boolean = True
    Public Property LineWidth As Integer = 3
    Public Property MediaInfo As Object = Nothing
    Public Property MediaType As YTD.Mplayer.MediaFileType = YTD.Mplayer.MediaFileType.BothVideoAndAudio
    Public Property PlayedSeconds As Double = 0
    Public Property ShowCrop As Boolean = False
    Public Property VideoHeight As Integer = 720
    Public Property VideoWidth As Integer = 1280
End Class

Namespace YTD.Mplayer
    Public Enum MediaFileType
        BothVideoAndAudio
        VideoOnly
        AudioOnly
    End Enum
End Namespace
