' Stand-in for the maker's common library (Apowersoft.CommUtilities), which can't be had here.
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

    Public Class CommProduct
        Public Class Product
            Public Function Name(ByVal language As String) As String
                Return ""
            End Function
            Public Function UrlHome(ByVal language As String) As String
                Return ""
            End Function
            Public Function UrlPurchase(ByVal language As String) As String
                Return ""
            End Function
            Public Function UrlForum(ByVal language As String) As String
                Return ""
            End Function
            Public Function ShareText(ByVal language As String) As String
                Return ""
            End Function
        End Class

        Public Shared ReadOnly Property FreeYouTubeDownloader As New Product
        Public Shared ReadOnly Property YouTubeDownloaderSuite As New Product
        Public Shared ReadOnly Property VideoDownloadCapture As New Product
        Public Shared ReadOnly Property DVDCreator As New Product
        Public Shared ReadOnly Property VideoEditor As New Product

        Public Shared Function Copyright() As String
            Return ""
        End Function
        Public Shared Function SupportUrl(ByVal language As String) As String
            Return ""
        End Function
        Public Shared Function NewsUrl(ByVal reportName As String) As String
            Return ""
        End Function
    End Class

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
        Public Shared Function GetCommonLang(ByVal key As String, ByVal language As String) As ArrayList
            Return New ArrayList
        End Function
    End Class

    Public Class Updater
        Public Shared Property Icon As Icon
        Public Shared Property DisplayPromptWindow As Boolean
        Public Shared Property DisplayLanguage As String
        Public Shared Sub Check(ByVal owner As Form, ByVal reportName As String, ByVal appType As String, ByVal appName As String)
        End Sub
    End Class

    Public Class Report
    End Class
End Namespace

Namespace Converter.Profile
    Public Class ProfileInfo
    End Class
End Namespace

Public Class CaptureHost
    Public Shared Event MediaFound(ByVal url As String, ByVal size As Long)
    Public Shared Sub Start()
    End Sub
    Public Shared Sub [Stop]()
    End Sub
End Class
