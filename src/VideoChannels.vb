Public Class VideoChannels
    Public Enum website
        youtube
        redtube
    End Enum
    Public Class clsChannels
        Public title As String = ""
        Public url As String = ""
        Public from As website = website.youtube
    End Class
    Public Shared Channels As New List(Of clsChannels)
    Public Shared Sub initChannels()
    End Sub
End Class
