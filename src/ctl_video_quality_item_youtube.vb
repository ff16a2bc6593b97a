' Shows one selectable YouTube download format as an icon and a description, plus a row of radio
' buttons for the resolutions that format offers. Setting VideoFormat changes the icon and text,
' then rebuilds the buttons through AddVieoResolutionOptions and addCheckBox. Each new button is
' wired to the same hover, click and checked handlers as the fixed child controls. VideoResolution
' follows the checked button's text and falls back to the first button when no button carries the
' value asked for. Selected recolours the item, shows picSelected and raises SelectedChanged, and
' a click on any part of an unselected item sets it.
Imports Apowersoft.CommUtilities
Imports ApowersoftVideo

Public Class ctl_video_quality_item_youtube
    ''' <summary>
    ''' Raised on every assignment to Selected, even one that leaves the value unchanged; the
    ''' EventArgs passed is Nothing.
    ''' </summary>
    Public Event SelectedChanged(sender As ctl_video_quality_item_youtube, ByVal e As EventArgs)
    ''' <summary>
    ''' Places item2 directly left of item1 so their edges touch; for example, item1.Left 300 and
    ''' item2.Width 50 give item2.Left 250.
    ''' </summary>
    Private Sub AlignRight(ByVal item1 As Control, ByVal item2 As Control)
        item2.Left = item1.Left - item2.Width
    End Sub
    ''' <summary>
    ''' Finds the resolution button that addCheckBox made at the given index by its generated name,
    ''' and returns Nothing when there is no such button, as when the current format adds none.
    ''' </summary>
    Private Function getCheckboxByID(id As Integer) As RadioButton
        Dim clsidRadioButton As String = "RadioButton" & id
        For Each ctl As Control In Me.Controls
            If (ctl.Name = clsidRadioButton) Then
                Return DirectCast(ctl, RadioButton)
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Resolution labels for each format, in the order their buttons appear from left to right;
    ''' index 0 is the one VideoResolution falls back to.
    ''' </summary>
    Private videoResolution4K() As String = {"4K"}
    Private videoResolutionHD() As String = {"1080P", "720P"}
    Private videoResolutionWEBM() As String = {"1080P", "720P", "480P", "360P"}
    Private videoResolutionFLV() As String = {"480P", "360P", "270P", "240P"}
    Private videoResolution3GP() As String = {"240P", "144P"}
    Private videoResolution3D() As String = {"720P", "520P", "360P", "240P"}
