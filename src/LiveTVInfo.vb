Namespace YTD
    ''' <summary>
    ''' One channel of the TV list.
    ''' </summary>
    Public Class LiveTVInfo
        Public title As String = ""
        Public language As String = ""
        Public link As String = ""
        Public swfUrl As String = ""
        Public advanced As String = ""
        Public pageUrl As String = ""
        Public playPath As String = ""
    End Class
End Namespace
