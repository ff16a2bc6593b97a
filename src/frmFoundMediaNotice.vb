''' <summary>
''' Shows a found media URL in a small notice near the bottom-right of the working area. When shown,
''' it slides up until it sits above the baseline, and on its timer's first tick it slides back down
''' and closes itself.
''' </summary>
Public Class frmFoundMediaNotice

    ''' <summary>
    ''' Both fields are read once when the form is created: the right edge sits 2 pixels inside the
    ''' working area and the baseline 10 pixels above its bottom.
    ''' </summary>
    Private sw As Integer = My.Computer.Screen.WorkingArea.Width - 2
    Private sh As Integer = My.Computer.Screen.WorkingArea.Height - 10

    Public Sub New(ByVal url As String)
        InitializeComponent()
        ' An rtmpdump command line keeps only the text after its -r switch.
        If url.StartsWith("rtmpdump") Then
            url = url.Trim
            url = url.Replace("rtmpdump -r", "").Trim
        End If
        If url.StartsWith("http") Then
            url = ApowersoftVideo.ApowersoftVideo.getYouTubeWatchUrlFromGetVideoInfoUrl(url)
        End If
        rtbUrl.Text = url

        Me.Left = sw - Me.Width
        Me.Top = sh
        Me.Text = Lang.downloadFoundMediaFile
        MyForm1.Title = Lang.downloadFoundMediaFile
        Me.Icon = App.appLogo
        cbDonotShow.Text = Lang.commDontShowAgain
    End Sub

    Private Sub frmFoundMedia_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Left = sw - Me.Width
        ' Moves in 10-pixel steps, so a height of 100 takes eleven moves, from sh to sh-100.
        For i As Integer = sh To sh - Me.Height Step -10
            Me.Top = i
        Next
        Me.TimerCloseMe.Enabled = True
    End Sub

    Private Sub TimerCloseMe_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCloseMe.Tick
        TimerCloseMe.Enabled = False
        For i As Double = sh - Me.Height To sh
            Me.Top = i
            ' Each pass drops the form by 1.001 pixels, because the loop adds its own step of 1 to
            ' this extra 0.001.
            i = i + 0.001
        Next
        Me.Close()
    End Sub

    Private Sub cbDonotShow_CheckedChanged(ByVal send As Object, ByVal e As System.EventArgs) Handles cbDonotShow.CheckedChanged
        ' A checked box means the notice should not appear again, so the stored setting is its
        ' inverse.
        Config.RecordShowMediaFoundNotice = Not cbDonotShow.Checked
    End Sub
End Class
