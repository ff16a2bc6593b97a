''' <summary>
''' Draws a 3-pixel vertical rule down the full height: darker grey lines at x 0 and x 2 with a
''' lighter line at x 1. It starts 200 pixels tall and is anchored top and bottom, so it stretches
''' with its parent.
''' </summary>
Public Class ctl_line_v

    Private Sub OnPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim g As Graphics = e.Graphics
        Dim p1 As New Pen(Color.FromArgb(174, 174, 174))
        Dim p2 As New Pen(Color.FromArgb(234, 234, 234))

        g.DrawLine(p1, New Point(0, 0), New Point(0, Me.Height))
        g.DrawLine(p2, New Point(1, 0), New Point(1, Me.Height))
        g.DrawLine(p1, New Point(2, 0), New Point(2, Me.Height))
        p1.Dispose()
        p2.Dispose()
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.Height = 200
        Me.Width = 3
        Me.Anchor = (((AnchorStyles.Top Or AnchorStyles.Bottom) _
            Or AnchorStyles.Left))

        'Add any initialization after the InitializeComponent() call

    End Sub

End Class
