Public Class myVolume
    Inherits UserControl
    Public Property Value As Integer = 0
End Class
