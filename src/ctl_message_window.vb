Public Class ctl_message_window
    Inherits UserControl
    Public Property AutoClose As Boolean = False
    Public Property Form As Form = Nothing
    Public Property MyBorderWidth As Integer = 1
    Public Property MycolorBackground As Color = Color.White
    Public Property MycolorBorder As Color = Color.Black
    Public Property MycornerRadius As Integer = 5
    Public Property MycurveHeight As Integer = 30
    Public Property MycurveWidth As Integer = 30
    Public Property Myorientation As Orientation = Orientation.Top
    Public Property MyrightSpace As Integer = 38
End Class
