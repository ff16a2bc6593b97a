' Stand-in for the maker's common library (Apowersoft.CommUtilities), which can't be had here.
Imports System.Net
Imports System.Threading
Imports System.Xml

Namespace Apowersoft.CommUtilities

    Public Enum enumLicenseState
        Unregistered
        Registered
        RegistrationPending
        Expired
    End Enum

    Public Enum enumLicenseLocation
        Registry
        File
    End Enum

    ''' <summary>Names and addresses of the maker's products. Only "German" has its own texts; any
    ''' other language, Nothing included, gets English.</summary>
    Public Class CommProduct
        Private Const Home As String = "http://www.vendor.example/"

        Private Shared Function IsGerman(ByVal language As String) As Boolean
            Return language = "German"
        End Function

        ''' <summary>The home address's path part for a language: "" or "de/".</summary>
        Private Shared Function LangPath(ByVal language As String) As String
            Return If(IsGerman(language), "de/", "")
        End Function

        Public Class Product
            Private ReadOnly _name, _nameGerman, _page As String

            Public Sub New(ByVal name As String, ByVal nameGerman As String, ByVal page As String)
                _name = name
                _nameGerman = nameGerman
                _page = page
            End Sub

            Public Function Name(ByVal language As String) As String
                Return If(IsGerman(language), _nameGerman, _name)
            End Function
            Public Function UrlHome(ByVal language As String) As String
                Return Home & LangPath(language) & _page & ".html"
            End Function
            Public Function UrlPurchase(ByVal language As String) As String
                Return Home & LangPath(language) & "store/" & _page & ".html"
            End Function
            Public Function UrlForum(ByVal language As String) As String
                Return Home & LangPath(language) & "forum/" & _page & "/"
            End Function
            Public Function ShareText(ByVal language As String) As String
                If IsGerman(language) Then Return "Ich lade Videos mit " & Name(language) & " herunter: " & UrlHome(language)
                Return "I download videos with " & Name(language) & ": " & UrlHome(language)
            End Function
        End Class

        Public Shared ReadOnly Property FreeYouTubeDownloader As New Product("Free YouTube Downloader", "Gratis YouTube Downloader", "free-youtube-downloader")
        Public Shared ReadOnly Property YouTubeDownloaderSuite As New Product("YouTube Downloader Suite", "YouTube Downloader Suite", "youtube-downloader-suite")
        Public Shared ReadOnly Property VideoDownloadCapture As New Product("Video Download Capture", "Video Download Capture", "video-download-capture")
        Public Shared ReadOnly Property DVDCreator As New Product("DVD Creator", "DVD-Ersteller", "dvd-creator")
        Public Shared ReadOnly Property VideoEditor As New Product("Video Editor", "Video-Editor", "video-editor")

        Public Shared Function Copyright() As String
            Return "Copyright © 2015 Vendor. All rights reserved."
        End Function
        Public Shared Function SupportUrl(ByVal language As String) As String
            Return Home & LangPath(language) & "support.html"
        End Function
        ''' <summary>The news feed (XML, /Zenvitor/item with title and link) for a product.</summary>
        Public Shared Function NewsUrl(ByVal reportName As String) As String
            Return Home & "news.xml?product=" & Uri.EscapeDataString(reportName)
        End Function
    End Class

    ''' <summary>
    ''' Stand-in for the licence server: it ALWAYS refuses. The state is never Registered, Verify
    ''' never accepts, no trial days are granted, and nothing is stored.
    ''' </summary>
    Public Class License
        Public Interface ILicenseCompare
            Function Compare(ByVal Email As String, ByVal strCode As String) As Boolean
        End Interface

        Public Event onServerVerifyStateChanged(ByVal s As License, ByVal e As enumLicenseState)

        Public Sub New(ByVal productName As String, ByVal appType As String, ByVal location As enumLicenseLocation, ByVal compare As ILicenseCompare)
        End Sub

        Public ReadOnly Property State As enumLicenseState
            Get
                Return enumLicenseState.Unregistered
            End Get
        End Property
        Public ReadOnly Property RegisteredEmail As String
            Get
                Return ""
            End Get
        End Property
        Public Function IsPublicLicense(ByVal key As String) As Boolean
            Return False
        End Function
        Public Function Verify(ByVal email As String, ByVal code As String) As Boolean
            Return False
        End Function
        Public Function Verify() As Boolean
            Return False
        End Function
        Public Function GetDaysLeft(ByVal trialDays As Integer) As Integer
            Return 0
        End Function
    End Class

    Public Class Lang
        ''' <summary>Texts shared by the maker's products; only "PurchaseBenefits" is known.</summary>
        Public Shared Function GetCommonLang(ByVal key As String, ByVal language As String) As ArrayList
            If key <> "PurchaseBenefits" Then Return New ArrayList
            If language = "German" Then
                Return New ArrayList({"Unbegrenzt viele Videos auf einmal herunterladen", "Alle Seiten der Suchergebnisse durchblättern",
                                      "Kostenlose Updates auf Lebenszeit", "Kostenloser technischer Support"})
            End If
            Return New ArrayList({"Download any number of videos at once", "Browse every page of the search results",
                                  "Free lifetime updates", "Free technical support"})
        End Function
    End Class

    ''' <summary>
    ''' Reads the update feed (XML: update with version and url attributes) and tells the user in a
    ''' small window when a newer version is out.
    ''' </summary>
    Public Class Updater
        Public Shared Property Icon As Icon
        Public Shared Property DisplayPromptWindow As Boolean
        Public Shared Property DisplayLanguage As String

        ''' <summary>Fetches the feed on a background thread and prompts on the owner's UI thread: a
        ''' newer version always, the latest-version note and errors only while DisplayPromptWindow.</summary>
        Public Shared Sub Check(ByVal owner As Form, ByVal reportName As String, ByVal appType As String, ByVal appName As String)
            Dim german As Boolean = DisplayLanguage = "German"
            Dim prompt As Boolean = DisplayPromptWindow
            ' Under Mono, ProductVersion is always "1.0.0.0": the owner's assembly tells the running version.
            Dim running As Version = owner.GetType().Assembly.GetName().Version
            Dim url As String = "http://www.vendor.example/update.xml?product=" & Uri.EscapeDataString(reportName) & "&type=" & Uri.EscapeDataString(appType)
            Dim t As New Thread(
                Sub()
                    Dim text As String = Nothing
                    Try
                        Dim feed As New XmlDocument
                        Using response As WebResponse = WebRequest.Create(url).GetResponse()
                            feed.Load(response.GetResponseStream())
                        End Using
                        Dim version As String = feed.DocumentElement.GetAttribute("version")
                        If New Version(version) > running Then
                            text = String.Format(If(german, "Version {0} ist verfügbar. Sie erhalten sie hier:{1}{2}", "Version {0} is available. Get it here:{1}{2}"),
                                                 version, vbCrLf, feed.DocumentElement.GetAttribute("url"))
                        ElseIf prompt Then
                            text = String.Format(If(german, "Sie haben die neueste Version ({0}).", "You have the latest version ({0})."), running.ToString(3))
                        End If
                    Catch ex As Exception
                        If prompt Then text = If(german, "Die Suche nach Updates ist fehlgeschlagen: ", "The update check failed: ") & ex.Message
                    End Try
                    Try
                        If text IsNot Nothing Then owner.BeginInvoke(New Action(Sub() ShowPrompt(owner, appName, text)))
                    Catch ex As InvalidOperationException
                        ' The owner window has closed.
                    End Try
                End Sub)
            t.IsBackground = True
            t.Start()
        End Sub

        Private Shared Sub ShowPrompt(ByVal owner As Form, ByVal title As String, ByVal text As String)
            Dim f As New Form With {.Text = title, .Icon = Icon, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink,
                                    .FormBorderStyle = FormBorderStyle.FixedDialog, .MaximizeBox = False, .MinimizeBox = False,
                                    .StartPosition = FormStartPosition.CenterParent, .Padding = New Padding(12)}
            f.Controls.Add(New Label With {.Text = text, .AutoSize = True, .MaximumSize = New Size(400, 0)})
            f.Show(owner)
        End Sub
    End Class

    Public Class Report
    End Class
End Namespace

Namespace Converter.Profile
    Public Class ProfileInfo
    End Class
End Namespace
