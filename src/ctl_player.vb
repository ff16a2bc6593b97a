''' <summary>
''' Stand-in for the video editor's player. The player was a video renderer and is not part of
''' this build: this black panel says so at its top and only holds the designer's settings.
''' </summary>
Public Class ctl_player
    Inherits UserControl

    Public Sub New()
        Me.BackColor = Color.Black
        SetStyle(ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property cInfo As Object = Nothing
    Public Property KeepAspect As Boolean = True
    Public Property LineWidth As Integer = 3
    Public Property MediaInfo As Object = Nothing
    Public Property MediaType As YTD.Mplayer.MediaFileType = YTD.Mplayer.MediaFileType.BothVideoAndAudio
    Public Property PlayedSeconds As Double = 0
    Public Property ShowCrop As Boolean = False
    Public Property VideoHeight As Integer = 720
    Public Property VideoWidth As Integer = 1280

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        TextRenderer.DrawText(e.Graphics, "Video player not available in this build", Font, New Rectangle(0, 8, Width, 20), Color.FromArgb(197, 197, 197), TextFormatFlags.HorizontalCenter)
    End Sub
End Class

Namespace YTD.Mplayer
    Public Enum MediaFileType
        BothVideoAndAudio
        VideoOnly
        AudioOnly
    End Enum
End Namespace
