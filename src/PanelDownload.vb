Public Class PanelDownload
    Inherits UserControl
    Public Function IsExistLink(ByVal url As String) As Boolean
        Return True
    End Function
    Public Function AddToDownload(ByVal type As DownloadType, ByVal url As String, ByVal title As String, Optional ByVal image As Image = Nothing, Optional ByVal a As String = "", Optional ByVal b As String = "", Optional ByVal c As String = "", Optional ByVal imageUrl As String = "") As Boolean
        Return False
    End Function
    Public Sub InitSupportedWebsite()
    End Sub
End Class
