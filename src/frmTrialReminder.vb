''' <summary>
''' Shows a localized dialog that asks the user whether to upgrade and offers buy, register and
''' continue actions. On load it fills the labels and button titles from Lang, builds a numbered
''' list of benefit labels and right-aligns the buttons according to whether the app is locked. The
''' window fades in when shown and fades out when closed, through one timer and a shared action
''' flag. The closing handler cancels each close until the timer has lowered the opacity and calls
''' Close again.
''' </summary>
Public Class frmTrialReminder
    Private Sub ChangeLanguageText()
        Dim nDaysLeft As Integer = Reg.DaysLeft
        ' The [#Number#] placeholder takes the day count, so 7 days left puts "7" into the text.
        Dim strDaysLeft As String = Lang.trialDaysLeft.Replace("[#Number#]", nDaysLeft)

        lblExpireDesc.Text = strDaysLeft
        If nDaysLeft > 0 Then
            Me.Text = Lang.trialTitle & " ( " & strDaysLeft & " )"
            lblLimited.Text = Lang.trialLimitedOfTrialVersion
            btnEvaluate.Title = Lang.btnEvaluate
            lblExpireDesc.Text = Lang.trialLimitation.Replace("[#Number#]", nDaysLeft)
        Else
            Me.Text = Lang.trialExpired
            lblLimited.Text = Lang.trialExpired
            lblExpireDesc.Text = Lang.trialExpiredDesc.Replace("[#AppName#]", App.Name)
            btnEvaluate.Title = Lang.btnClose
        End If

        lblBenefits.Text = Lang.Benefits
        Dim s As ArrayList = Apowersoft.CommUtilities.Lang.GetCommonLang("PurchaseBenefits", Config.Language)

        Dim x As Integer = 14
        Dim y As Integer = 17
        With PanelBenefits
            ' Clearing first keeps a repeated call from stacking a second set of benefit labels.
            .Controls.Clear()
            For i As Integer = 0 To s.Count - 1
                Dim lbl As New Label
                With lbl
                    .Text = String.Format("{0}, {1}", (i + 1), s(i))
                    .Left = x
                    ' Rows are 24 pixels apart from a top of 17, so the third benefit (i = 2) sits
                    ' at 65 and reads "3, …". An empty list adds no labels.
                    .Top = y + i * 24
                    .AutoSize = True
                    .AutoEllipsis = True
                End With
                .Controls.Add(lbl)
            Next
        End With

        llLearMore.Text = Lang.commLearnMore

        btnEvaluate.Title = Lang.btnEvaluate
        btnOrder.Title = Lang.btnBuyNow

        btnRegister.Title = Lang.btnRegister

        'For trial reminder to the trial user
        lblLimited.Visible = False
        ' The title and description set here replace those from the days-left branch, so the
        ' dialog always ends as a yes/no upgrade question.
        Me.Text = Lang.commUpgrade
        lblExpireDesc.Text = Lang.commUpgradeTo.Replace("[#AppName#]", App.ProName) & "?"

        btnOrder.Title = Lang.btnYes
        btnEvaluate.Title = Lang.btnNo

        ' When locked, the evaluate button is hidden and left out of the right-aligned row.
        If App.appLocked Then
            btnEvaluate.Visible = False

            Lang.Layout.Align2Right(PanelBenefits, btnRegister, btnOrder, Nothing, Nothing, Nothing)
        Else
            btnEvaluate.Visible = True

            Lang.Layout.Align2Right(PanelBenefits, btnEvaluate, btnOrder, btnRegister, Nothing, Nothing)
        End If

        ' The custom title bar repeats whatever Me.Text holds at this point.
        MyForm1.Title = Me.Text
    End Sub

    Private Sub frmTrialReminder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = App.appLogo

        ChangeLanguageText()
    End Sub

    Private Sub btnEvaluate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEvaluate.MyClick
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnRegister_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRegister.MyClick
        ' Switches the main form to its registration tab before this dialog closes with OK.
        frmMain.ChangeTab(CurrentTab.Reg)

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnBuy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOrder.MyClick
        ' Buying leaves the dialog open.
        Tools.Buy()
    End Sub

    Private Sub llLearMore_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLearMore.LinkClicked
        Tools.Buy()
    End Sub

#Region "The form is fade in and fade out"
    ''' <summary>
    ''' Holds the fade direction that the tick handler reads, set by the Shown and FormClosing
    ''' handlers.
    ''' </summary>
    Private Opacity_Action As OpacityAction = OpacityAction.Loading

    Private Sub Me_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        Opacity_Action = OpacityAction.Loading
        timerOpacity.Enabled = True
    End Sub

    Private Sub Me_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Opacity_Action = OpacityAction.Closing
        timerOpacity.Enabled = True

        ' With a step of 0.1, closing from opacity 1.0 is cancelled until the ticks bring it down
        ' to about 0.1. At that point the tick's own Close call passes through this handler.
        If Me.Opacity > Func.OpacityStep Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    Private Sub TimerOpacity_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timerOpacity.Tick
        Select Case Opacity_Action
            Case OpacityAction.Loading
                Dim op As Double = Me.Opacity + Func.OpacityStep
                ' Fading in stops before a step would reach OpacityMax, so opacity is never set to
                ' the maximum itself.
                If op >= Func.OpacityMax Then
                    timerOpacity.Enabled = False
                Else
                    Me.Opacity = op
                End If
            Case OpacityAction.Closing
                Me.Opacity = Me.Opacity - Func.OpacityStep
                If Me.Opacity <= Func.OpacityStep Then
                    timerOpacity.Enabled = False
                    Me.Close()
                End If
        End Select
    End Sub
#End Region
End Class
