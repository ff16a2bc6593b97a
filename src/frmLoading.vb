''' <summary>
''' The small borderless window shown while PanelSearch or frmVideoPreview works: the loading
''' picture and, when the caller asks for it, the text Lang.commLoading under it.
''' </summary>
Public Class frmLoading

    Public Sub New(ByVal showText As Boolean)
        InitializeComponent()
        lblLoading.Text = Lang.commLoading
        lblLoading.Visible = showText
        If Not showText Then Me.ClientSize = New Size(48, 48)
    End Sub

    Private Sub Me_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        ControlPaint.DrawBorder(e.Graphics, ClientRectangle, Color.FromArgb(155, 155, 155), ButtonBorderStyle.Solid)
    End Sub
End Class
