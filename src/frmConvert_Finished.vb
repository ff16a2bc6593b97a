''' <summary>
''' Dialog shown over an owner form when a conversion finishes: it shows a localized message with
''' the converted count, centers itself on the owner, plays a completion sound and fades in on a
''' timer. Closing is a two-step handshake. The first close request is cancelled and starts a
''' fade-out. The timer then lowers the opacity and calls Close again once it is at or below one
''' step, and that call is let through. The checkbox writes the inverse of its state to the config
''' setting for showing this prompt.
''' </summary>
Public Class frmConvert_Finished
    Private _frm As Form = Nothing
    Private _count As String = ""
    Private Opacity_Action As OpacityAction = OpacityAction.Loading

    Public Sub New(ByVal frm As Form, ByVal count As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        _frm = frm
        ' The Integer count is stored as text so it can replace the "[#Count#]" placeholder in the
        ' message.
        _count = count
        Me.Owner = frm
    End Sub

    Private Sub ChangeLanguageText()
        Me.Text = Lang.commFinished
        MyForm1.Title = Me.Text

        btnOK.Title = Lang.btnOK
        btnOpenFolder.Title = Lang.btnOpenFolder
        cbDoNoShow.Text = Lang.commDontShowAgain

        lblMsg.Text = Lang.commFinishedTips.Replace("[#Count#]", _count)
        Lang.Layout.Align2RightWindow(MyForm1, btnOK, btnOpenFolder)
    End Sub

    Private Sub frmFinished_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ChangeLanguageText()
        Me.Icon = App.appLogo

        Tools.PlaySound.Complete()

        'set location
        Me.Location = New Point(_frm.Left + (_frm.Width - Me.Width) / 2, _frm.Top + (_frm.Height - Me.Height) / 2)
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MyClick
        Me.Close()
    End Sub

    Private Sub btnOpenfolder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpenFolder.MyClick
        Tools.OpenFolder(Config.ConvertPath)

        Me.Close()
    End Sub

    Private Sub cbDoNoShow_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbDoNoShow.CheckedChanged
        Config.ConvertFinishedPrompt = Not cbDoNoShow.Checked
    End Sub

    Private Sub Me_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Opacity_Action = OpacityAction.Loading
        TimerOpacity.Enabled = True
    End Sub

    Private Sub Me_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Opacity_Action = OpacityAction.Closing
        TimerOpacity.Enabled = True
        ' While the dialog is still visible enough, the close is cancelled so the timer can fade
        ' it out first.
        If Me.Opacity > Func.OpacityStep Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    Private Sub TimerOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerOpacity.Tick
        Select Case Opacity_Action
            Case OpacityAction.Loading
                Dim val As Double = Me.Opacity + Func.OpacityStep
                ' The fade-in stops just below the maximum, because a value at or past it is never
                ' assigned.
                If val >= Func.OpacityMax Then
                    TimerOpacity.Enabled = False
                Else
                    Me.Opacity = val
                End If

            Case OpacityAction.Closing
                Me.Opacity = Me.Opacity - Func.OpacityStep
                ' The second Close passes because FormClosing sees the opacity at or below one
                ' step.
                If Me.Opacity <= Func.OpacityStep Then
                    TimerOpacity.Enabled = False
                    Me.Close()
                End If
        End Select
    End Sub


End Class
