Namespace CustomToolTip
    ''' <summary>
    ''' A tool tip drawn by itself: BackColor, a one-pixel BorderColor frame and the text in
    ''' ForeColor. With AutoSize its size follows the text in the tip's own font.
    ''' </summary>
    Public Class CustomizedToolTip
        Inherits ToolTip

        Private ReadOnly tipFont As New Font("Tahoma", 8.25!)

        Public Sub New()
            Me.OwnerDraw = True
        End Sub

        Public Property BorderColor As Color = Color.Gray
        Public Property AutoSize As Boolean = True

        Private Sub Me_Popup(ByVal sender As Object, ByVal e As PopupEventArgs) Handles Me.Popup
            If AutoSize Then
                e.ToolTipSize = TextRenderer.MeasureText(GetToolTip(e.AssociatedControl), tipFont) + New Size(10, 8)
            End If
        End Sub

        Private Sub Me_Draw(ByVal sender As Object, ByVal e As DrawToolTipEventArgs) Handles Me.Draw
            Using b As New SolidBrush(BackColor), p As New Pen(BorderColor)
                e.Graphics.FillRectangle(b, e.Bounds)
                e.Graphics.DrawRectangle(p, e.Bounds.X, e.Bounds.Y, e.Bounds.Width - 1, e.Bounds.Height - 1)
            End Using
            Dim r As Rectangle = e.Bounds
            r.Inflate(-5, -4)
            TextRenderer.DrawText(e.Graphics, e.ToolTipText, tipFont, r, ForeColor, TextFormatFlags.Left)
        End Sub
    End Class
End Namespace
