''' <summary>
''' The editor's trim bar: a grey bar HeightOfBar thick over TotalMinimum..TotalMaximum with the
''' selected range RangeMinimum..RangeMaximum in InnerColor, a mark HeightOfMark long at each end
''' of the range and DivisionNum divisions ticked HeightOfTick long on the ScaleOrientation side.
''' </summary>
Public Class ZenvitorRangeBar
    Inherits UserControl

    Public Enum RangeBarOrientation
        horizontal
        vertical
    End Enum

    Public Enum TopBottomOrientation
        top
        bottom
        both
    End Enum

    ''' <summary>
    ''' ResizeRedraw repaints the whole bar on every resize, since every position scales with the
    ''' control's size.
    ''' </summary>
    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    ''' <summary>
    ''' The number of intervals: DivisionNum + 1 ticks are drawn, and 0 still draws a single tick at
    ''' the start.
    ''' </summary>
    Public Property DivisionNum As Integer = 1
    Public Property HeightOfBar As Integer = 8
    Public Property HeightOfMark As Integer = 20
    Public Property HeightOfTick As Integer = 1
    Public Property InnerColor As Color = Color.Orange
    Public Property Orientation As RangeBarOrientation = RangeBarOrientation.horizontal
    ''' <summary>
    ''' Nothing here calls Invalidate, so a new value shows only at the next repaint.
    ''' </summary>
    Public Property RangeMaximum As Integer = 10
    Public Property RangeMinimum As Integer = 0
    ''' <summary>
    ''' Ticks are drawn at the top for top and both, and at the bottom for bottom and both.
    ''' </summary>
    Public Property ScaleOrientation As TopBottomOrientation = TopBottomOrientation.bottom
    Public Property TotalMaximum As Integer = 100
    Public Property TotalMinimum As Integer = 0

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics
        ' Two pixels are kept back so that the 2-px end mark at the far end still fits inside the
        ' control.
        Dim length As Integer = If(Orientation = RangeBarOrientation.horizontal, Width, Height) - 2
        Dim thick As Integer = If(Orientation = RangeBarOrientation.horizontal, Height, Width)
        ' At least 1, so equal totals don't divide by zero.
        Dim span As Integer = Math.Max(1, TotalMaximum - TotalMinimum)
        ' Multiplied before the integer division to keep precision; e.g. Width 202 gives length
        ' 200, and with totals 0..100 a range of 25..75 puts a at 50 and b at 150.
        Dim a As Integer = (RangeMinimum - TotalMinimum) * length \ span
        Dim b As Integer = (RangeMaximum - TotalMinimum) * length \ span
        Using grey As New SolidBrush(Color.FromArgb(155, 155, 155)), inner As New SolidBrush(InnerColor)
            g.FillRectangle(grey, Box(0, (thick - HeightOfBar) \ 2, length + 2, HeightOfBar))
            ' Two pixels wider than b - a, so the fill also covers the mark drawn at b.
            g.FillRectangle(inner, Box(a, (thick - HeightOfBar) \ 2, b - a + 2, HeightOfBar))
            g.FillRectangle(inner, Box(a, (thick - HeightOfMark) \ 2, 2, HeightOfMark))
            g.FillRectangle(inner, Box(b, (thick - HeightOfMark) \ 2, 2, HeightOfMark))
            For i As Integer = 0 To DivisionNum
                ' With length 200 and DivisionNum 4, the ticks fall at 0, 50, 100, 150 and 200.
                Dim x As Integer = i * length \ Math.Max(1, DivisionNum)
                If ScaleOrientation <> TopBottomOrientation.bottom Then g.FillRectangle(grey, Box(x, 0, 1, HeightOfTick))
                If ScaleOrientation <> TopBottomOrientation.top Then g.FillRectangle(grey, Box(x, thick - HeightOfTick, 1, HeightOfTick))
            Next
        End Using
    End Sub

    ''' <summary>
    ''' A rectangle given along and across the bar, turned for a vertical bar.
    ''' </summary>
    Private Function Box(ByVal along As Integer, ByVal across As Integer, ByVal len As Integer, ByVal size As Integer) As Rectangle
        ' For a vertical bar the position along the bar becomes Y and the thickness becomes the
        ' width.
        If Orientation = RangeBarOrientation.horizontal Then Return New Rectangle(along, across, len, size)
        Return New Rectangle(across, along, size, len)
    End Function
End Class
