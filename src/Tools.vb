Imports System.IO
Imports System.Net
Imports System.Security.Cryptography
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Helpers that the forms share.
''' </summary>
Public Module Tools
    ''' <summary>
    ''' Appends a line to Config.filelog, creating its folder when needed. Never throws.
    ''' </summary>
    Public Sub log(ByVal text As String, ByVal Optional withTime As Boolean = True)
        Try
            Directory.CreateDirectory(Path.GetDirectoryName(Config.filelog))
            If withTime Then text = Now.ToString("yyyy-MM-dd HH:mm:ss") & "  " & text
            File.AppendAllText(Config.filelog, text & vbCrLf)
        Catch
        End Try
    End Sub

    Public Class MsgBox
        ''' <summary>
        ''' Shows the program's message window, modal and owned by the active window. With
        ''' offerRegister it also has a Register button, which returns Retry; OK returns OK, and a
        ''' query's Cancel returns Cancel.
        ''' unused has no effect: every caller passes False.
        ''' </summary>
        Public Shared Function Show(ByVal text As String, ByVal type As MsgboxType, Optional ByVal unused As Boolean = False, Optional ByVal offerRegister As Boolean = False) As DialogResult
            Using frm As New frmMessage(text, type, offerRegister)
                Return frm.ShowDialog(Form.ActiveForm)
            End Using
        End Function
    End Class

    Public Class Base64
        ''' <summary>
        ''' Base64 of the UTF-8 text in the file-name-safe alphabet ('-' and '_' for '+' and '/'):
        ''' the result names a cache file, and '/' can't stand in a file name.
        ''' </summary>
        Public Shared Function Encoder(ByVal text As String) As String
            Return Convert.ToBase64String(Encoding.UTF8.GetBytes(text)).Replace("+"c, "-"c).Replace("/"c, "_"c)
        End Function
    End Class

    ''' <summary>
    ''' Plays the system sounds; where no sound can be played nothing happens.
    ''' </summary>
    Public Class PlaySound
        Public Shared Sub Question()
            Play(Media.SystemSounds.Question)
        End Sub
        Public Shared Sub Complete()
            Play(Media.SystemSounds.Asterisk)
        End Sub
        Private Shared Sub Play(ByVal sound As Media.SystemSound)
            ' Without a sound card Mono's player spins on a thread-pool thread for good, and enough
            ' of them stall the web requests, which need that pool; so Linux plays only with one.
            If Environment.OSVersion.Platform = PlatformID.Unix AndAlso Not Directory.Exists("/dev/snd") Then Return
            Try
                sound.Play()
            Catch
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' Stand-in: Windows' window shadow needs user32/dwmapi, which aren't available here, so these
    ''' do nothing.
    ''' </summary>
    Public Class Shadow
        Public Shared Sub SetWindowShadow(ByVal handle As IntPtr)
        End Sub
        Public Shared Sub CancelWindowShadow(ByVal handle As IntPtr)
        End Sub
    End Class

    ''' <summary>
    ''' Opens the address with the desktop's default handler; a failure is logged.
    ''' </summary>
    Public Sub OpenWebsite(ByVal url As String)
        Try
            Dim info As New ProcessStartInfo(url) With {.UseShellExecute = True}
            ' Mono's shell execute never reaches its xdg-open fallback on Linux, so it is named here.
            If Environment.OSVersion.Platform = PlatformID.Unix Then info = New ProcessStartInfo("xdg-open", """" & url & """")
            Process.Start(info)
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the folder in the desktop's file manager; creates nothing.
    ''' </summary>
    Public Sub OpenFolder(ByVal folder As String)
        ' The handler gets the path as text, so the backslashes the program builds paths with
        ' become this system's separator.
        OpenWebsite(folder.Replace("\"c, Path.DirectorySeparatorChar))
    End Sub

    ''' <summary>
    ''' The chosen folder, or "" when cancelled.
    ''' </summary>
    Public Function ShowFolderBrowserDialog() As String
        Using dlg As New FolderBrowserDialog
            If dlg.ShowDialog() = DialogResult.OK Then Return dlg.SelectedPath
        End Using
        Return ""
    End Function

    Public Sub Buy()
        OpenWebsite(App.WebBuy)
    End Sub

    Public Function IsValidEmail(ByVal email As String, ByVal maxLength As Integer) As Boolean
        Return email.Length <= maxLength AndAlso Regex.IsMatch(email, "^[\w.%+-]+@([\w-]+\.)+[A-Za-z]{2,}$")
    End Function

    ''' <summary>
    ''' MD5 of the UTF-8 text as lowercase hex: 32 characters, or its middle 16 for length 16.
    ''' </summary>
    Public Function Enc(ByVal text As String, ByVal length As Integer) As String
        Using md5 As MD5 = MD5.Create()
            Dim hex As String = BitConverter.ToString(md5.ComputeHash(Encoding.UTF8.GetBytes(text))).Replace("-", "").ToLower
            If length = 16 Then Return hex.Substring(8, 16)
            Return hex
        End Using
    End Function

    ''' <summary>
    ''' The embedded resource whose manifest name ends with "." and name, or Nothing.
    ''' </summary>
    Public Function GetResource(ByVal name As String) As IO.Stream
        Dim asm As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly()
        Dim found As String = asm.GetManifestResourceNames().FirstOrDefault(Function(n) n.EndsWith("." & name))
        If found Is Nothing Then Return Nothing
        Return asm.GetManifestResourceStream(found)
    End Function

    Public Function GetStreamFromString(ByVal text As String) As IO.Stream
        Return New MemoryStream(Encoding.UTF8.GetBytes(text))
    End Function

    Public Function GetStringFromStream(ByVal stream As IO.Stream) As String
        Using reader As New StreamReader(stream, Encoding.UTF8)
            Return reader.ReadToEnd()
        End Using
    End Function

    ''' <summary>
    ''' The file:/// address of a local path.
    ''' </summary>
    Public Function GetURLFromFilePath(ByVal path As String) As String
        Return New Uri(path).AbsoluteUri
    End Function

    ''' <summary>
    ''' Downloads an image through WebRequest, so the proxy setting applies; Nothing on failure.
    ''' </summary>
    Public Function GetImageFromUrl(ByVal url As String) As Image
        Try
            Using response As WebResponse = WebRequest.Create(url).GetResponse()
                ' The image keeps reading its stream, so the copy stays open.
                Dim ms As New MemoryStream
                response.GetResponseStream().CopyTo(ms)
                Return Image.FromStream(ms)
            End Using
        Catch ex As Exception
            log(ex.ToString, True)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Breaks every line longer than length characters into lines of length characters.
    ''' </summary>
    Public Function LongTextAutoNewLine(ByVal text As String, ByVal length As Integer) As String
        Return Regex.Replace(text, "([^\r\n]{" & length & "})(?=[^\r\n])", "$1" & vbCrLf)
    End Function

    ''' <summary>
    ''' The first match of pattern in text, or "".
    ''' </summary>
    Public Function regGet(ByVal text As String, ByVal pattern As String) As String
        Return Regex.Match(text, pattern).Value
    End Function

    Public Function regGetAll(ByVal text As String, ByVal pattern As String) As ArrayList
        Return New ArrayList(Regex.Matches(text, pattern).Cast(Of Match).Select(Function(m) m.Value).ToList)
    End Function

    ''' <summary>
    ''' The http address inside text, e.g. http://a/b.jpg from src='http://a/b.jpg'.
    ''' </summary>
    Public Function getUrl(ByVal text As String) As String
        Return regGet(text, "https?://[^'""\s<>]+")
    End Function

    Public Function RemoveHtmlTags(ByVal html As String) As String
        Return Regex.Replace(html, "<[^>]*>", "")
    End Function

    ''' <summary>
    ''' Drops the characters a Windows file name can't hold.
    ''' </summary>
    Public Function RemoveInvalidChars(ByVal name As String) As String
        Return Regex.Replace(name, "[\\/:*?""<>|\x00-\x1f]", "")
    End Function

    ''' <summary>
    ''' The current time for file names, e.g. 20150804-153012, or 20150804-153012-123.
    ''' </summary>
    Public Function GetAutoNameFromTime(ByVal withMilliseconds As Boolean) As String
        Return Now.ToString(If(withMilliseconds, "yyyyMMdd-HHmmss-fff", "yyyyMMdd-HHmmss"))
    End Function
End Module
