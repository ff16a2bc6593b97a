Public Class ctl_player_trackbar
    Inherits UserControl
    Public Property Max As Integer = 100
    Public Property Min As Integer = 0
    Public Property Value As Integer = 0
End Class
