' Stand-in for the capture host that reports media played in other programs, which can't be had here.
Imports System.IO
Imports System.Threading

''' <summary>
''' Watches a report file (the environment variable CAPTURE_HOST_FILE, else capture-host.txt in
''' the temp folder) and raises MediaFound for each line "&lt;url&gt; &lt;size in bytes&gt;" appended
''' to it after Start.
''' </summary>
Public Class CaptureHost
    Public Shared Event MediaFound(ByVal url As String, ByVal size As Long)

    ' The running watch; Stop clears it and its thread ends.
    Private Shared watch As Object = Nothing

    Friend Shared ReadOnly Property ReportFile As String
        Get
            Return If(Environment.GetEnvironmentVariable("CAPTURE_HOST_FILE"), Path.Combine(Path.GetTempPath(), "capture-host.txt"))
        End Get
    End Property

    ''' <summary>Starts watching on a background thread; MediaFound is raised from that thread.</summary>
    Public Shared Sub Start()
        If watch IsNot Nothing Then Return
        Dim mine As New Object
        watch = mine
        Dim file As String = ReportFile
        Dim read As Long = If(IO.File.Exists(file), New FileInfo(file).Length, 0)
        Dim t As New Thread(
            Sub()
                Do While watch Is mine
                    Thread.Sleep(200)
                    Try
                        If IO.File.Exists(file) AndAlso New FileInfo(file).Length > read Then read = RaiseNewLines(file, read)
                    Catch ex As IOException
                        ' The file was busy; it is read again next round.
                    End Try
                Loop
            End Sub)
        t.IsBackground = True
        t.Start()
    End Sub

    ''' <summary>Raises MediaFound for the whole lines after byte position read; returns the new position.</summary>
    Private Shared Function RaiseNewLines(ByVal file As String, ByVal read As Long) As Long
        Dim added As String
        Using s As New FileStream(file, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            s.Position = read
            added = New StreamReader(s).ReadToEnd()
        End Using
        ' A line still being written waits for the next round.
        added = added.Substring(0, added.LastIndexOf(vbLf) + 1)
        For Each line As String In added.Split(New Char() {ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            line = line.Trim
            Dim gap As Integer = line.LastIndexOf(" "c)
            Dim size As Long
            If gap > 0 AndAlso Long.TryParse(line.Substring(gap + 1), size) Then RaiseEvent MediaFound(line.Substring(0, gap), size)
        Next
        Return read + Text.Encoding.UTF8.GetByteCount(added)
    End Function

    Public Shared Sub [Stop]()
        watch = Nothing
    End Sub

    ''' <summary>Appends a report line for url, as the capture host would.</summary>
    Friend Shared Sub Report(ByVal url As String, ByVal size As Long)
        File.AppendAllText(ReportFile, url & " " & size & vbLf)
    End Sub
End Class
