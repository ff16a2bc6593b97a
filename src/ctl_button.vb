''' <summary>
''' The program's flat button. It paints its own Title in TextFont on the designer's BackColor and
''' ForeColor; the text turns orange under the mouse and the face darkens while pressed. MyClick is
''' the default event, so double-clicking the button in the designer wires MyClick.
''' </summary>
<System.ComponentModel.DefaultEvent("MyClick")> _
Public Class ctl_button
    Inherits UserControl

    Public Event MyClick As EventHandler

    Private _isEnabled As Boolean = True
    Private _textFont As Font = Nothing
    Private hover As Boolean = False
    Private pressed As Boolean = False

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        Me.Cursor = Cursors.Hand
        ' The colours every designer gives the button.
        Me.BackColor = Color.FromArgb(64, 64, 64)
        Me.ForeColor = Color.FromArgb(153, 153, 153)
    End Sub

    ''' <summary>
    ''' The Title is kept as the control's Text, so code that sets Text (PanelSettings) re-titles
    ''' the button too.
    ''' </summary>
    Public Property Title() As String
        Get
            Return Text
        End Get
        Set(ByVal value As String)
            Text = value
        End Set
    End Property

    ''' <summary>
    ''' False greys the text out and ignores clicks; the control itself stays Enabled.
    ''' </summary>
    Public Property isEnabled() As Boolean
        Get
            Return _isEnabled
        End Get
        Set(ByVal value As Boolean)
            _isEnabled = value
            Me.Cursor = If(value, Cursors.Hand, Cursors.Default)
            Invalidate()
        End Set
    End Property

    Public Property IsAutoSize As Boolean = True

    Public Property TextAlign As ContentAlignment = ContentAlignment.MiddleCenter

    ''' <summary>
    ''' The font of the title; the control's Font while none is set.
    ''' </summary>
    Public Property TextFont() As Font
        Get
            Return If(_textFont, Me.Font)
        End Get
        Set(ByVal value As Font)
            _textFont = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim back As Color = If(pressed AndAlso isEnabled, ControlPaint.Dark(BackColor), BackColor)
        Dim fore As Color = ForeColor
        If Not isEnabled Then
            fore = Color.FromArgb(100, 100, 100)
        ElseIf hover Then
            fore = Color.FromArgb(242, 128, 64)
        End If
        e.Graphics.Clear(back)
        Using p As New Pen(Color.FromArgb(39, 39, 39))
            e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
        End Using

        ' ContentAlignment holds one bit per cell: &H111 is the left column, &H222 the centre,
        ' &H444 the right; &H7 the top row, &H70 the middle, &H700 the bottom.
        Dim a As Integer = TextAlign
        Dim flags As TextFormatFlags = TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis
        If (a And &H222) <> 0 Then flags = flags Or TextFormatFlags.HorizontalCenter
        If (a And &H444) <> 0 Then flags = flags Or TextFormatFlags.Right
        If (a And &H70) <> 0 Then flags = flags Or TextFormatFlags.VerticalCenter
        If (a And &H700) <> 0 Then flags = flags Or TextFormatFlags.Bottom
        TextRenderer.DrawText(e.Graphics, Title, TextFont, ClientRectangle, fore, flags)
    End Sub

    ''' <summary>
    ''' With IsAutoSize the width follows the text: the text width plus 11 px on each side, but at
    ''' least 75 px, the designer's width for short titles such as "OK".
    ''' </summary>
    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        If IsAutoSize Then Me.Width = Math.Max(75, TextRenderer.MeasureText(Text, TextFont).Width + 22)
        Invalidate()
        MyBase.OnTextChanged(e)
    End Sub

    ''' <summary>
    ''' Click and MyClick are raised only while isEnabled.
    ''' </summary>
    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        If isEnabled Then
            MyBase.OnClick(e)
            RaiseEvent MyClick(Me, e)
        End If
    End Sub

    Private Sub Me_MouseState(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MouseEnter, Me.MouseLeave, Me.MouseDown, Me.MouseUp
        hover = ClientRectangle.Contains(PointToClient(Cursor.Position))
        pressed = hover AndAlso (Control.MouseButtons And MouseButtons.Left) <> 0
        Invalidate()
    End Sub
End Class
