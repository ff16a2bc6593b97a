Public Class ctl_options_menu
    Inherits UserControl
    Public Property MenuImage As Image = Nothing
    Public Property MenuTitle As String = ""
    Public Property Selected As Boolean = False
End Class
