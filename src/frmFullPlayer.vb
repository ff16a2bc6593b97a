''' <summary>
''' Stand-in for the video player window: a player is a renderer and is not rebuilt here. It shows
''' the title and the lines the stream program prints while it writes the file it plays.
''' </summary>
Public Class frmFullPlayer

    Public Sub Init(ByVal file As String, ByVal isLive As Boolean, ByVal title As String)
        Me.Text = title
        Me.Icon = App.appLogo
        lblTitle.Text = title
        txtOutput.AppendText(file & vbCrLf)
    End Sub

    ''' <summary>
    ''' Called from the stream program's output thread.
    ''' </summary>
    Public Sub ReceiveRTMPOutput(ByVal line As String)
        If Me.IsHandleCreated Then BeginInvoke(New MethodInvoker(Sub() txtOutput.AppendText(line & vbCrLf)))
    End Sub
End Class
