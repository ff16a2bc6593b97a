''' <summary>
''' The preview window's keyboard shortcut: while enabled, Escape closes the preview that has the
''' focus. frmVideoPreview enables it when it loads and disables it when it closes. It works as an
''' application message filter, so the key is seen before the preview's web browser takes it.
''' </summary>
Public Module ShortcutKey
    Private Const WM_KEYDOWN As Integer = &H100
    Private filter As EscapeFilter = Nothing

    Public Sub Enable()
        If filter Is Nothing Then
            filter = New EscapeFilter
            Application.AddMessageFilter(filter)
        End If
    End Sub

    Public Sub Disable()
        If filter IsNot Nothing Then
            Application.RemoveMessageFilter(filter)
            filter = Nothing
        End If
    End Sub

    Private Class EscapeFilter
        Implements IMessageFilter

        Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            Dim f As Form = Form.ActiveForm
            If m.Msg = WM_KEYDOWN AndAlso CInt(m.WParam) = Keys.Escape AndAlso TypeOf f Is frmVideoPreview Then
                f.Close()
                Return True
            End If
            Return False
        End Function
    End Class
End Module
