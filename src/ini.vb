''' <summary>
''' Reads and writes INI files.
''' </summary>
Public Class ini
    ''' <summary>
    ''' Sets key=value in [section] of file, creating the file and its folder when missing. An
    ''' existing key is replaced in place, a new key goes after the section's last entry, and a new
    ''' section goes at the end; all other lines stay. Section and key names match ignoring case;
    ''' the key is taken as given, spaces included.
    ''' </summary>
    Public Shared Sub WriteINI(ByVal section As String, ByVal key As String, ByVal value As String, ByVal file As String)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
        Dim lines As New List(Of String)
        If IO.File.Exists(file) Then lines.AddRange(IO.File.ReadAllLines(file))

        Dim inSection As Boolean = False
        Dim insertAt As Integer = -1
        For i As Integer = 0 To lines.Count - 1
            Dim line As String = lines(i).Trim
            If line.StartsWith("[") Then
                If inSection Then Exit For
                inSection = String.Equals(line, "[" & section & "]", StringComparison.OrdinalIgnoreCase)
                If inSection Then insertAt = i + 1
            ElseIf inSection AndAlso line <> "" Then
                Dim eq As Integer = lines(i).IndexOf("="c)
                If eq >= 0 AndAlso String.Equals(lines(i).Substring(0, eq).TrimStart, key, StringComparison.OrdinalIgnoreCase) Then
                    lines(i) = key & "=" & value
                    IO.File.WriteAllLines(file, lines)
                    Return
                End If
                insertAt = i + 1
            End If
        Next

        If insertAt < 0 Then
            lines.Add("[" & section & "]")
            insertAt = lines.Count
        End If
        lines.Insert(insertAt, key & "=" & value)
        IO.File.WriteAllLines(file, lines)
    End Sub
End Class
