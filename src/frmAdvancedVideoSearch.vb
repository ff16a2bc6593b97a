' Collects advanced video search filters (quality, duration, language and last update) in a small
' dialog. Current choices are loaded from Config on Load and written back only when OK is clicked.
' ChangeLanguageText sets the localized captions and then lays the combo boxes out beside the
' widest label. TimerOpacity animates both opening and closing: Shown starts a fade-in, and
' FormClosing cancels the first close request, fades out, and then lets the timer's own Close call
' through. The main form's window shadow is removed while the dialog is shown and restored on
' closing.
Imports ApowersoftVideo
Public Class frmAdvancedVideoSearch

#Region "Variables"
    ''' <summary>
    ''' Return value of ProcessCmdKey. It is set when Escape closes the form and cleared again on
    ''' each KeyDown.
    ''' </summary>
    Private bHandled As Boolean = False 'Whether need handle key
    ''' <summary>
    ''' Tells TimerOpacity_Tick whether to fade in or fade out. Shown and FormClosing set it before
    ''' enabling the timer.
    ''' </summary>
    Private Opacity_Action As OpacityAction = OpacityAction.Loading 'form opacity action type
#End Region

#Region "Functions"
    Public Sub ChangeLanguageText()

        Me.Text = Lang.searchAdvanced
        lblTitle.Text = Lang.searchAdvanced
        lblQuality.Text = Lang.searchQuality & Func.MaoHao
        lblDuration.Text = Lang.commDuration & Func.MaoHao
        lblLanguage.Text = Lang.menuLanguage & Func.MaoHao
        lblLastUpdate.Text = Lang.searchLastUpdate & Func.MaoHao
        btnOK.Title = Lang.btnOK
        btnCancel.Title = Lang.btnCancel
        ' Combo boxes start right after the widest caption so no translated label is overlapped,
        ' and they reach 5 pixels past the close button's left edge. For example, lblQuality.Left
        ' 20 and a widest label of 80 give a left of 100, and with btnClose.Left 400 each box is
        ' 305 wide.
        Dim width As Integer = Math.Max(lblQuality.Width, lblDuration.Width)
        width = Math.Max(width, lblLanguage.Width)
        width = Math.Max(width, lblLastUpdate.Width)
        Dim labelLeft = lblQuality.Left + width
        Dim ctrlWidth = btnClose.Left - labelLeft + 5
        cmbSearchQuality.Left = labelLeft
        cmbSearchDuration.Left = labelLeft
        cmbSearchLanguage.Left = labelLeft
        cmbSearchLastUpdate.Left = labelLeft
        cmbSearchQuality.Width = ctrlWidth
        cmbSearchDuration.Width = ctrlWidth
        cmbSearchLanguage.Width = ctrlWidth
        cmbSearchLastUpdate.Width = ctrlWidth
        Lang.Layout.Align2Right(cmbSearchLastUpdate, btnCancel, btnOK, Nothing, Nothing, Nothing)
        ToolTip1.SetToolTip(btnClose, Lang.btnClose)

    End Sub

#End Region

