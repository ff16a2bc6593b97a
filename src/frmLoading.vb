Public Class frmLoading
    Inherits Form
    Public Sub New(ByVal showText As Boolean)
    End Sub
End Class
