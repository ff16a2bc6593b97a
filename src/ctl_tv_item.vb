''' <summary>
''' A list-row control that shows one live TV entry's title and language, highlights on hover and
''' selection, and shows its play and download buttons only while checked. A mouse-down on the row
''' or any child control sets Checked, which recolors the row and raises SelectedChanged. The
''' download button raises AddToDownload and relies on a handler setting AddedToDownloadSuccessfully
''' before an optional tip appears. The play button starts an external process that records the
''' stream to a file and opens a player form on that file. The process's output lines go to the
''' player, and closing the player kills the process.
''' </summary>
Public Class ctl_tv_item

    Public Event Mouse_Enter(ByVal sender As ctl_tv_item)
    Public Event Mouse_Leave(ByVal sender As ctl_tv_item)
    Public Event AddToDownload(ByVal sender As ctl_tv_item)
    Public Event Preview(ByVal sender As ctl_tv_item)
    Public Event SelectedChanged(ByVal selected As Boolean, ByVal sender As ctl_tv_item)

    ''' <summary>
    ''' Set by the constructor, which reads title and language from it at once, so a null value
    ''' fails there.
    ''' </summary>
    Public Property TVInfo As YTD.LiveTVInfo = Nothing
    ''' <summary>
    ''' Read right after AddToDownload is raised; RaiseEvent runs handlers synchronously, so a
    ''' handler must set this during the event for the success tip to appear.
    ''' </summary>
    Public Property AddedToDownloadSuccessfully As Boolean = False


    Public Sub New(LiveTVInfo As YouTubeDownloaderSuite.YTD.LiveTVInfo)
        InitializeComponent()

        TVInfo = LiveTVInfo
        lblTitle.Text = TVInfo.title
        lblLanguage.Text = TVInfo.language
    End Sub

    Public Sub HidePlayDownloadButtons()
        btnDownload.Visible = False
        btnPlay.Visible = False
    End Sub

    Public Sub ShowPlayDownloadButtons()
        btnDownload.Visible = True
        btnPlay.Visible = True
    End Sub
    Private _checked As Boolean = False
    ''' <summary>
    ''' Setting True raises SelectedChanged, but setting False raises nothing, so listeners learn of
    ''' selections and never of deselections.
    ''' </summary>
    Public Property Checked As Boolean
        Get
            Return _checked
        End Get
        Set(ByVal value As Boolean)
            _checked = value
            If _checked = True Then
                Me.BackColor = Color_Selected
                Panel_BG.BackColor = Color_Selected_BG
                ShowPlayDownloadButtons()
                RaiseEvent SelectedChanged(True, Me)
            Else
                HidePlayDownloadButtons()
                Me.BackColor = Color_MouseLeave
                Panel_BG.BackColor = Color_MouseLeave
            End If
        End Set
    End Property
    Dim Color_MouseHover_BG As Color = Color.FromArgb(50, 50, 50)
    Dim Color_MouseHover_Line As Color = Color.FromArgb(24, 24, 24)
    Dim Color_MouseLeave As Color = Color.FromArgb(39, 39, 39)
    Dim Color_Selected As Color = Color.FromArgb(68, 68, 68)
    Dim Color_Selected_BG As Color = Color.FromArgb(50, 50, 50)
    ''' <summary>
    ''' Applies the unchecked colors and hides the buttons before the row is first shown.
    ''' </summary>
    Private Sub ctl_tv_item_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Checked = False
    End Sub


    Private Sub ItemDownload_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnDownload.MouseDown, btnPlay.MouseDown, lblLanguage.MouseDown, lblTitle.MouseDown, Me.MouseDown, Panel_BG.MouseDown
        Checked = True
    End Sub


    Private Sub ItemSearch_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDownload.MouseEnter, btnPlay.MouseEnter, lblLanguage.MouseEnter, lblTitle.MouseEnter, Me.MouseEnter, Panel_BG.MouseEnter
        ' Hover colors apply only to unchecked rows, so the selected colors are never overwritten
        ' while the pointer moves.
        If Checked = False Then
            Me.BackColor = Color_MouseHover_Line
            Panel_BG.BackColor = Color_MouseHover_BG
        End If
    End Sub


    Private Sub ItemSearch_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDownload.MouseLeave, btnPlay.MouseLeave, lblLanguage.MouseLeave, lblTitle.MouseLeave, Me.MouseLeave, Panel_BG.MouseLeave
        If Checked = False Then
            Me.BackColor = Color_MouseLeave
            Panel_BG.BackColor = Color_MouseLeave
        End If
    End Sub


    ''' <summary>
    ''' Only an entry whose language is exactly "18+" prompts. The dialog's right edge lands 33
    ''' pixels right of the control's location and 5 pixels below it, and only an OK result allows
    ''' the action.
    ''' </summary>
    Private Function CanDownloadOrPlay(ByVal sender As Control) As Boolean
        Dim ret As Boolean = False
        If TVInfo.language = "18+" Then
            Dim p As Point = Me.PointToScreen(sender.Location)
            Dim f As New frmAdultSection
            With f
                .Left = p.X - .Width + 33
                .Top = p.Y + 5
                .Owner = frmMain
                If .ShowDialog = DialogResult.OK Then
                    ret = True
                Else
                    ret = False
                End If
                .Dispose()
            End With
        Else
            ret = True
        End If
        Return ret
    End Function

    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click

        If CanDownloadOrPlay(btnDownload) Then
            RaiseEvent AddToDownload(Me)
            If AddedToDownloadSuccessfully Then
                If Config.DownloadShowTipsLiveTv Then
                    Dim p As Point = Me.PointToScreen(btnDownload.Location)
                    Dim f As New frmAdd2DownloadSuccess
                    With f
                        .Left = p.X - .Width + 33
                        .Top = p.Y - .Height + 8
                        .Owner = frmMain
                        .ShowDialog()
                        ' Ticking the dialog's check box turns later tips off.
                        Config.DownloadShowTipsLiveTv = Not .isChecked
                        .Dispose()
                    End With
                End If

            End If
        End If

    End Sub

    Dim preview_rtmp_process As System.Diagnostics.Process = Nothing
    Dim outputFullName As String = ""
    Dim player As frmFullPlayer = Nothing
    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        If Not CanDownloadOrPlay(btnPlay) Then
            Exit Sub
        End If

        ' The recording file sits in the download folder and is named from the cleaned title plus
        ' a time-based suffix; the player opens this same path.
        outputFullName = String.Format("{0}\{1}-{2}.flv", Config.DownloadPath, Tools.RemoveInvalidChars(TVInfo.title), Tools.GetAutoNameFromTime(False))


        Dim ytd As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Func.RTMPDump)
        Dim playPath As String = TVInfo.playPath
        ' An empty play path adds no option; otherwise it is quoted after -y. The advanced field
        ' is inserted unquoted, so its text passes through as raw arguments.
        If playPath <> "" Then
            playPath = " -y " + QuoteArgument(playPath)
        End If
        Dim arg As String = String.Format("-r {0} -W {1} {2} -p {3} {4} -o ""{5}""", QuoteArgument(TVInfo.link), QuoteArgument(TVInfo.swfUrl), TVInfo.advanced, QuoteArgument(TVInfo.pageUrl), playPath, outputFullName)
        Tools.log(ytd, True)
        Tools.log(arg, True)

        ' Closing the old player fires PlayerClosing, which kills whatever process the field
        ' holds, so this must run before the field is pointed at a new process.
        If player IsNot Nothing Then
            player.Close()
            player = Nothing
        End If

        If preview_rtmp_process IsNot Nothing Then preview_rtmp_process.Dispose()
        preview_rtmp_process = New Process

        With preview_rtmp_process.StartInfo
            .FileName = ytd
            ' Redirecting output requires shell execution to be off.
            .UseShellExecute = False
            .RedirectStandardOutput = True
            .RedirectStandardError = True
            .CreateNoWindow = True
            .Arguments = arg
            .WorkingDirectory = Application.StartupPath
        End With

        With preview_rtmp_process
            ' Both streams feed one handler; the asynchronous reads call it on background threads.
            AddHandler .OutputDataReceived, AddressOf OutputDataHandler
            AddHandler .ErrorDataReceived, AddressOf OutputDataHandler
            .Start()
            .BeginOutputReadLine()
            .BeginErrorReadLine()
        End With

        player = New frmFullPlayer
        With player
            AddHandler .FormClosing, AddressOf PlayerClosing
            .Init(outputFullName, True, TVInfo.title)
            .Show()
        End With
    End Sub
    ''' <summary>
    ''' Wraps a value in double quotes under the Windows argument rules, where backslashes are
    ''' doubled only when they precede a quote or the closing quote. For C:\a\ the result is
    ''' "C:\a\\"; for a"b it is "a\"b".
    ''' </summary>
    Private Shared Function QuoteArgument(ByVal value As String) As String
        If value Is Nothing Then value = ""
        Dim sb As New System.Text.StringBuilder("""")
        Dim backslashes As Integer = 0
        For Each c As Char In value
            If c = "\"c Then
                backslashes += 1
            ElseIf c = """"c Then
                sb.Append("\"c, backslashes * 2 + 1)
                sb.Append(c)
                backslashes = 0
            Else
                sb.Append("\"c, backslashes)
                sb.Append(c)
                backslashes = 0
            End If
        Next
        sb.Append("\"c, backslashes * 2)
        sb.Append(""""c)
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Has no parameters yet can handle FormClosing because Visual Basic relaxes the delegate
    ''' signature.
    ''' </summary>
    Private Sub PlayerClosing()
        player = Nothing
        If preview_rtmp_process IsNot Nothing Then
            If preview_rtmp_process.HasExited = False Then
                preview_rtmp_process.Kill()
            End If
        End If

    End Sub
    Private Sub OutputDataHandler(ByVal sendingProcess As Object, ByVal outLine As DataReceivedEventArgs)
        ' Lines reach the player trimmed and lowercased.
        If Not String.IsNullOrEmpty(outLine.Data) Then
            Dim s As String = outLine.Data.ToString.Trim.ToLower
            If s <> "" Then
                ' Read once: closing the player sets the field to Nothing on the UI thread.
                Dim p As frmFullPlayer = player
                If p IsNot Nothing Then
                    p.ReceiveRTMPOutput(s)
                End If
            End If


        End If

    End Sub
End Class
