''' <summary>
''' Asks whether closing the app should minimize it to the tray or exit, and whether to keep asking.
''' Load preselects the choice from Config and localizes the text. OK writes both settings back, and
''' Cancel changes nothing. Both buttons set DialogResult, which starts a close that Me_Closing
''' cancels while TimerOpacity fades the form out. The timer then calls Close again, and that
''' attempt is allowed.
''' </summary>
Public Class frmCloseAction

    ''' <summary>
    ''' Holds the chosen result across the cancelled close attempts, because cancelling a modal
    ''' form's closing resets DialogResult; it is set again when the close finally goes through.
    ''' </summary>
    Dim result As DialogResult = Windows.Forms.DialogResult.Cancel

    Sub New()
        InitializeComponent()
    End Sub

    Private Opacity_Action As OpacityAction = OpacityAction.Loading
    Public Sub ChangeLanguageText()
        Me.Text = Lang.commCloseActionTitle
        MyForm1.Title = Lang.commCloseActionTitle
        rbMinimize.Text = Lang.commCloseActionMinimizeToSystemTray
        rbExit.Text = Lang.commCloseActionExitProgram
        cbDonntAsk.Text = Lang.commDontShowAgain

        btnClose.Title = Lang.btnCancel
        btnOK.Title = Lang.btnOK

        Lang.Layout.Align2RightWindow(MyForm1, btnClose, btnOK, Nothing, Nothing, Nothing)
    End Sub

    Private Sub btnOK_Click() Handles btnOK.MyClick
        If cbDonntAsk.Checked Then
            Config.AppCloseConfirm = False
        Else
            Config.AppCloseConfirm = True
        End If

        If rbExit.Checked Then
            Config.AppCloseToTray = False
        Else
            Config.AppCloseToTray = True
        End If
        result = Windows.Forms.DialogResult.OK
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnClose_Click() Handles btnClose.MyClick
        result = Windows.Forms.DialogResult.Cancel
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmCloseAction_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Config.AppCloseToTray Then
            rbMinimize.Checked = True
        Else
            rbExit.Checked = True
        End If

        ChangeLanguageText()

        'play sound
        Tools.PlaySound.Question()
    End Sub

    Private Sub Me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Opacity_Action = OpacityAction.Loading
        TimerOpacity.Enabled = True
    End Sub

    Private Sub Me_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Opacity_Action = OpacityAction.Closing
        TimerOpacity.Enabled = True
        ' A close goes ahead only once fading has brought opacity to OpacityStep or below; until
        ' then it is cancelled and the timer keeps fading.
        If Me.Opacity > Func.OpacityStep Then
            e.Cancel = True
        Else
            e.Cancel = False
            Me.DialogResult = result
        End If
    End Sub

    Private Sub TimerOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerOpacity.Tick
        Select Case Opacity_Action
            Case OpacityAction.Loading
                Dim d As Double = Me.Opacity + Func.OpacityStep
                ' Stops before going past OpacityMax, so opacity stays at the last step below it.
                If d >= Func.OpacityMax Then
                    TimerOpacity.Enabled = False
                Else
                    Me.Opacity = d
                End If
            Case OpacityAction.Closing
                Me.Opacity = Me.Opacity - Func.OpacityStep
                ' Once opacity is at or below the step size, Close is called again and now passes
                ' the check in Me_Closing.
                If Me.Opacity <= Func.OpacityStep Then
                    TimerOpacity.Enabled = False
                    Me.Close()
                End If
        End Select
    End Sub

End Class
