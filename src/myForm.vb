Public Class myForm
    Inherits UserControl
    Public Property Title As String = ""
    Public Property CanClose As Boolean = True
    Public Property ShowMax As Boolean = False
    Public Property MoveForm As Form = Nothing
    Public Shadows Property Disposed As Boolean = False
End Class