#Region "selected radio box"
    Private Sub VideoreSolution_CheckedChanged(sender As RadioButton, e As EventArgs)
        ' Only the button that becomes checked updates the property, so the uncheck event raised
        ' by the previously checked button is ignored.
        If (sender.Checked) Then
            For Each ctl As Control In Me.Controls

                If (ctl.Name.Contains("ctl_checkbox")) Then
                    If (ctl IsNot sender) Then DirectCast(ctl, RadioButton).Checked = False
                End If
            Next
            ' Assigning the property checks the button with this text and stores its label.
            Me.VideoResolution = sender.Text
        End If

    End Sub
    Private Sub addCheckBox(ByVal resolutions As String())
        Me.SuspendLayout()
        ' Buttons are named RadioButton0, RadioButton1 and so on in array order, which
        ' getCheckboxByID and the alignment below rely on.
        For i As Integer = 0 To resolutions.Length - 1
            Dim box As New RadioButton
            With box
                .Text = resolutions(i)
                .Name = "RadioButton" & i
                .AutoSize = False
                .AutoEllipsis = True
                .Font = App.getFont(Me.Font, 8, 6)
                ' Five-character labels such as 1080P get a wider box at 96 DPI or less; above
                ' that every button is 60 wide.
                If (.Text.Length = 5) Then
                    If (App.screenDpiX <= 96) Then
                        .Width = 55
                    Else
                        .Width = 60
                    End If
                Else
                    If (App.screenDpiX <= 96) Then
                        .Width = 50
                    Else
                        .Width = 60
                    End If
                End If

                ' Centres the button vertically on picSelected: a button height of 24 and a
                ' picSelected height of 16 put the top at picSelected.Top minus 4.
                .Top = picSelected.Top - ((.Height - picSelected.Height) / 2)
                ' The button shares the item's hover and click handlers, so pointing at or
                ' clicking a button highlights or selects the whole item.
                AddHandler .CheckedChanged, AddressOf VideoreSolution_CheckedChanged
                AddHandler .MouseEnter, AddressOf me_MouseEnter
                AddHandler .MouseLeave, AddressOf me_MouseLeave
                AddHandler .Click, AddressOf me_Click
            End With
            Me.Controls.Add(box)
        Next
        ' Lays the buttons out right to left, with the last one ending at picSelected's left edge
        ' and each earlier one against the next. With picSelected.Left at 300, 1080P (width 55)
        ' and 720P (width 50) land at 195 and 250.
        AlignRight(Me.picSelected, Me.getCheckboxByID(resolutions.Length - 1))
        For i As Integer = resolutions.Length - 1 To 1 Step -1
            AlignRight(Me.getCheckboxByID(i), Me.getCheckboxByID(i - 1))
        Next
        Me.ResumeLayout()
    End Sub

    Private Sub AddVieoResolutionOptions(format As YouTubeVideoFormat)
        Me.SuspendLayout()
        ' Iterates over a copied list because removing from Me.Controls while enumerating it
        ' directly would break the enumeration; removed buttons are disposed to release their
        ' handles.
        For Each ctl As Control In Me.Controls.Cast(Of Control)().ToList()
            If (ctl.Name.Contains("RadioButton")) Then
                Me.Controls.Remove(ctl)
                ctl.Dispose()
            End If
        Next

        ' MP4 and _4K add no buttons, so the item is left with no resolution choice.
        Select Case format
            Case YouTubeVideoFormat.HD '1080P 720P
                addCheckBox(videoResolutionHD)
            Case YouTubeVideoFormat.MP4
            Case YouTubeVideoFormat.WebM
                addCheckBox(videoResolutionWEBM)
            Case YouTubeVideoFormat.FLV
                addCheckBox(videoResolutionFLV)
            Case YouTubeVideoFormat._3GP
                addCheckBox(videoResolution3GP)
            Case YouTubeVideoFormat._3D
                addCheckBox(videoResolution3D)
            Case YouTubeVideoFormat._4K
        End Select
        Me.ResumeLayout()
    End Sub
#End Region
#Region "VideoResolution"
    Dim _VideoResolution As String = ""
    Public Property VideoResolution() As String
        Get
            Return _VideoResolution
        End Get
        Set(ByVal value As String)
            ' The value is stored first, and if a button with exactly that text exists it is
            ' checked and the value kept.
            _VideoResolution = value
            Dim have As Boolean = False
            If (_VideoResolution <> "") Then
                For Each ctl As Control In Me.Controls
                    If (ctl.Name.Contains("RadioButton")) Then
                        If (DirectCast(ctl, RadioButton).Text = _VideoResolution) Then
                            DirectCast(ctl, RadioButton).Checked = True
                            have = True
                            Exit For
                        End If
                    End If
                Next
            End If

            ' If nothing matched, or the value was empty, and at least one button exists, the
            ' first button is checked and its label replaces the stored value; with no buttons the
            ' given value is kept.
            If (Not have) Then
                For Each ctl1 As Control In Me.Controls
                    If (ctl1.Name.Contains("RadioButton")) Then
                        getCheckboxByID(0).Checked = True
                        _VideoResolution = getCheckboxByID(0).Text
                        Exit For
                    End If
                Next
            End If

        End Set
    End Property
