''' <summary>
''' Shows a download log in a rich text box and offers a link that copies it to the clipboard. The
''' form fades in after it is shown and fades out before it closes, both driven by one opacity
''' timer. A grip in the corner resizes the form by hand. The copy link is enabled from the text
''' present at load, so Logs should be set before the form loads.
''' </summary>
Public Class frmShowDownloadLog

#Region "'   Variables "

    ''' <summary>
    ''' Backing value for Logs; rtbLogs holds the displayed copy.
    ''' </summary>
    Private _logs As String = ""

#End Region

#Region "'   Move "

    ''' <summary>
    ''' Where the resize grip was pressed, inside the grip.
    ''' </summary>
    Private resizeFrom As Point

#End Region

#Region "'   App specific "

    Public Sub ChangeLanguageText()
        Me.Text = Lang.downloadLog
        MyForm1.Title = Lang.downloadLog
        llCopy.Text = Lang.btnCopyToClipboard
        btnOk.Title = Lang.btnOK

        Lang.Layout.Align2RightWindow(MyForm1, btnOk, Nothing, Nothing, Nothing, Nothing)

    End Sub

#End Region

#Region "Properties"

    Public Property Logs() As String
        Get
            Return _logs
        End Get
        Set(ByVal value As String)
            _logs = value
            rtbLogs.Text = _logs

            ' Moves the caret to the end and scrolls there so the last log lines are in view.
            rtbLogs.Focus()
            rtbLogs.Select(rtbLogs.Text.Length, 0)
            rtbLogs.ScrollToCaret()
        End Set
    End Property

#End Region

#Region "'   Subs "

    Private Sub btnOK_Click() Handles btnOk.MyClick
        Me.Close()
    End Sub

#End Region

#Region "'   Events "

    Private Sub frmShowDownloadLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Starts fully transparent; the timer raises opacity once Shown fires.
        Opacity = 0
        Left += 25

        ChangeLanguageText()

        MaximizedBounds = Screen.PrimaryScreen.WorkingArea

        ' Checked only here, so text set through Logs after loading does not change the link's
        ' state.
        If rtbLogs.Text.Trim = "" Then
            llCopy.Enabled = False
        Else
            llCopy.Enabled = True
        End If

    End Sub

    Private Sub llCopy_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llCopy.LinkClicked
        ' Any clipboard failure is swallowed, so no message appears.
        Try
            My.Computer.Clipboard.SetText(rtbLogs.Text)
            Tools.MsgBox.Show(Lang.commCopiedToClipboard, MsgboxType.Information, False, False)
        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "'   Opacity "

    Private Sub Me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Opacity_Action = OpacityAction.Loading
        TimerOpacity.Enabled = True
    End Sub

    Private Sub Me_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Opacity_Action = OpacityAction.Closing
        TimerOpacity.Enabled = True
        ' The first close request is cancelled while the form is still visible. The timer fades it
        ' out and calls Close again, and that second call is allowed to go through.
        If Me.Opacity > OpacityStep Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    Private Opacity_Action As OpacityAction = OpacityAction.Loading 'all forms are loading 
    Private Sub TimerOpacity_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerOpacity.Tick

        Select Case Opacity_Action
            Case OpacityAction.Loading
                ' Stops before reaching OpacityMax instead of setting it, so the final opacity
                ' stays below that value.
                Dim val As Double = Me.Opacity + OpacityStep
                If val >= OpacityMax Then
                    Me.TimerOpacity.Enabled = False
                Else
                    Me.Opacity = val
                End If
            Case OpacityAction.Closing
                Me.Opacity = Me.Opacity - OpacityStep
                If Me.Opacity <= OpacityStep Then
                    Me.TimerOpacity.Enabled = False
                    Me.Close()
                End If
        End Select

    End Sub

#End Region

#Region "'   Resize "

    ''' <summary>
    ''' The grip drags the bottom-right corner itself: Windows' own sizing loop (user32) isn't there
    ''' under Mono. The grip keeps the mouse captured while the button is down.
    ''' </summary>
    Private Sub btnResize_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnResize.MouseDown
        resizeFrom = e.Location
    End Sub

    Private Sub btnResize_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnResize.MouseMove
        ' Adds the pointer's offset from the press point; the grip moves with the corner, so it
        ' stays in place under the pointer. Pressed at (4,4) and moved to (10,7), the form grows
        ' by 6 in width and 3 in height.
        If e.Button = MouseButtons.Left Then Size = New Size(Width + e.X - resizeFrom.X, Height + e.Y - resizeFrom.Y)
    End Sub

#End Region

End Class
