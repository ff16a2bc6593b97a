''' <summary>
''' The frame of the program's borderless windows, docked Fill behind the form's own controls. It
''' paints the border (Padding wide, in BackColor), a dark title bar with Title under it, a close
''' button while CanClose and a maximize button while ShowMax. Dragging the title bar moves
''' MoveForm; the close button closes it, so the form's own FormClosing handlers still run.
''' </summary>
Public Class myForm
    Inherits UserControl

    ''' <summary>
    ''' The title bar's height below the top border; the forms place their controls under it.
    ''' </summary>
    Private Const TitleHeight As Integer = 32

    Private _title As String = ""
    Private dragging As Boolean = False
    Private dragOffset As Size
    Private hot As Rectangle = Rectangle.Empty

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            _title = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' CanClose and ShowMax are the designer's; the buttons follow them when the frame paints.
    ''' </summary>
    Public Property CanClose As Boolean = True
    Public Property ShowMax As Boolean = False

    Public Property MoveForm As Form = Nothing

    ''' <summary>
    ''' A designer-set flag that hides the Disposed event; nothing reads it.
    ''' </summary>
    Public Shadows Property Disposed As Boolean = False

    Private ReadOnly Property TitleBar() As Rectangle
        Get
            Return New Rectangle(Padding.Left, Padding.Top, Width - Padding.Horizontal, TitleHeight)
        End Get
    End Property

    ''' <summary>
    ''' The close button: 16 px square, 10 px from the title bar's right end. Empty unless CanClose.
    ''' </summary>
    Private ReadOnly Property CloseBox() As Rectangle
        Get
            If Not CanClose Then Return Rectangle.Empty
            Return New Rectangle(Width - Padding.Right - 26, Padding.Top + 8, 16, 16)
        End Get
    End Property

    ''' <summary>
    ''' The maximize button, left of the close button. Empty unless ShowMax.
    ''' </summary>
    Private ReadOnly Property MaxBox() As Rectangle
        Get
            If Not ShowMax Then Return Rectangle.Empty
            Return New Rectangle(Width - Padding.Right - If(CanClose, 50, 26), Padding.Top + 8, 16, 16)
        End Get
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        g.Clear(BackColor)
        If Parent IsNot Nothing Then
            Using b As New SolidBrush(Parent.BackColor)
                g.FillRectangle(b, Padding.Left, Padding.Top + TitleHeight, Width - Padding.Horizontal, Height - Padding.Vertical - TitleHeight)
            End Using
        End If
        Using b As New SolidBrush(Color.FromArgb(64, 64, 64))
            g.FillRectangle(b, TitleBar)
        End Using
        Using f As New Font(Font, FontStyle.Bold)
            Dim r As Rectangle = TitleBar
            r.Inflate(-10, 0)
            TextRenderer.DrawText(g, Title, f, r, Color.FromArgb(234, 234, 234), TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis)
        End Using
        Using p As New Pen(Color.FromArgb(197, 197, 197), 2)
            If CanClose Then
                Dim c As Rectangle = CloseBox
                c.Inflate(-3, -3)
                p.Color = If(hot = CloseBox, Color.FromArgb(242, 128, 64), Color.FromArgb(197, 197, 197))
                g.DrawLine(p, c.Left, c.Top, c.Right, c.Bottom)
                g.DrawLine(p, c.Left, c.Bottom, c.Right, c.Top)
            End If
            If ShowMax Then
                Dim m As Rectangle = MaxBox
                m.Inflate(-3, -3)
                p.Color = If(hot = MaxBox, Color.FromArgb(242, 128, 64), Color.FromArgb(197, 197, 197))
                g.DrawRectangle(p, m)
            End If
        End Using
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        If e.Button = MouseButtons.Left AndAlso MoveForm IsNot Nothing AndAlso TitleBar.Contains(e.Location) _
            AndAlso Not CloseBox.Contains(e.Location) AndAlso Not MaxBox.Contains(e.Location) Then
            dragging = True
            dragOffset = New Size(Cursor.Position.X - MoveForm.Left, Cursor.Position.Y - MoveForm.Top)
        End If
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        If dragging Then MoveForm.Location = Cursor.Position - dragOffset
        Dim h As Rectangle = Rectangle.Empty
        If CloseBox.Contains(e.Location) Then h = CloseBox
        If MaxBox.Contains(e.Location) Then h = MaxBox
        If h <> hot Then
            hot = h
            Invalidate()
        End If
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        MyBase.OnMouseLeave(e)
        hot = Rectangle.Empty
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        dragging = False
        If e.Button <> MouseButtons.Left OrElse MoveForm Is Nothing Then Return
        If CloseBox.Contains(e.Location) Then
            MoveForm.Close()
        ElseIf MaxBox.Contains(e.Location) Then
            MoveForm.WindowState = If(MoveForm.WindowState = FormWindowState.Maximized, FormWindowState.Normal, FormWindowState.Maximized)
        End If
    End Sub
End Class
