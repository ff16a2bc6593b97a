' Wraps one shared License object that keeps its data in the registry and checks registration
' codes with a local comparer. Init creates that object once and subscribes to its
' server-verification event, which Reg re-raises as its own shared event carrying only the state.
' The read-only properties and both Verify overloads forward to the shared object, so Init must
' run before any of them. The nested comparer builds an expected code from the email alone and
' matches it against the code supplied.
Imports Apowersoft.CommUtilities
Public Class Reg
    ''' <summary>
    ''' Listeners receive only the new state. The sending License object is not passed on.
    ''' </summary>
    Public Delegate Sub onServerVerifyStateChangedEventHandler(ByVal state As enumLicenseState)
    Public Shared Event onServerVerifyStateChanged As onServerVerifyStateChangedEventHandler

    ''' <summary>
    ''' Handed to License in Init as its ILicenseCompare implementation.
    ''' </summary>
    Private Class LicenseCompare
        Implements License.ILicenseCompare

        ''' <summary>
        ''' Derives the expected code purely from Email and returns True only when strCode equals it
        ''' exactly, with case and spacing counted. Any exception along the way yields False rather
        ''' than propagating.
        ''' </summary>
        Public Function Compare(ByVal Email As String, ByVal strCode As String) As Boolean Implements Apowersoft.CommUtilities.License.ILicenseCompare.Compare
            Try
                '需要注意的是
                'strCode参数是不包含换行字符的，也就是说，生成的Code是没有换行符的。否则，我们可能不再换行显示了。
                Dim bComp As Boolean = False
                ' Email is spliced into a fixed text many times, so every character of the address
                ' feeds into the derived code.
                Dim tempcode1 As String = "360YLifeTime3.0.0Apoweasdfrsoft YouTube Downloader can help you download videos direct from most video sites like YouTube, Google, Myspace,asdfThe pasdfasrogram is easy to use, just specify the URL for the video you want to download and click start, everthing will be done.It also aMP4 Video Co" + _
                Email + "nverter, an professional" + _
                Email + " DVD video MP4 converter, cafsafas" + _
                Email + "dfn convert alm" + _
                Email + "ost alghjjuio89o" + _
                Email + "8o8kl popular video formats such as DVD VoB, AVI, MPEG, 3GP, 3G2, Anima" + _
                Email + "ted GIF, MOV, MP4, H264, RM, WMV to MP4, Apple TV visoftEpisodeDownloaderConverter is a powerful, versatile video conversion software , which" + _
                Email + " can Convert video between almost any form" + _
                Email + "ats:AVVideo Converter for Mac is a powerful Mac" + _
                Email + " video converter which can convert video files from one format to another format andCrop Video:Let you crop yodeo" + _
                Email + ", PSP AVC Video, iPhosupport converting videos to specific video formats like AVI, MPEG4, DivX, XviD, iPod Video, iPhone format, MPEG, WMV, RAdvanced con" + _
                Email + "verting s" + _
                Email + "ettings allowasdfas you to" + _
                Email + " adjust the" + _
                Email + " quality of the video, and yo" + _
                Email + "u can disable video or audio of the video you want to convert. , MOV, Sony PSP, Zsdfafasujtyutyutyfune Video, 3G" + _
                Email + "P, 3G2, SWF, M4A, MP3, MP4, WAV, OGG, AA" + _
                Email + "C and AC3. " + _
                Email + "etc. ne MP4asdff video kkujkujeasily and fast, convert audio formats like AC3, WMA, MP2, OGG, WAV, APE, CUE, CDA, AAasdfasfsdfC, M4A, MP3 to MP3, M4A, AAC directly. llows you to convert downloaded videos for iPod, iPhone, PSPasdfdafsdfsdfasdfasdf, Cell hjghjyPhone, Windows Media, Xvid and MP3.Note: fro" + _
                Email + "m time to time Yo" + _
                Email + "uTube " + _
                Email + "c hanges " + _
                Email + "their video fil" + _
                Email + "es hosting r" + _
                Email + "outine. So our YouTube download programs stop working. We work hard and usually fix such problems within a day or so and update your program automatically."

                ' A second text with Email spliced in the same way. It is encoded on its own, and
                ' its result is placed ahead of the first text's in MYCODE3.
                Dim tempcode2 As String = "360Video Converter is a powerful, versatile video conversion software , which" + _
                Email + " can Convert video betwfasfeen almost any form" + _
                Email + "ats:AVVideryutyo Converter for Mac is a powerful Mac" + _
                Email + " video converter which can convert video files from one format to another format andCrop Video:Let you crop your movie video to remove black video sidafaes. Trim " + _
                Email + "Moviejtyjyhjh:Allow you to trim yo" + _
                Email + "ur video files" + _
                Email + " to capture your favorite clips. Update your program with Auto Update Mod" + _
                Email + "ule. Although YouTube changes their video files ho" + _
                Email + "sting ro" + _
                Email + "utine asdfasfsdfand Yfg" + _
                Email + "hfghouTu" + _
                Email + "be download programs stop working, we work hard and usually fix such problems quickly and update your program automatically. cosoftEpisodeDownloaderConverter is a powerful, versatile video conversion software , which" + _
                Email + " can Convert video between almost any form" + _
                Email + "ats:AVVideo Converter for Mac is a powerful Mac" + _
                Email + " video converter which can convert video files from one format to another format andCrop Video:Let you crop yontains no spyware or adware. It's clearly free and absolutely safe to install and run.  conver" + _
                Email + "t video" + _
                Email + " to audio " + _
                Email + "for Mac OS X users" + _
                Email + ". It supports all video popu" + _
                Email + "lar formats indcluding flv, MPEG1, MPEfhfghG2, MP4, 3GP, 3G2, MOV, AVI, Mpeg TS/TP (for HD Video), etc. Video Converter for " + _
                Email + "Mac can also c" + _
                Email + "onvert" + _
                Email + " video to audio formats including WA" + _
                Email + "V, OGG, 3GP, Mp3 a" + _
                Email + "nd M4A.I (DivX, XviD, etc.), DV AVI, MP4 (i" + _
                Email + "nc. Sony PSP dhand Apple iPod), WMV, 3" + _
                Email + "GP, 3G2, QuickTime (MOV, QT), SWF, DVD, VO" + _
                Email + "B, VRO,MPG, MPEG 1,2,4, DAT, VCD, SVCD, ASF, ASX, MJPEG, H.263, H.264, " + _
                Email + "Real Video (RM, RMVB), DVR-MS, MKV, OGM, FLV."

                ' Single characters at fixed indexes 9 and 24 of tempcode1 are encoded and
                ' inserted between three copies of tempcode1 to build MYCODE.
                Dim t1 As String = tempcode1.Substring(9, 1)
                Dim t2 As String = tempcode1.Substring(24, 1)
                ' Each Tools.Enc result has every "0" character stripped before use, and the same
                ' stripping follows every Enc call below.
                t1 = Tools.Enc(t1, 32).Replace("0", "")
                t2 = Tools.Enc(t2, 32).Replace("0", "")

                Dim MYCODE As String = tempcode1 + t1 + tempcode1 + t2 + tempcode1
                Dim MYCODE1 As String = Tools.Enc(tempcode2, 32).Replace("0", "")
                Dim MYCODE2 As String = Tools.Enc(MYCODE, 32).Replace("0", "")
                ' The encoded second text and the encoded first compound are joined and encoded
                ' once more. All later steps read only MYCODE3.
                Dim MYCODE3 As String = Tools.Enc(MYCODE1 + MYCODE2, 32).Replace("0", "")

                ' Takes the 21 characters starting at index 3 plus the last 3 characters, giving
                ' 24 characters. If MYCODE3 is shorter than 24, Substring throws and the Catch
                ' returns False.
                Dim code As String = MYCODE3.Substring(3, 21) + MYCODE3.Substring(MYCODE3.Length - 3)

                Dim str As String = ""

                ' Appends the decimal character code of each character, so a character with code
                ' 65 adds "65" and one with code 102 adds "102". Each character contributes at
                ' least one digit.
                For i As Integer = 0 To code.Length - 1
                    str &= Asc(code.Substring(i, 1))
                Next

                ' Keeps 20 digits starting at index 3, so a matching strCode must be exactly 20
                ' digits. For example, 24 two-digit codes give 48 digits, of which indexes 3
                ' through 22 are kept.
                str = str.Substring(3, 20)

                bComp = (str = strCode)

                Return bComp
            Catch e As Exception
                Return False
            End Try
        End Function
    End Class

    ''' <summary>
    ''' Shared by every member of Reg. It stays Nothing until Init runs.
    ''' </summary>
    Private Shared m_license As [License] = Nothing

    ''' <summary>
    ''' A second call leaves the existing License and its single event subscription in place, so the
    ''' handler is never attached twice.
    ''' </summary>
    Public Shared Sub Init()
        If m_license Is Nothing Then
            m_license = New [License](App.ProName, App.appType, enumLicenseLocation.Registry, New LicenseCompare)
            AddHandler m_license.onServerVerifyStateChanged, AddressOf m_license_onServerVerifyStateChanged
        End If
    End Sub

    ''' <summary>
    ''' Relays the state to Reg's shared event and drops the sender.
    ''' </summary>
    Private Shared Sub m_license_onServerVerifyStateChanged(ByVal s As [License], ByVal e As enumLicenseState)
        RaiseEvent onServerVerifyStateChanged(e)
    End Sub

    ''' <summary>
    ''' Returns False without consulting the License whenever the state is not Registered.
    ''' </summary>
    Public Shared ReadOnly Property IsPublicLicense() As Boolean
        Get
            If Registered Then
                Return m_license.IsPublicLicense("")
            End If

            Return False
        End Get
    End Property

    ''' <summary>
    ''' True only when the License state equals Registered. Every other state counts as
    ''' unregistered.
    ''' </summary>
    Public Shared ReadOnly Property Registered() As Boolean
        Get
            Return m_license.State = enumLicenseState.Registered
        End Get
    End Property

    Public Shared ReadOnly Property UserEmail() As String
        Get
            Return m_license.RegisteredEmail
        End Get
    End Property

    ''' <summary>
    ''' Passes the email and code straight to the shared License and returns its answer unchanged.
    ''' </summary>
    Public Shared Function Verify(ByVal email As String, ByVal code As String) As Boolean
        Return m_license.Verify(email, code)
    End Function

    Public Shared Function Verify() As Boolean
        Return m_license.Verify()
    End Function

    ''' <summary>
    ''' The value comes directly from License.GetDaysLeft. Reg applies no clamping or adjustment of
    ''' its own.
    ''' </summary>
    Public Shared ReadOnly Property DaysLeft() As Integer
        Get
            Return m_license.GetDaysLeft(3)
        End Get
    End Property

End Class
