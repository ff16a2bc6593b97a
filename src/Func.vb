Imports System.IO, System.Web
Imports ApowersoftVideo

Module Func
    Public EnableOpacityEffect As Boolean = False
    ''' <summary>
    ''' With these values, 20 steps of 0.0495 reach OpacityMax exactly (20 × 0.0495 = 0.99).
    ''' </summary>
    Public OpacityStep As Double = 0.0495
    Public OpacityMax As Double = 0.99
    Public MaoHao As String = ":"
    ''' <summary>
    ''' Both start at -1, a value no real process id takes, so -1 can mark that no id has been
    ''' stored yet.
    ''' </summary>
    Public pid_getPreviewImage_mplayer As Long = -1
    Public pid_getPreviewImage_ffmpeg As Long = -1
    ''' <summary>
    ''' These constants hold bare file names with no directory part.
    ''' </summary>
    Public Const MplayerName As String = "ApowersoftPlayer.dll"
    Public Const MencoderName As String = "ApowersoftVC.dll"
    Public Const FFMpegName As String = "ApowersoftAC.dll"
    Public Const MKVMergeName As String = "ApowersoftMC.dll"
    Public Const AMVConverter As String = "ApowersoftAMV.dll"
    Public Const RTMPDump As String = "ApowersoftDump.dll"
    Public Const RTMPSrv As String = "ApowersoftSrv.dll"
    Public Const FlvFixer As String = "ApowersoftFlvFixer.dll"
    Public Const HDSDump As String = "ApowersoftHDSDump.dll"

    ''' <summary>
    ''' Starts as Nothing, so code must assign it before indexing into it.
    ''' </summary>
    Public ProfileConvert() As Converter.Profile.ProfileInfo = Nothing

    ''' <summary>
    ''' AV and RP are module-wide shared state that start as Nothing until assigned.
    ''' </summary>
    Public AV As ApowersoftVideo.ApowersoftVideo = Nothing

    Public RP As Apowersoft.CommUtilities.Report = Nothing
    ''' <summary>
    ''' One Hashtable is created with the module and shared by every caller; its keys and values are
    ''' untyped Object.
    ''' </summary>
    Public Property CacheUrlHtmlHashtable As New Hashtable
End Module