#End Region
#Region "VideoFormat"
    Dim _VideoFormat As YouTubeVideoFormat = YouTubeVideoFormat.MP4
    Public Property VideoFormat() As YouTubeVideoFormat
        Get
            Return _VideoFormat
        End Get
        Set(ByVal value As YouTubeVideoFormat)
            _VideoFormat = value
            With Me.picFormat
                ' Each format value maps to its own icon and localised description, and the
                ' buttons are rebuilt after the text changes.
                Select Case _VideoFormat
                    Case YouTubeVideoFormat.HD
                        .Image = My.Resources.video_quality_hd
                        Me.lblFormatDesc.Text = Lang.downloadFormat_ytHD
                    Case YouTubeVideoFormat.MP4
                        .Image = My.Resources.video_quality_mp4
                        Me.lblFormatDesc.Text = Lang.downloadFormat_ytMP4
                    Case YouTubeVideoFormat.WebM
                        .Image = My.Resources.video_quality_webm
                        Me.lblFormatDesc.Text = Lang.downloadFormat_ytWebM

                    Case YouTubeVideoFormat.FLV
                        .Image = My.Resources.video_quality_flv
                        Me.lblFormatDesc.Text = Lang.downloadFormat_ytFLV
                    Case YouTubeVideoFormat._3GP
                        .Image = My.Resources.video_quality_3gp
                        Me.lblFormatDesc.Text = Lang.downloadFormat_yt3GP
                    Case YouTubeVideoFormat._3D
                        .Image = My.Resources.video_quality_3d
                        Me.lblFormatDesc.Text = Lang.downloadFormat_yt3D
                    Case YouTubeVideoFormat._4K
                        .Image = My.Resources.video_quality_4k
                        Me.lblFormatDesc.Text = Lang.downloadFormat_yt4K
                End Select
                AddVieoResolutionOptions(Me._VideoFormat)
            End With
        End Set
    End Property
#End Region
#Region "Selected"
    Dim _Selected As Boolean = False
    Public Property Selected() As Boolean
        Get
            Return _Selected
        End Get
        Set(ByVal value As Boolean)
            _Selected = value
            ' picSelected serves as the selection marker and is visible only while the item is
            ' selected.
            Me.picSelected.Visible = _Selected

            Me.SuspendLayout()
            If (_Selected) Then
                Me.Cursor = Cursors.Default
                Me.BackColor = Color.Green
                Me.ForeColor = Color.White
            Else
                ' Unselected items show a hand cursor because a click selects them.
                Me.Cursor = Cursors.Hand
                Me.BackColor = Color.Transparent
                Me.ForeColor = Color.Black
            End If
            For Each ctl As Control In Me.Controls
                If (ctl.Name.Contains("RadioButton")) Then ctl.BackColor = Me.BackColor
            Next
            ' Reassigning an empty resolution runs the setter's fallback, so an item selected
            ' before any choice ends up with its first button checked.
            If Me.VideoResolution = "" Then
                Me.VideoResolution = Me.VideoResolution
            End If
            Me.ResumeLayout()
            RaiseEvent SelectedChanged(Me, Nothing)
        End Set
    End Property
#End Region
    ''' <summary>
    ''' The hover highlight applies only to unselected items, so it never overwrites the green
    ''' selected colour.
    ''' </summary>
    Private Sub me_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter, picFormat.MouseEnter, lblFormatDesc.MouseEnter, picSelected.MouseEnter
        If (Not Selected) Then
            Me.BackColor = Color.FromArgb(214, 214, 214)
            For Each ctl As Control In Me.Controls
                If (ctl.Name.Contains("RadioButton")) Then ctl.BackColor = Me.BackColor
            Next
        End If
    End Sub
    Private Sub me_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave, picFormat.MouseLeave, lblFormatDesc.MouseLeave, picSelected.MouseLeave
        If (Not Selected) Then
            Me.BackColor = Color.Transparent
            For Each ctl As Control In Me.Controls
                If (ctl.Name.Contains("RadioButton")) Then ctl.BackColor = Me.BackColor
            Next
        End If
    End Sub
    ''' <summary>
    ''' Clicking an already selected item does nothing, so SelectedChanged is not raised again.
    ''' </summary>
    Private Sub me_Click(sender As Object, e As EventArgs) Handles Me.Click, picFormat.Click, lblFormatDesc.Click, picSelected.Click
        If (Not Selected) Then
            Selected = True
        End If
    End Sub
End Class
