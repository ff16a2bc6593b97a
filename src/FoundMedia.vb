''' <summary>
''' Learns of media played elsewhere from the capture host and, as the Record settings say, tells of
''' it (frmFoundMediaNotice) and queues it in the download list.
''' </summary>
Public Module FoundMedia

    ''' <summary>
    ''' The main window, taken on its own thread: default form instances are per thread.
    ''' </summary>
    Private main As frmMain = Nothing

    Public Sub Start()
        main = frmMain
        AddHandler CaptureHost.MediaFound, AddressOf MediaFound
        CaptureHost.Start()
    End Sub

    Public Sub [Stop]()
        CaptureHost.Stop()
        RemoveHandler CaptureHost.MediaFound, AddressOf MediaFound
    End Sub

    ''' <summary>
    ''' False for media smaller than Config.RecordSizeKB, or of a type excluded while the exclusion
    ''' is on (Config.RecordExcludeFileType, comma-separated, e.g. "swf, jpg").
    ''' </summary>
    Public Function IsWanted(ByVal url As String, ByVal size As Long) As Boolean
        If size < Config.RecordSizeKB * 1024L Then Return False
        If Config.RecordExcludeEnable Then
            Dim type As String = IO.Path.GetExtension(New Uri(url).AbsolutePath).TrimStart("."c).ToLower
            For Each excluded As String In Config.RecordExcludeFileType.ToLower.Split(","c)
                If excluded.Trim.TrimStart("."c) = type Then Return False
            Next
        End If
        Return True
    End Function

    ''' <summary>
    ''' Raised on the capture host's thread; the work is done on the main window's.
    ''' </summary>
    Private Sub MediaFound(ByVal url As String, ByVal size As Long)
        main.BeginInvoke(New MethodInvoker(Sub() Notice(url, size)))
    End Sub

    ''' <summary>
    ''' A stream is reported as the RTMP program's command, "rtmpdump -r &lt;rtmp address&gt;", and
    ''' queued as an RTMP item of that address.
    ''' </summary>
    Public Sub Notice(ByVal url As String, ByVal size As Long)
        Dim type As DownloadType = If(url.StartsWith("rtmpdump -r"), DownloadType.RTMP, DownloadType.Record)
        If type = DownloadType.RTMP Then url = url.Substring("rtmpdump -r".Length).Trim
        If Not IsWanted(url, size) Then Return
        If Config.RecordShowMediaFoundNotice Then
            Dim f As New frmFoundMediaNotice(url)
            f.Show()
        End If
        If Config.RecordAutoStart Then frmMain.PanelDownload1.AddToDownload(type, url, "")
    End Sub
End Module
