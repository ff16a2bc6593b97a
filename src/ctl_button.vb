<System.ComponentModel.DefaultEvent("MyClick")> _
Public Class ctl_button
    Inherits UserControl
    Public Event MyClick As EventHandler
    Public Property Title As String = ""
    Public Property isEnabled As Boolean = True
    Public Property IsAutoSize As Boolean = True
    Public Property TextAlign As ContentAlignment = ContentAlignment.MiddleCenter
    Public Property TextFont As Font = Nothing
End Class
