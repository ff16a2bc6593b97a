Imports System.Drawing.Drawing2D

''' <summary>
''' A balloon: a box with corners of MycornerRadius, filled with MycolorBackground and outlined
''' MyBorderWidth wide in MycolorBorder, with a pointer MycurveHeight high on its top or bottom edge
''' (Myorientation). The pointer's tip stands MyrightSpace from the right edge; its base is
''' MycurveWidth wide and its left side curves. Docked Fill on a form whose TransparencyKey is its
''' BackColor, everything outside the balloon is see-through. With AutoClose, Form closes when it
''' loses the focus.
''' </summary>
Public Class ctl_message_window
    Inherits UserControl

    Private _form As Form = Nothing

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer _
                 Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
        ' The balloon fills its form and paints only itself; the rest shows the see-through colour.
        Me.BackColor = Color.Transparent
        Me.Dock = DockStyle.Fill
    End Sub

    Public Property AutoClose As Boolean = False

    Public Property Form() As Form
        Get
            Return _form
        End Get
        Set(ByVal value As Form)
            If _form IsNot Nothing Then RemoveHandler _form.Deactivate, AddressOf Form_Deactivate
            _form = value
            If _form IsNot Nothing Then AddHandler _form.Deactivate, AddressOf Form_Deactivate
        End Set
    End Property

    Public Property MyBorderWidth As Integer = 1
    Public Property MycolorBackground As Color = Color.White
    Public Property MycolorBorder As Color = Color.Black
    Public Property MycornerRadius As Integer = 5
    Public Property MycurveHeight As Integer = 30
    Public Property MycurveWidth As Integer = 30
    Public Property Myorientation As Orientation = Orientation.Top
    Public Property MyrightSpace As Integer = 38

    ''' <summary>
    ''' A form that is already hiding (a dialog that has its result) is left alone.
    ''' </summary>
    Private Sub Form_Deactivate(ByVal sender As Object, ByVal e As EventArgs)
        If AutoClose AndAlso _form.Visible AndAlso Not _form.IsDisposed Then _form.Close()
    End Sub

    ''' <summary>
    ''' Puts a dialog's content panel 6 px inside the balloon's body, below the pointer when that
    ''' is on top.
    ''' </summary>
    Friend Sub PlaceContent(ByVal content As Control)
        content.Top = If(Myorientation = Orientation.Top, MycurveHeight, 0) + 6
    End Sub

    ''' <summary>
    ''' The outline, clockwise from the top-left corner; the pointer is inserted into the top edge
    ''' left of the top-right corner, or into the bottom edge right of the bottom-left corner.
    ''' </summary>
    Private Function BalloonPath() As GraphicsPath
        Dim d As Integer = Math.Max(1, MycornerRadius * 2)
        Dim top As Integer = If(Myorientation = Orientation.Top, MycurveHeight, 0)
        Dim bottom As Integer = Height - 1 - If(Myorientation = Orientation.Bottom, MycurveHeight, 0)
        Dim right As Integer = Width - 1
        Dim tipX As Integer = Width - MyrightSpace
        Dim path As New GraphicsPath
        path.AddArc(0, top, d, d, 180, 90)
        If Myorientation = Orientation.Top Then
            path.AddBezier(tipX - MycurveWidth, top, tipX - MycurveWidth \ 2, top, tipX, top \ 2, tipX, 0)
            path.AddLine(tipX, 0, tipX, top)
        End If
        path.AddArc(right - d, top, d, d, 270, 90)
        path.AddArc(right - d, bottom - d, d, d, 0, 90)
        If Myorientation = Orientation.Bottom Then
            path.AddLine(tipX, bottom, tipX, Height - 1)
            path.AddBezier(tipX, Height - 1, tipX, (bottom + Height) \ 2, tipX - MycurveWidth \ 2, bottom, tipX - MycurveWidth, bottom)
        End If
        path.AddArc(0, bottom - d, d, d, 90, 90)
        path.CloseFigure()
        Return path
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Using path As GraphicsPath = BalloonPath(), b As New SolidBrush(MycolorBackground), p As New Pen(MycolorBorder, MyBorderWidth)
            e.Graphics.FillPath(b, path)
            e.Graphics.DrawPath(p, path)
        End Using
    End Sub
End Class
