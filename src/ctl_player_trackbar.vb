''' <summary>
''' The editor's play position bar: the part from Min to Value is drawn orange over the BackColor.
''' </summary>
Public Class ctl_player_trackbar
    Inherits UserControl

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property Max As Integer = 100
    Public Property Min As Integer = 0
    Public Property Value As Integer = 0

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        FillPart(e.Graphics, Me, Value - Min, Max - Min)
    End Sub

    ''' <summary>
    ''' Fills the left part/whole of c in orange; shared with myVolume.
    ''' </summary>
    Friend Shared Sub FillPart(ByVal g As Graphics, ByVal c As Control, ByVal part As Integer, ByVal whole As Integer)
        If whole <= 0 Then Return
        Dim w As Integer = c.Width * Math.Min(Math.Max(part, 0), whole) \ whole
        Using b As New SolidBrush(Color.FromArgb(242, 128, 64))
            g.FillRectangle(b, 0, 0, w, c.Height)
        End Using
    End Sub
End Class
