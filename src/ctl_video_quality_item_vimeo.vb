' Works like the other quality row, but for three formats and with only a description label and an
' icon, with no resolution text. VideoFormat fills the label and icon. Selected switches between
' the green selected look and the plain hand-cursor look, and raises SelectedChanged. Hovering on
' or clicking any child control acts as it would on the row itself.
Imports ApowersoftVideo
Public Class ctl_video_quality_item_vimeo
    Public Delegate Sub SelectedChangedEventHandler(ByVal sender As ctl_video_quality_item_vimeo, ByVal e As EventArgs)
    Public Shadows Event SelectedChanged As SelectedChangedEventHandler
    ''' <summary>
    ''' Only the field is initialized; the label and icon stay unset until VideoFormat is assigned.
    ''' </summary>
    Private _VideoFormat As VimeoVideoFormat = VimeoVideoFormat.v720p
    Private _Selected As Boolean = False

    Public Property VideoFormat() As VimeoVideoFormat
        Set(ByVal value As VimeoVideoFormat)
            _VideoFormat = value

            ' Any other value is stored but leaves the label and icon unchanged, and no layout
            ' call follows, unlike in the other row.
            Select Case _VideoFormat
                Case VimeoVideoFormat.v720p
                    lblDesc.Text = Lang.downloadFormat_dyHD720p
                    picFormat.Image = My.Resources.video_quality_hd
                Case VimeoVideoFormat.v360p
                    lblDesc.Text = Lang.downloadFormat_dySD
                    picFormat.Image = My.Resources.video_quality_sd
                Case VimeoVideoFormat.v270p
                    lblDesc.Text = Lang.downloadFormat_dyLD
                    picFormat.Image = My.Resources.video_quality_ld
            End Select
        End Set
        Get
            Return _VideoFormat
        End Get
    End Property
    Public Property Selected() As Boolean
        Set(value As Boolean)
            _Selected = value

            picSelected.Visible = _Selected

            Me.SuspendLayout()
            If _Selected Then
                Me.Cursor = Cursors.Default
                Me.BackColor = Color.Green
                Me.ForeColor = Color.White

            Else
                Me.Cursor = Cursors.Hand
                Me.BackColor = Color.Transparent
                Me.ForeColor = Color.Black
            End If
            Me.ResumeLayout()

            ' The event fires on each set, even when the value has not changed.
            RaiseEvent SelectedChanged(Me, Nothing)
        End Set
        Get

            Return _Selected
        End Get
    End Property
    Private Sub me_MouseEnter(sender As Object, e As EventArgs) Handles MyBase.MouseEnter, lblDesc.MouseEnter, picSelected.MouseEnter, picFormat.MouseEnter

        ' The grey tint is skipped while selected, so the green background stays.
        If Not Selected Then
            Me.BackColor = Color.FromArgb(214, 214, 214)
        End If
    End Sub
    Private Sub me_MouseLeave(sender As Object, e As EventArgs) Handles MyBase.MouseLeave, lblDesc.MouseLeave, picSelected.MouseLeave, picSelected.MouseLeave, picFormat.MouseLeave
        If Not Selected Then
            Me.BackColor = Color.Transparent
        End If
    End Sub

    Private Sub me_Click(sender As Object, e As EventArgs) Handles MyBase.Click, lblDesc.Click, picSelected.Click, picFormat.Click

        ' A click can only select; it never deselects.
        If Not Selected Then
            Selected = True
        End If

    End Sub
End Class
