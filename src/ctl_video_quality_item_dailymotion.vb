' Shows one video quality choice as a clickable row. Assigning VideoFormat fills the description
' label, the resolution label and the quality icon. Selected switches the row between its green
' selected look and its plain hand-cursor look, and raises SelectedChanged. Hovering tints the row
' grey only while it is unselected. A click on the row or on any child control selects it, but
' nothing in the row ever clears the selection.
Imports ApowersoftVideo
Public Class ctl_video_quality_item_dailymotion
    Public Delegate Sub SelectedChangedEventHandler(ByVal sender As ctl_video_quality_item_dailymotion, ByVal e As EventArgs)
    Public Shadows Event SelectedChanged As SelectedChangedEventHandler
    ''' <summary>
    ''' The initializer sets only the field, so the labels and icon stay empty until VideoFormat is
    ''' assigned through the property.
    ''' </summary>
    Private _VideoFormat As DailymotionVideoFormat = DailymotionVideoFormat.dy720p
    Private _Selected As Boolean = False

    Public Property VideoFormat() As DailymotionVideoFormat
        Set(ByVal value As DailymotionVideoFormat)
            _VideoFormat = value

            ' A value matched by no case is still stored, but the previous labels and icon stay in
            ' place.
            Select Case _VideoFormat
                Case DailymotionVideoFormat.dy1080p
                    lblDesc.Text = Lang.downloadFormat_dyHD1080p
                    lblResolution.Text = "1080P"
                    picFormat.Image = My.Resources.video_quality_hd
                Case DailymotionVideoFormat.dy720p
                    lblDesc.Text = Lang.downloadFormat_dyHD720p
                    lblResolution.Text = "720P"
                    picFormat.Image = My.Resources.video_quality_hd
                Case DailymotionVideoFormat.dy480p
                    lblDesc.Text = Lang.downloadFormat_dyHQ
                    lblResolution.Text = "480P"
                    picFormat.Image = My.Resources.video_quality_hq
                Case DailymotionVideoFormat.dy380p
                    lblDesc.Text = Lang.downloadFormat_dySD
                    lblResolution.Text = "380P"
                    picFormat.Image = My.Resources.video_quality_sd
                Case DailymotionVideoFormat.dy240p
                    lblDesc.Text = Lang.downloadFormat_dyLD
                    lblResolution.Text = "240P"
                    picFormat.Image = My.Resources.video_quality_ld
            End Select

            ' This runs after both label texts are final, so it works on the text just set; it
            ' also runs when no case matched.
            Lang.Layout.LineUp(lblDesc, lblResolution, Nothing, Nothing, Nothing, Nothing, Nothing)
        End Set
        Get
            Return _VideoFormat
        End Get
    End Property
    Public Property Selected() As Boolean
        Set(value As Boolean)
            _Selected = value

            picSelected.Visible = _Selected

            ' Suspending layout batches the cursor and colour changes, so the row is laid out once
            ' at ResumeLayout.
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

            ' The event fires on every assignment, even one that repeats the current value, and
            ' passes Nothing as its arguments.
            RaiseEvent SelectedChanged(Me, Nothing)
        End Set
        Get

            Return _Selected
        End Get
    End Property
    Private Sub me_MouseEnter(sender As Object, e As EventArgs) Handles MyBase.MouseEnter, lblDesc.MouseEnter, lblResolution.MouseEnter, picSelected.MouseEnter, picFormat.MouseEnter

        ' Skipped while selected, so hovering never replaces the green selected background with
        ' light grey.
        If Not Selected Then
            Me.BackColor = Color.FromArgb(214, 214, 214)
        End If
    End Sub
    Private Sub me_MouseLeave(sender As Object, e As EventArgs) Handles MyBase.MouseLeave, lblDesc.MouseLeave, lblResolution.MouseLeave, picSelected.MouseLeave, picSelected.MouseLeave, picFormat.MouseLeave

        If Not Selected Then
            Me.BackColor = Color.Transparent
        End If
    End Sub

    Private Sub me_Click(sender As Object, e As EventArgs) Handles MyBase.Click, lblDesc.Click, lblResolution.Click, picSelected.Click, picFormat.Click

        ' A click can only turn selection on, and an already selected row ignores it; the row is
        ' cleared only when Selected is set to False.
        If Not Selected Then
            Selected = True
        End If

    End Sub
End Class
