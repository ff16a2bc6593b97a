Public Class frmFullPlayer
    Inherits Form
    Public Sub Init(ByVal file As String, ByVal isLive As Boolean, ByVal title As String)
    End Sub
    Public Sub ReceiveRTMPOutput(ByVal line As String)
    End Sub
End Class
