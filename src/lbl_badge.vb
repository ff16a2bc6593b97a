' Draws a numeric badge whose width grows with its text. It does this by cutting strips from the
' left and right ends of a badge bitmap and drawing them around the measured text.
Imports System.Drawing.Drawing2D

Public Class lbl_badge
    ''' <summary>
    ''' Setting Text invalidates the control, so Paint redraws the badge with the new value.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Return _text
        End Get
        Set(value As String)
            _text = value
            Invalidate()
        End Set
    End Property

    Private _text As String = "0"
    Public Sub New()
        InitializeComponent()
        ' Owner painting with double buffering, repaint on resize and all painting in WM_PAINT
        ' reduces flicker on redraw.
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
    End Sub

    Private Sub Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim g As Graphics = e.Graphics
        Dim badge As Bitmap = My.Resources.badge
        Dim numFont As New Font("Tahoma", 7, FontStyle.Regular, GraphicsUnit.Point)
        Dim textSize As SizeF = g.MeasureString(Me.Text, numFont)
        Dim textWidth As Integer = textSize.Width
        ' Text of two or more characters narrows the width by 2 pixels per character, so a
        ' measured 20 for "12" becomes 16.
        If (Me.Text.Length >= 2) Then
            textWidth -= 2 * Me.Text.Length
        End If
        Dim textHeight As Integer = textSize.Height + 1

        Dim badge_left As Rectangle = New Rectangle(0, 0, textWidth, badge.Height)
        ' Strips of that width are cut from both ends of the bitmap and drawn side by side, making
        ' the badge twice the text width, 32 in the example.
        Dim badge_right As Rectangle = New Rectangle(badge.Width - textWidth, 0, textWidth, badge.Height)

        Dim sourceLeft As Bitmap = badge.Clone(badge_left, badge.PixelFormat)
        Dim sourceRight As Bitmap = badge.Clone(badge_right, badge.PixelFormat)

        Dim textureLeft As TextureBrush = New TextureBrush(sourceLeft, WrapMode.Tile)
        Dim textureRight As TextureBrush = New TextureBrush(sourceRight, WrapMode.Tile)

        g.FillRectangle(textureLeft, New Rectangle(0, 0, badge_left.Width, badge.Height))
        g.FillRectangle(textureRight, New Rectangle(badge_left.Width, 0, textWidth, badge.Height))

        ' Centres the text, then shifts it left by one pixel per character: (16 + 16 - 16) / 2 - 2
        ' = 6.
        Dim textPoint As Point = New Point((badge_left.Width + badge_right.Width - textWidth) / 2 - Me.Text.Length, (badge.Height - textHeight) / 2)

        g.DrawString(Me.Text, numFont, Brushes.White, textPoint)

        ' The control's width follows the drawn badge.
        Me.Width = badge_left.Width + badge_right.Width

        ' Bitmaps, brushes and the font are created on every paint, so all of them are released
        ' here.
        textureLeft.Dispose() : textureRight.Dispose()
        sourceLeft.Dispose() : sourceRight.Dispose()
        badge.Dispose() : numFont.Dispose()
    End Sub
End Class
