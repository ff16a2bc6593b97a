Public Module ShortcutKey
    Public Sub Enable()
    End Sub
    Public Sub Disable()
    End Sub
End Module
