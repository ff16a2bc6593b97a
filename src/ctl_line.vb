' Draws a 3-pixel horizontal rule across the full width: two darker grey lines with a lighter line
' between them. The constructor sets the height to 3 and anchors left and right, so the rule
' stretches with its parent.
Imports System.Drawing.Drawing2D

Public Class ctl_line

    Private Sub OnPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim g As Graphics = e.Graphics
        Dim p1 As New Pen(Color.FromArgb(174, 174, 174))
        Dim p2 As New Pen(Color.FromArgb(234, 234, 234))

        g.DrawLine(p1, New Point(0, 0), New Point(Me.Width, 0))
        g.DrawLine(p2, New Point(0, 1), New Point(Me.Width, 1))
        g.DrawLine(p1, New Point(0, 2), New Point(Me.Width, 2))
        ' New pens are created on every paint and released here.
        p1.Dispose()
        p2.Dispose()
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.Height = 3
        Me.Width = 700
        Me.Anchor = (((AnchorStyles.Top Or AnchorStyles.Left) _
            Or AnchorStyles.Right))


        'Add any initialization after the InitializeComponent() call

    End Sub

End Class
