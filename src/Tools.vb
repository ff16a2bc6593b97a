''' <summary>
''' Helpers that the forms share.
''' </summary>
Public Module Tools
    Public Sub log(ByVal text As String, ByVal Optional withTime As Boolean = True)
    End Sub

    Public Class MsgBox
        Public Shared Function Show(ByVal text As String, ByVal type As MsgboxType, Optional ByVal a As Boolean = False, Optional ByVal b As Boolean = False) As DialogResult
            Return DialogResult.OK
        End Function
    End Class

    Public Class Base64
        Public Shared Function Encoder(ByVal text As String) As String
            Return text
        End Function
    End Class

    Public Class PlaySound
        Public Shared Sub Question()
        End Sub
        Public Shared Sub Complete()
        End Sub
    End Class

    Public Class Shadow
        Public Shared Sub SetWindowShadow(ByVal handle As IntPtr)
        End Sub
        Public Shared Sub CancelWindowShadow(ByVal handle As IntPtr)
        End Sub
    End Class

    Public Sub OpenWebsite(ByVal url As String)
    End Sub
    Public Sub OpenFolder(ByVal folder As String)
    End Sub
    Public Function ShowFolderBrowserDialog() As String
        Return ""
    End Function
    Public Sub Buy()
    End Sub
    Public Function IsValidEmail(ByVal email As String, ByVal maxLength As Integer) As Boolean
        Return False
    End Function
    Public Function Enc(ByVal text As String, ByVal length As Integer) As String
        Return ""
    End Function
    Public Function GetResource(ByVal name As String) As IO.Stream
        Return Nothing
    End Function
    Public Function GetStreamFromString(ByVal text As String) As IO.Stream
        Return Nothing
    End Function
    Public Function GetStringFromStream(ByVal stream As IO.Stream) As String
        Return ""
    End Function
    Public Function GetURLFromFilePath(ByVal path As String) As String
        Return ""
    End Function
    Public Function GetImageFromUrl(ByVal url As String) As Image
        Return Nothing
    End Function
    Public Function LongTextAutoNewLine(ByVal text As String, ByVal length As Integer) As String
        Return text
    End Function
    Public Function regGet(ByVal text As String, ByVal pattern As String) As String
        Return ""
    End Function
    Public Function regGetAll(ByVal text As String, ByVal pattern As String) As ArrayList
        Return New ArrayList
    End Function
    Public Function getUrl(ByVal text As String) As String
        Return ""
    End Function
    Public Function RemoveHtmlTags(ByVal html As String) As String
        Return html
    End Function
    Public Function RemoveInvalidChars(ByVal name As String) As String
        Return name
    End Function
    Public Function GetAutoNameFromTime(ByVal withMilliseconds As Boolean) As String
        Return ""
    End Function
End Module
