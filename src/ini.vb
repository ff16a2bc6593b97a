''' <summary>
''' Reads and writes INI files.
''' </summary>
Public Class ini
    Public Shared Sub WriteINI(ByVal section As String, ByVal key As String, ByVal value As String, ByVal file As String)
    End Sub
End Class
