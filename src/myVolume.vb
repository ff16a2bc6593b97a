''' <summary>
''' The editor's volume bar: Value from 0 to 100 is drawn as the orange part over the designer's
''' background image.
''' </summary>
Public Class myVolume
    Inherits UserControl

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property Value As Integer = 0

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        ctl_player_trackbar.FillPart(e.Graphics, Me, Value, 100)
    End Sub
End Class
