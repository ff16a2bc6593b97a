''' <summary>
''' One entry of the video editor's left menu: MenuImage and MenuTitle, on white with an orange
''' title while Selected.
''' </summary>
Public Class ctl_options_menu
    Inherits UserControl

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer _
                 Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
    End Sub

    Public Property MenuImage As Image = Nothing
    Public Property MenuTitle As String = ""
    Public Property Selected As Boolean = False

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        If Selected Then e.Graphics.Clear(Color.White)
        If MenuImage IsNot Nothing Then e.Graphics.DrawImage(MenuImage, 8, (Height - MenuImage.Height) \ 2)
        Dim fore As Color = If(Selected, Color.FromArgb(242, 128, 64), Color.FromArgb(64, 64, 64))
        TextRenderer.DrawText(e.Graphics, MenuTitle, Font, New Rectangle(30, 0, Width - 30, Height), fore, TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
    End Sub
End Class
