' The stand-in web server's start: answers the addresses the program names from the sample data.
Module Program
    ''' <summary>
    ''' "Stubs.exe [port] [dataDir]" serves dataDir (default: the data folder next to the exe) on
    ''' port (default 8118), and the sample TV channels over RTMP, until killed; "Stubs.exe report
    ''' url size" reports a found media address to the capture-host stand-in.
    ''' </summary>
    Sub Main(ByVal args As String())
        If args.Length = 3 AndAlso args(0) = "report" Then
            CaptureHost.Report(args(1), CLng(args(2)))
            Return
        End If
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8118)
        Dim root As String = If(args.Length > 1, args(1), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"))
        Dim server As WebServer = WebServer.Start(port, root)
        Console.WriteLine("Serving " & root & " as http proxy on 127.0.0.1:" & server.Port)
        RtmpServer.Start(root)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
