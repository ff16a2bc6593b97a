' Stand-in for the Live TV channels' RTMP servers, which can't be had here: hands on to Debian's
' ffmpeg in listen mode.
Imports System.Threading

''' <summary>
''' Streams the sample video (media/sample.flv of the data folder) to the channels of the sample TV
''' list (tv-list.xml of the data folder) that name this machine: one ffmpeg listens on each
''' channel's port, serves one client and is started again when its run ends.
''' </summary>
Public Class RtmpServer

    Public Shared Sub Start(ByVal root As String)
        Dim sample As String = IO.Path.Combine(root, "media", "sample.flv")
        For Each link As Uri In XElement.Load(IO.Path.Combine(root, "tv-list.xml")).Elements("channel").Select(Function(c) New Uri(c.@link))
            If link.Host <> "localhost" Then Continue For
            Dim address As String = "rtmp://127.0.0.1:" & link.Port & link.AbsolutePath
            Dim t As New Thread(Sub() Serve(sample, address))
            t.IsBackground = True
            t.Start()
        Next
    End Sub

    ''' <summary>
    ''' Runs one listener after another; setpriv has each killed when this process ends. A run that
    ''' fails (the port is taken, the client went away) is followed by a pause.
    ''' </summary>
    Private Shared Sub Serve(ByVal sample As String, ByVal address As String)
        Dim info As New ProcessStartInfo("setpriv", String.Format("--pdeathsig KILL ffmpeg -nostdin -loglevel quiet -re -i ""{0}"" -c copy -f flv -listen 1 {1}", sample, address)) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Do
            Using p As Process = Process.Start(info)
                p.WaitForExit()
                If p.ExitCode <> 0 Then Thread.Sleep(1000)
            End Using
        Loop
    End Sub
End Class
