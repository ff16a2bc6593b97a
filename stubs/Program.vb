' The stand-in web server's start: answers the addresses the program names from the sample data.
Module Program
    Sub Main(ByVal args As String())
    End Sub
End Module
