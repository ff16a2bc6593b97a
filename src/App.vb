''' <summary>
''' Holds shared, process-wide application settings and branding, so any code can read them without
''' an instance. Most link and name properties are recomputed on every read from a product catalog
''' keyed by Config.Language, so a language change shows up at the next read. The mutable shared
''' properties, such as appType and screenDpiX, are state that every caller sees. appType and
''' VersionNumber are used only to build the query string added to the purchase link.
''' </summary>
Public Class App

    Public Shared Property ID As Integer = 4036
    Public Shared Property Version As String = "V4.1.2 (Build 08/04/2015)"
    ''' <summary>
    ''' A fixed build number that becomes the v= value in the purchase link query.
    ''' </summary>
    Public Shared ReadOnly Property VersionNumber As String
        Get
            Return "212"
        End Get
    End Property

    ''' <summary>
    ''' Builds the purchase link's query string, falling back to "free" when appType is unset. For
    ''' example, appType "pro" gives "?pro&amp;v=212", and an empty appType gives "?free&amp;v=212".
    ''' </summary>
    Private Shared Function getUrlArgs() As String
        If (Not String.IsNullOrEmpty(appType)) Then
            Return $"?{appType}&v={VersionNumber}"
        Else
            Return $"?free&v={VersionNumber}"
        End If
    End Function

    Public Shared Property appType As String = ""
    Public Shared Property appLocked As Boolean = False
    ''' <summary>
    ''' Horizontal screen DPI, which getFont compares against the 96 DPI baseline. It starts at 96,
    ''' so getFont uses the normal size until this value is raised.
    ''' </summary>
    Public Shared Property screenDpiX As Short = 96
    Public Shared Property Copyright As String = Apowersoft.CommUtilities.CommProduct.Copyright()
    Public Shared Property SupportEmail As String = "support@vendor.example"
    Public Shared Property VideoShareUrl As String = "http://www.sharesite.example/share.php"
    Public Shared Property VersionType As AppVersionType = AppVersionType.Unregister
    ''' <summary>
    ''' Returns a copy of oldFont with the same family and style, sized in points. For example,
    ''' screenDpiX 120 picks scaleSize and 96 picks normalSize. If construction throws (a null
    ''' oldFont, or a size of zero or less, which Font rejects), the method returns oldFont
    ''' unchanged.
    ''' </summary>
    Public Shared Function getFont(oldFont As Font, normalSize As Short, scaleSize As Short) As Font
        Try
            Dim FontSize As Short = normalSize
            If App.screenDpiX > 96 Then FontSize = scaleSize
            Return New Font(oldFont.FontFamily, FontSize, oldFont.Style, GraphicsUnit.Point)
        Catch ex As Exception
            Return oldFont
        End Try
    End Function

    ''' <summary>
    ''' Each branding getter returns a fixed resource, whatever appType or VersionType hold.
    ''' </summary>
    Public Shared ReadOnly Property appLogo As Icon
        Get
            Return My.Resources.logoFreeVersion
        End Get
    End Property
    Public Shared ReadOnly Property appAboutIcon As Image
        Get
            Return My.Resources.install_ico_FreeVersion
        End Get
    End Property
    Public Shared ReadOnly Property appAppIcon As Image
        Get
            Return My.Resources.logo_png_FreeVersion
        End Get
    End Property
    Public Shared ReadOnly Property appStartPageImage As Image
        Get
            Return My.Resources.start_youtube_FreeVersion
        End Get
    End Property
    Public Shared ReadOnly Property appPlayerBackImage As Image
        Get
            Return My.Resources.playbg_FreeVersion
        End Get
    End Property

    ''' <summary>
    ''' A fixed name that, unlike Name, does not depend on the current language. It is the key
    ''' WebLatestNews uses to look up the news link.
    ''' </summary>
    Public Shared ReadOnly Property reportName As String
        Get
            Return "Apowersoft Free YouTube Downloader"
        End Get
    End Property

    Public Shared ReadOnly Property Name As String
        Get
            Return Apowersoft.CommUtilities.CommProduct.FreeYouTubeDownloader.Name(Config.Language)
        End Get
    End Property

    Public Shared ReadOnly Property ProName As String
        Get
            Return "YouTube Downloader Suite"
        End Get
    End Property

    Public Shared ReadOnly Property WebBuy As String
        Get
            Dim purchaseHome As String
            purchaseHome = Apowersoft.CommUtilities.CommProduct.YouTubeDownloaderSuite.UrlPurchase(Config.Language)
            purchaseHome = Apowersoft.CommUtilities.CommProduct.FreeYouTubeDownloader.UrlPurchase(Config.Language)
            ' Appends the query from getUrlArgs to the localized purchase page, so the link
            ' carries the current appType and VersionNumber.
            Return purchaseHome + getUrlArgs()
        End Get
    End Property

    Public Shared ReadOnly Property Website As String
        Get
            Return Apowersoft.CommUtilities.CommProduct.FreeYouTubeDownloader.UrlHome(Config.Language)
        End Get
    End Property

    Public Shared ReadOnly Property ShareText As String
        Get
            Return Apowersoft.CommUtilities.CommProduct.FreeYouTubeDownloader.ShareText(Config.Language)
        End Get
    End Property

    Public Shared ReadOnly Property WebSupport As String
        Get
            Return Apowersoft.CommUtilities.CommProduct.SupportUrl(Config.Language)
        End Get
    End Property

    Public Shared ReadOnly Property WebForum As String
        Get
            Return Apowersoft.CommUtilities.CommProduct.VideoDownloadCapture.UrlForum(Config.Language)
        End Get
    End Property

    ''' <summary>
    ''' Looked up by reportName rather than by Config.Language.
    ''' </summary>
    Public Shared ReadOnly Property WebLatestNews As String
        Get
            Return Apowersoft.CommUtilities.CommProduct.NewsUrl(reportName)
        End Get
    End Property


    ''' <summary>
    ''' Localized name and home link for related products, read on each access like the other links.
    ''' </summary>
    Public Shared ReadOnly Property urlDVDCreator As String
        Get
            Return Apowersoft.CommUtilities.CommProduct.DVDCreator.UrlHome(Config.Language)
        End Get
    End Property

    Public Shared ReadOnly Property langDVDCreator As String
        Get
            Return Apowersoft.CommUtilities.CommProduct.DVDCreator.Name(Config.Language)
        End Get
    End Property

    Public Shared ReadOnly Property urlVideoEditor As String
        Get
            Return Apowersoft.CommUtilities.CommProduct.VideoEditor.UrlHome(Config.Language)
        End Get
    End Property

    Public Shared ReadOnly Property langVideoEditor As String
        Get
            Return Apowersoft.CommUtilities.CommProduct.VideoEditor.Name(Config.Language)
        End Get
    End Property

End Class
