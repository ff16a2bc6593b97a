Imports System.Threading

''' <summary>
''' One entry of the download list. It downloads its video on a worker thread: the video library
''' turns a site's link into the media address, the file goes into Config.DownloadPath, and an MP3
''' item is then converted by the converter program into Config.ConvertPath.
''' </summary>
Public Class ctl_download_item

    Public Event StatusChanged(ByVal sender As ctl_download_item)
    Public Event RemoveClicked(ByVal sender As ctl_download_item)

    Public Property Type As DownloadType = DownloadType.URL
    Public Property URL As String = ""
    Public Property Title As String = ""
    ''' <summary>
    ''' The chosen format's value of the site's format enum, -1 for the site's default.
    ''' </summary>
    Public Property Format As Integer = -1
    Public Property Resolution As String = ""
    ''' <summary>
    ''' YouTube's mp3_audio: the video is converted to MP3 once downloaded.
    ''' </summary>
    Public Property ToMP3 As Boolean = False
    Public Property SwfUrl As String = ""
    Public Property PageUrl As String = ""
    Public Property PlayPath As String = ""
    ''' <summary>
    ''' The file written: the video, or the MP3 once converted.
    ''' </summary>
    Public Property FileName As String = ""

    Private _status As DownloadStatus = DownloadStatus.Paused
    Private _logs As New Text.StringBuilder
    Private _error As String = ""
    Private _percent As Integer = 0
    ''' <summary>
    ''' Set by StopDownload; the worker ends at its next step and the item becomes Paused.
    ''' </summary>
    Private stopping As Boolean = False
    Private program As Process = Nothing

    Public Sub New(ByVal type As DownloadType, ByVal url As String, ByVal title As String, ByVal image As Image)
        InitializeComponent()
        Me.Type = type
        Me.URL = url
        Me.Title = title
        If image IsNot Nothing Then Pic.Image = image
        ChangeLanguageText()
    End Sub

    Public ReadOnly Property Logs As String
        Get
            SyncLock _logs
                Return _logs.ToString
            End SyncLock
        End Get
    End Property

    Public ReadOnly Property IsRunning As Boolean
        Get
            Return _status = DownloadStatus.Requesting OrElse _status = DownloadStatus.Downloading OrElse _status = DownloadStatus.Converting
        End Get
    End Property

    Public Property Status As DownloadStatus
        Get
            Return _status
        End Get
        Set(ByVal value As DownloadStatus)
            _status = value
            ChangeLanguageText()
            RaiseEvent StatusChanged(Me)
        End Set
    End Property

    Public Sub ChangeLanguageText()
        lblTitle.Text = If(Title = "", URL, Title)
        btnStartStop.Title = If(IsRunning OrElse _status = DownloadStatus.Waitting, Lang.btnStop, Lang.btnStart)
        btnStartStop.isEnabled = _status <> DownloadStatus.Complete
        btnRemove.Title = Lang.btnRemove
        llOpenFolder.Text = Lang.btnOpenFolder
        llLog.Text = Lang.downloadLog
        pbProgress.Value = If(_status = DownloadStatus.Complete, 100, _percent)
        Select Case _status
            Case DownloadStatus.Requesting : lblStatus.Text = Lang.downloadStatusRequesting
            Case DownloadStatus.Downloading : lblStatus.Text = Lang.downloadStatusDownloading & " " & _percent & "%"
            Case DownloadStatus.Complete : lblStatus.Text = Lang.downloadStatusComplete
            Case DownloadStatus.Paused : lblStatus.Text = Lang.downloadStatusPaused
            Case DownloadStatus.Error : lblStatus.Text = Lang.downloadStatusError & ": " & _error
            Case DownloadStatus.Waitting : lblStatus.Text = Lang.downloadStatusWaiting
            Case DownloadStatus.Converting : lblStatus.Text = Lang.downloadStatusConverting
        End Select
    End Sub

    Private Sub AddLog(ByVal line As String)
        SyncLock _logs
            _logs.AppendLine(Now.ToString("HH:mm:ss") & " " & line)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Status changes of the worker thread go through the UI thread. An item taken out of the list
    ''' is disposed while its worker stops: that worker tells no one.
    ''' </summary>
    Private Sub SetStatus(ByVal value As DownloadStatus)
        If Not IsDisposed Then BeginInvoke(New MethodInvoker(Sub() If Not IsDisposed Then Status = value))
    End Sub

    Public Sub StartDownload()
        stopping = False
        _error = ""
        _percent = 0
        Status = DownloadStatus.Requesting
        Dim t As New Thread(AddressOf Work)
        t.IsBackground = True
        t.Start()
    End Sub

    Public Sub StopDownload()
        stopping = True
        Try
            If program IsNot Nothing AndAlso Not program.HasExited Then program.Kill()
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
        If _status = DownloadStatus.Waitting Then Status = DownloadStatus.Paused
    End Sub

    Private Sub Work()
        Try
            AddLog(URL)
            Dim source As String = URL
            Dim extension As String = IO.Path.GetExtension(New Uri(URL).AbsolutePath)
            If Type = DownloadType.URL Then
                Dim video As ApowersoftVideo.VideoFile = Func.AV.GetVideoFile(URL, Format, Resolution)
                If Title = "" Then Title = video.Title
                source = video.Url
                extension = video.Extension
            ElseIf Title = "" Then
                Title = IO.Path.GetFileNameWithoutExtension(New Uri(URL).AbsolutePath)
            End If
            If Type = DownloadType.RTMP Then extension = ".flv"
            ' Paths are built with backslashes throughout, so the name is kept rather than taken
            ' back out of FileName.
            Dim name As String = Tools.RemoveInvalidChars(Title)
            FileName = Config.DownloadPath & "\" & name & extension
            AddLog(source & " -> " & FileName)
            SetStatus(DownloadStatus.Downloading)

            If Type = DownloadType.RTMP Then
                Dim args As String = String.Format("-r ""{0}"" -W ""{1}"" -p ""{2}""{3} -o ""{4}""", URL, SwfUrl, PageUrl, If(PlayPath = "", "", " -y """ & PlayPath & """"), FileName)
                RunProgram(Func.RTMPDump, args)
            Else
                Fetch(source)
            End If

            If ToMP3 AndAlso Not stopping Then
                SetStatus(DownloadStatus.Converting)
                Dim mp3 As String = Config.ConvertPath & "\" & name & ".mp3"
                RunProgram(Func.FFMpegName, String.Format("-y -i ""{0}"" -vn ""{1}""", FileName, mp3))
                FileName = mp3
            End If
            AddLog(If(stopping, "stopped", "complete"))
            SetStatus(If(stopping, DownloadStatus.Paused, DownloadStatus.Complete))
        Catch ex As Exception
            AddLog(ex.Message)
            _error = ex.Message
            SetStatus(If(stopping, DownloadStatus.Paused, DownloadStatus.Error))
        End Try
    End Sub

    ''' <summary>
    ''' Copies the media into FileName, showing the progress.
    ''' </summary>
    Private Sub Fetch(ByVal source As String)
        Using response As Net.WebResponse = Net.WebRequest.Create(source).GetResponse(),
              input As IO.Stream = response.GetResponseStream(),
              output As IO.Stream = IO.File.Create(FileName)
            Dim buffer(65535) As Byte
            Dim done As Long = 0
            Dim n As Integer = input.Read(buffer, 0, buffer.Length)
            While n > 0 AndAlso Not stopping
                output.Write(buffer, 0, n)
                done += n
                If response.ContentLength > 0 Then
                    _percent = CInt(done * 100 / response.ContentLength)
                    SetStatus(DownloadStatus.Downloading)
                End If
                n = input.Read(buffer, 0, buffer.Length)
            End While
        End Using
    End Sub

    ''' <summary>
    ''' Runs one of the helper programs next to the program's files and logs what it prints; a
    ''' failure throws with its last line.
    ''' </summary>
    Private Sub RunProgram(ByVal name As String, ByVal args As String)
        AddLog(name & " " & args)
        Dim lastLine As String = ""
        program = New Process
        With program.StartInfo
            .FileName = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name)
            .Arguments = args
            .UseShellExecute = False
            .CreateNoWindow = True
            .RedirectStandardOutput = True
            .RedirectStandardError = True
        End With
        Dim output As DataReceivedEventHandler = Sub(s, e)
                                                     If Not String.IsNullOrEmpty(e.Data) Then
                                                         AddLog(e.Data)
                                                         lastLine = e.Data
                                                     End If
                                                 End Sub
        AddHandler program.OutputDataReceived, output
        AddHandler program.ErrorDataReceived, output
        program.Start()
        program.BeginOutputReadLine()
        program.BeginErrorReadLine()
        program.WaitForExit()
        If program.ExitCode <> 0 AndAlso Not stopping Then Throw New Exception(lastLine)
    End Sub

    Private Sub btnStartStop_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStartStop.MyClick
        If IsRunning OrElse _status = DownloadStatus.Waitting Then
            If Config.DownloadStopConfirm AndAlso Tools.MsgBox.Show(Lang.downloadStopConfirm.Replace("[#Title#]", lblTitle.Text), MsgboxType.Query) <> DialogResult.OK Then Return
            StopDownload()
        Else
            Status = DownloadStatus.Waitting
        End If
    End Sub

    ''' <summary>
    ''' Raised once the click is over: the removal disposes this item, and the button still handles
    ''' its mouse-up after the click.
    ''' </summary>
    Private Sub btnRemove_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemove.MyClick
        BeginInvoke(New MethodInvoker(Sub() RaiseEvent RemoveClicked(Me)))
    End Sub

    Private Sub llOpenFolder_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llOpenFolder.LinkClicked
        Tools.OpenFolder(If(ToMP3, Config.ConvertPath, Config.DownloadPath))
    End Sub

    Private Sub llLog_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLog.LinkClicked
        Using f As New frmShowDownloadLog
            f.Logs = Logs
            f.ShowDialog(frmMain)
        End Using
    End Sub
End Class