#Region "Keyboard Action"
    'Keyboard Action
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Returning True tells WinForms the key was consumed, so Escape goes no further once it
        ' has closed the form.
        Try
            Select Case keyData
                Case Keys.Escape
                    Close()
                    bHandled = True
            End Select
            Return bHandled
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Function

    Private Sub frmAdvancedVideoSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        bHandled = False
    End Sub

    ''' <summary>
    ''' Pressing the mouse on the close button closes the form at once. The image swaps below give
    ''' hover feedback.
    ''' </summary>
    Private Sub btnClose_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseDown
        Me.Close()
    End Sub

    Private Sub btnClose_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseEnter
        btnClose.Image = My.Resources.close2
    End Sub

    Private Sub btnClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseLeave
        btnClose.Image = My.Resources.close1
    End Sub

    Private Sub btnClose_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseUp
        btnClose.Image = My.Resources.close1
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmAdvancedVideoSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = App.appLogo
        Shadow.CancelWindowShadow(Me.Handle)
        ' search options
        Dim items As String() = {"Any quality", "High quality"}
        ' Item order must match the values stored in Config.SearchQuality, because the stored
        ' value is applied as SelectedIndex here and saved from SelectedIndex on OK. An index
        ' outside the list makes the ComboBox throw.
        With cmbSearchQuality
            .Items.Clear()
            .Items.Add(Lang.searchQualityAny)
            .Items.Add(Lang.searchQualityHigh)
            '' read from config
            .SelectedIndex = Config.SearchQuality
        End With
        Dim durations As String() = {"Any duration", "Short (0–4 min)", "Medium (4–20 min)", "Long (20+ min)"}
        With cmbSearchDuration
            .Items.Clear()
            .Items.Add(Lang.searchDurationAny)
            .Items.Add(Lang.searchDurationShort)
            .Items.Add(Lang.searchDurationMedium)
            .Items.Add(Lang.searchDurationLong)
            '' read from config
            .SelectedIndex = Config.SearchDuration
        End With
        Dim types As String() = {"Anytime", "Past 24 hours", "Past week", "Past month"}
        With cmbSearchLastUpdate
            .Items.Clear()
            .Items.Add(Lang.searchLastUpdateAny)
            .Items.Add(Lang.searchLastUpdateDay)
            .Items.Add(Lang.searchLastUpdateWeek)
            .Items.Add(Lang.searchLastUpdateMonth)
            '' read from config
            .SelectedIndex = Config.SearchLastUpdate
        End With
        With cmbSearchLanguage
            ' Language entries are the keys of Config.search_languages, which is built on demand.
            ' The saved SearchLanguage is compared with each key, and if none matches the box is
            ' left with no selection.
            If Config.search_languages Is Nothing Then Config.InitSearchLang()
            .Items.Clear()
            If Not Config.search_languages Is Nothing Then
                For Each kv As DictionaryEntry In Config.search_languages
                    .Items.Add(kv.Key)
                    If Config.SearchLanguage = kv.Key Then
                        .SelectedItem = kv.Key
                    End If
                Next
            End If
        End With

        ' Runs after the lists are filled, so captions and layout reflect the current language.
        Me.ChangeLanguageText()
    End Sub
#End Region

#Region "Form"
    Private Sub Me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The main form's shadow is hidden while this dialog is visible and restored in
        ' Me_Closing.
        Shadow.CancelWindowShadow(frmMain.Handle)
        Opacity_Action = OpacityAction.Loading
        TimerOpacity.Enabled = True
    End Sub

    Private Sub Me_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Opacity_Action = OpacityAction.Closing
        TimerOpacity.Enabled = True
        ' The first close request is cancelled while the form is still visible so the timer can
        ' fade it out. The timer calls Close again once Opacity is at or below OpacityStep, and
        ' this check then lets that call through. SetWindowShadow below runs on both passes.
        If Opacity > Func.OpacityStep Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
        Shadow.SetWindowShadow(frmMain.Handle)
    End Sub

    Private Sub TimerOpacity_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerOpacity.Tick
        Select Case Opacity_Action
            Case OpacityAction.Loading
                ' The increment that would reach or pass OpacityMax is not applied, so the fade-in
                ' stops at the last value below it.
                Dim d As Double = Me.Opacity + Func.OpacityStep
                If d >= Func.OpacityMax Then
                    TimerOpacity.Enabled = False
                Else
                    Me.Opacity = d
                End If
            Case OpacityAction.Closing
                ' Each tick lowers Opacity by one step. Once Opacity is at or below a single step,
                ' the timer stops and Close is called again, which Me_Closing now allows.
                Me.Opacity = Me.Opacity - Func.OpacityStep
                If Me.Opacity <= Func.OpacityStep Then
                    TimerOpacity.Enabled = False
                    Me.Close()
                End If
        End Select
    End Sub
#End Region

#Region "Button Events"
    Private Sub btnOK_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MyClick
        ' Quality, duration and last update are stored as list positions, and language is stored
        ' as the displayed key text. Cancel, Escape and the close button all leave Config
        ' unchanged.
        Config.SearchQuality = cmbSearchQuality.SelectedIndex
        Config.SearchDuration = cmbSearchDuration.SelectedIndex
        Config.SearchLanguage = cmbSearchLanguage.Text
        Config.SearchLastUpdate = cmbSearchLastUpdate.SelectedIndex
        Me.Close()
    End Sub

    Private Sub btnCancel_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.MyClick
        Me.Close()
    End Sub
#End Region

End Class
