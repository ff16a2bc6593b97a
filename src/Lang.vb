''' <summary>
''' The program's texts in the current language.
''' </summary>
Public Class Lang
    ''' <summary>
    ''' Each text defaults to its own member name, so a text that no loaded file supplies is
    ''' displayed as that key. Load sets these by reflection from elements of the same name, matched
    ''' case-sensitively. Renaming a member without renaming its element in every language file
    ''' silently leaves the key text.
    ''' </summary>
    Public Shared Property Benefits As String = "Benefits"
    Public Shared Property btnAddToDownload As String = "btnAddToDownload"
    Public Shared Property btnBuyNow As String = "btnBuyNow"
    Public Shared Property btnCancel As String = "btnCancel"
    Public Shared Property btnChangeLicense As String = "btnChangeLicense"
    Public Shared Property btnClose As String = "btnClose"
    Public Shared Property btnConvert As String = "btnConvert"
    Public Shared Property btnCopyToClipboard As String = "btnCopyToClipboard"
    Public Shared Property btnDownload As String = "btnDownload"
    Public Shared Property btnDownloadAll As String = "btnDownloadAll"
    Public Shared Property btnEvaluate As String = "btnEvaluate"
    Public Shared Property btnNo As String = "btnNo"
    Public Shared Property btnOK As String = "btnOK"
    Public Shared Property btnOpen As String = "btnOpen"
    Public Shared Property btnOpenFolder As String = "btnOpenFolder"
    Public Shared Property btnRegister As String = "btnRegister"
    Public Shared Property btnSearch As String = "btnSearch"
    Public Shared Property btnYes As String = "btnYes"
    Public Shared Property channelGroupVideo As String = "channelGroupVideo"
    Public Shared Property channelMostDiscussed As String = "channelMostDiscussed"
    Public Shared Property channelMostRecent As String = "channelMostRecent"
    Public Shared Property channelMostViewed As String = "channelMostViewed"
    Public Shared Property channelMostViewedVideos As String = "channelMostViewedVideos"
    Public Shared Property channelRecentlyFeatured As String = "channelRecentlyFeatured"
    Public Shared Property channelTeenVideo As String = "channelTeenVideo"
    Public Shared Property channelTopFavorites As String = "channelTopFavorites"
    Public Shared Property channelTopRated As String = "channelTopRated"
    Public Shared Property commAddedToDownloadTips As String = "commAddedToDownloadTips"
    Public Shared Property commAdultSectionTips As String = "commAdultSectionTips"
    Public Shared Property commCloseActionExitProgram As String = "commCloseActionExitProgram"
    Public Shared Property commCloseActionMinimizeToSystemTray As String = "commCloseActionMinimizeToSystemTray"
    Public Shared Property commCloseActionTitle As String = "commCloseActionTitle"
    Public Shared Property commCopiedToClipboard As String = "commCopiedToClipboard"
    Public Shared Property commDontShowAgain As String = "commDontShowAgain"
    ''' <summary>
    ''' PanelDownload shows this with the duplicate link put in place of [#Title#], so a translation
    ''' must keep that marker for the link to appear.
    ''' </summary>
    Public Shared Property commDuplicateDownload As String = "commDuplicateDownload"
    Public Shared Property commDuration As String = "commDuration"
    Public Shared Property commFinished As String = "commFinished"
    Public Shared Property commFinishedTips As String = "commFinishedTips"
    Public Shared Property commLearnMore As String = "commLearnMore"
    Public Shared Property commLoading As String = "commLoading"
    Public Shared Property commNext As String = "commNext"
    Public Shared Property commOutput As String = "commOutput"
    Public Shared Property commPrevious As String = "commPrevious"
    Public Shared Property commRecommendedForYou As String = "commRecommendedForYou"
    Public Shared Property commTechnicalSupport As String = "commTechnicalSupport"
    Public Shared Property commUnregistered As String = "commUnregistered"
    Public Shared Property commUpgrade As String = "commUpgrade"
    Public Shared Property commUpgradeTo As String = "commUpgradeTo"
    Public Shared Property downloadFormat_Title As String = "downloadFormat_Title"
    Public Shared Property downloadFormat_dyHD1080p As String = "downloadFormat_dyHD1080p"
    Public Shared Property downloadFormat_dyHD720p As String = "downloadFormat_dyHD720p"
    Public Shared Property downloadFormat_dyHQ As String = "downloadFormat_dyHQ"
    Public Shared Property downloadFormat_dyLD As String = "downloadFormat_dyLD"
    Public Shared Property downloadFormat_dySD As String = "downloadFormat_dySD"
    Public Shared Property downloadFormat_yt3D As String = "downloadFormat_yt3D"
    Public Shared Property downloadFormat_yt3GP As String = "downloadFormat_yt3GP"
    Public Shared Property downloadFormat_yt4K As String = "downloadFormat_yt4K"
    Public Shared Property downloadFormat_ytFLV As String = "downloadFormat_ytFLV"
    Public Shared Property downloadFormat_ytHD As String = "downloadFormat_ytHD"
    Public Shared Property downloadFormat_ytMP4 As String = "downloadFormat_ytMP4"
    Public Shared Property downloadFormat_ytWebM As String = "downloadFormat_ytWebM"
    Public Shared Property downloadFoundMediaFile As String = "downloadFoundMediaFile"
    Public Shared Property downloadLog As String = "downloadLog"
    Public Shared Property menuLanguage As String = "menuLanguage"
    Public Shared Property menuNewWebsite As String = "menuNewWebsite"
    Public Shared Property optConvertConfirmRemove As String = "optConvertConfirmRemove"
    Public Shared Property optConvertConfirmStop As String = "optConvertConfirmStop"
    Public Shared Property optConvertPopupPrompt As String = "optConvertPopupPrompt"
    Public Shared Property optDownloadAutoStart As String = "optDownloadAutoStart"
    Public Shared Property optDownloadConfirmRemove As String = "optDownloadConfirmRemove"
    Public Shared Property optDownloadConfirmStop As String = "optDownloadConfirmStop"
    Public Shared Property optDownloadDoNotShowAdultWebsite As String = "optDownloadDoNotShowAdultWebsite"
    Public Shared Property optDownloadMaxSimultaneous As String = "optDownloadMaxSimultaneous"
    Public Shared Property optDownloadRecommendCounts As String = "optDownloadRecommendCounts"
    Public Shared Property optGeneralConfirmClose As String = "optGeneralConfirmClose"
    Public Shared Property optGeneralShowShareButton As String = "optGeneralShowShareButton"
    Public Shared Property optGeneralTitle As String = "optGeneralTitle"
    Public Shared Property optVideoRecordAboveSize As String = "optVideoRecordAboveSize"
    Public Shared Property optVideoRecordAutoStart As String = "optVideoRecordAutoStart"
    Public Shared Property optVideoRecordCommaSeparated As String = "optVideoRecordCommaSeparated"
    Public Shared Property optVideoRecordExcludeFileType As String = "optVideoRecordExcludeFileType"
    Public Shared Property optVideoRecordShowNotice As String = "optVideoRecordShowNotice"
    Public Shared Property optVideoRecordTitle As String = "optVideoRecordTitle"
    Public Shared Property regEmailAddress As String = "regEmailAddress"
    Public Shared Property regInvalidEmail As String = "regInvalidEmail"
    Public Shared Property regInvalidLicense As String = "regInvalidLicense"
    Public Shared Property regLicenseCode As String = "regLicenseCode"
    Public Shared Property regNote As String = "regNote"
    Public Shared Property regRegistredFor As String = "regRegistredFor"
    Public Shared Property regThankYou As String = "regThankYou"
    Public Shared Property regTips As String = "regTips"
    Public Shared Property searchAdvanced As String = "searchAdvanced"
    Public Shared Property searchDurationAny As String = "searchDurationAny"
    Public Shared Property searchDurationLong As String = "searchDurationLong"
    Public Shared Property searchDurationMedium As String = "searchDurationMedium"
    Public Shared Property searchDurationShort As String = "searchDurationShort"
    Public Shared Property searchLastUpdate As String = "searchLastUpdate"
    Public Shared Property searchLastUpdateAny As String = "searchLastUpdateAny"
    Public Shared Property searchLastUpdateDay As String = "searchLastUpdateDay"
    Public Shared Property searchLastUpdateMonth As String = "searchLastUpdateMonth"
    Public Shared Property searchLastUpdateWeek As String = "searchLastUpdateWeek"
    Public Shared Property searchNoResult As String = "searchNoResult"
    Public Shared Property searchOnlyRegisteredDownloadAll As String = "searchOnlyRegisteredDownloadAll"
    Public Shared Property searchOnlyRegisteredGetMore As String = "searchOnlyRegisteredGetMore"
    Public Shared Property searchQuality As String = "searchQuality"
    Public Shared Property searchQualityAny As String = "searchQualityAny"
    Public Shared Property searchQualityHigh As String = "searchQualityHigh"
    Public Shared Property trialDaysLeft As String = "trialDaysLeft"
    Public Shared Property trialExpired As String = "trialExpired"
    Public Shared Property trialExpiredDesc As String = "trialExpiredDesc"
    Public Shared Property trialLimitation As String = "trialLimitation"
    Public Shared Property trialLimitedOfTrialVersion As String = "trialLimitedOfTrialVersion"
    Public Shared Property trialTitle As String = "trialTitle"
    ''' <summary>
    ''' These load exactly like the members above. Their place in the list has no effect, since Load
    ''' looks members up by name.
    ''' </summary>
    Public Shared Property menuLiveTV As String = "menuLiveTV"
    Public Shared Property menuSettings As String = "menuSettings"
    Public Shared Property menuShow As String = "menuShow"
    Public Shared Property menuExit As String = "menuExit"
    Public Shared Property downloadAll As String = "downloadAll"
    Public Shared Property downloadDownloading As String = "downloadDownloading"
    Public Shared Property downloadCompleted As String = "downloadCompleted"
    Public Shared Property downloadStatusRequesting As String = "downloadStatusRequesting"
    Public Shared Property downloadStatusDownloading As String = "downloadStatusDownloading"
    Public Shared Property downloadStatusComplete As String = "downloadStatusComplete"
    Public Shared Property downloadStatusPaused As String = "downloadStatusPaused"
    Public Shared Property downloadStatusError As String = "downloadStatusError"
    Public Shared Property downloadStatusWaiting As String = "downloadStatusWaiting"
    Public Shared Property downloadStatusConverting As String = "downloadStatusConverting"
    Public Shared Property downloadStopConfirm As String = "downloadStopConfirm"
    ''' <summary>
    ''' Shown before a removal with the item's title put in place of [#Title#]; a translation
    ''' without the marker loses the title.
    ''' </summary>
    Public Shared Property downloadDeleteConfirm As String = "downloadDeleteConfirm"
    Public Shared Property downloadPasteLink As String = "downloadPasteLink"
    Public Shared Property btnStart As String = "btnStart"
    Public Shared Property btnStop As String = "btnStop"
    Public Shared Property btnRemove As String = "btnRemove"

    ''' <summary>
    ''' Loads Config.Language on first use, so the texts are there before any window asks.
    ''' </summary>
    Shared Sub New()
        ' Config.Language is a file's base name, e.g. "English" reads English.xml from
        ' Config.dirLanguage. Load catches its own failures and only logs, so a bad file leaves
        ' every member at its default key text instead of failing the type's initialisation.
        Load(Config.Language)
    End Sub

    ''' <summary>
    ''' FileSafeName is the file's base name, and ChangeLanguage expects that same name back, since
    ''' Load rebuilds the path from it. DisplayName is empty when the root has no name attribute.
    ''' Image is Nothing when no resource carries that name or the resource is not an image.
    ''' </summary>
    Public Class LanguageInfo
        Public Property DisplayName As String = ""
        Public Property FileSafeName As String = ""
        Public Property Image As Image = Nothing
    End Class

    ''' <summary>
    ''' One entry per language file in Config.dirLanguage, sorted by file name; its flag is the
    ''' resource of the file's name.
    ''' </summary>
    Public Shared ReadOnly Property Languages As List(Of LanguageInfo)
        Get
            ' The list is built afresh on every read, so each access opens and parses every
            ' language file. A file that is not well-formed XML throws out of this getter, since
            ' nothing here catches it.
            Dim list As New List(Of LanguageInfo)
            ' Ordering uses the full path with the default string comparison. All paths share one
            ' folder, so this amounts to ordering by file name.
            For Each file As String In IO.Directory.GetFiles(Config.dirLanguage, "*.xml").OrderBy(Function(f) f)
                Dim xml As New XmlDocument
                xml.Load(file)
                ' The base name serves twice, as FileSafeName and as the resource key of the flag;
                ' e.g. a file fr.xml looks up the resource named fr.
                Dim name As String = IO.Path.GetFileNameWithoutExtension(file)
                list.Add(New LanguageInfo With {.DisplayName = xml.DocumentElement.GetAttribute("name"), .FileSafeName = name,
                                                .Image = TryCast(My.Resources.ResourceManager.GetObject(name), Image)})
            Next
            Return list
        End Get
    End Property

    ''' <summary>
    ''' Loads the language and re-texts every open window through its ChangeLanguageText.
    ''' </summary>
    Public Shared Sub ChangeLanguage(ByVal name As String)
        ' The texts are loaded before any window is asked to re-text, so each ChangeLanguageText
        ' reads the new values. If Load fails, the old texts stay and the windows re-text with
        ' those.
        Load(name)
        ' The open forms are copied first, so a ChangeLanguageText that opens or closes a form
        ' does not change the collection while it is being enumerated.
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList
            ' Only a parameterless instance method named ChangeLanguageText is taken, public or
            ' not. Asking for the empty parameter list also keeps an overload with parameters from
            ' making the lookup ambiguous. Forms without such a method are passed over.
            Dim m As Reflection.MethodInfo = frm.GetType.GetMethod("ChangeLanguageText", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic, Nothing, Type.EmptyTypes, Nothing)
            ' Invoke wraps an exception from the method in a TargetInvocationException. Nothing
            ' here catches it, so it ends the loop and leaves later forms with the old texts.
            If m IsNot Nothing Then m.Invoke(frm, Nothing)
        Next
    End Sub

    ''' <summary>
    ''' Reads Config.dirLanguage\name.xml: a Language element whose name attribute is the display
    ''' name, holding one element per text, named as the member it sets. Members the file lacks keep
    ''' their text; a file that can't be read is logged and changes nothing.
    ''' </summary>
    Private Shared Sub Load(ByVal name As String)
        Try
            Dim xml As New XmlDocument
            ' Path example: name "de" gives Config.dirLanguage & "\de.xml". A missing or malformed
            ' file throws here, before any member changes.
            xml.Load(Config.dirLanguage & "\" & name & ".xml")
            ' Only direct children of a root named Language are selected; a file whose root has
            ' another name changes no text. Text comes from InnerText, so markup nested inside an
            ' element is flattened to its text.
            For Each node As XmlNode In xml.SelectNodes("/Language/*")
                ' The lookup is by exact, case-sensitive name among public shared members.
                ' Elements with no matching member are ignored.
                Dim p As Reflection.PropertyInfo = GetType(Lang).GetProperty(node.Name, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)
                ' The type check skips any shared member that is not a String, such as Languages.
                If p IsNot Nothing AndAlso p.PropertyType Is GetType(String) Then p.SetValue(Nothing, node.InnerText)
            Next
        Catch ex As Exception
            ' Because the catch covers the whole load, callers learn nothing of a failure;
            ' ChangeLanguage goes on to re-text the windows regardless.
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Places controls after their texts changed length. Nothing entries are skipped.
    ''' </summary>
    Public Class Layout
        ''' <summary>
        ''' Space between two controls on one line.
        ''' </summary>
        Private Const Gap As Integer = 6
        ''' <summary>
        ''' Space between the last button and the right edge of the window frame's padding.
        ''' </summary>
        Private Const WindowMargin As Integer = 10

        ''' <summary>
        ''' Places each control right after the one before it, on the same line.
        ''' </summary>
        Public Shared Sub LineUp(ByVal ParamArray controls As Control())
            ' Example: with a at Left 10 and Width 50 (Right 60) and b after it, b.Left becomes 60
            ' + 6 = 66. The first control that is not Nothing keeps its place and anchors the
            ' line. Only Left changes, never Top.
            Dim previous As Control = Nothing
            For Each c As Control In controls
                ' A Nothing entry is skipped without breaking the chain: the next control lines up
                ' after the last real one.
                If c Is Nothing Then Continue For
                ' Right is read after the previous control was itself moved, so the shifts add up
                ' along the line.
                If previous IsNot Nothing Then c.Left = previous.Right + Gap
                previous = c
            Next
        End Sub

        ''' <summary>
        ''' Moves the controls after the first one together, so the second one sits right after the
        ''' first; they keep their places relative to each other.
        ''' </summary>
        Public Shared Sub MoveRight(ByVal ParamArray controls As Control())
            ' Nothing entries after the first are dropped before the shift is worked out, so
            ' rest(0) is the first real control after the anchor.
            Dim rest As List(Of Control) = controls.Skip(1).Where(Function(c) c IsNot Nothing).ToList
            If controls(0) Is Nothing OrElse rest.Count = 0 Then Return
            ' Example: anchor Right 100 and first follower Left 80 give a shift of 100 + 6 - 80 =
            ' 26, and every follower moves 26 right. When the anchor's text got shorter, the shift
            ' is negative and the group moves left.
            Dim shift As Integer = controls(0).Right + Gap - rest(0).Left
            For Each c As Control In rest
                c.Left += shift
            Next
        End Sub

        ''' <summary>
        ''' Lines the controls up leftwards from reference's right edge, the first rightmost.
        ''' </summary>
        Public Shared Sub Align2Right(ByVal reference As Control, ByVal ParamArray controls As Control())
            ' Right and Left are measured in each control's own parent, so reference and the
            ' controls must share a parent for this to line up.
            LineUpLeftwards(reference.Right, controls)
        End Sub

        ''' <summary>
        ''' Lines the controls up leftwards from the right edge of window, the myForm frame that
        ''' fills the dialog, inside its padding; the first is rightmost.
        ''' </summary>
        Public Shared Sub Align2RightWindow(ByVal window As Control, ByVal ParamArray controls As Control())
            ' Example: window Right 400 with Padding.Right 8 gives an edge of 400 - 8 - 10 = 382.
            ' A button 75 wide gets Left 307, and the next, 80 wide, ends at 301 and gets Left
            ' 221. This matches only when window and controls share one coordinate space.
            LineUpLeftwards(window.Right - window.Padding.Right - WindowMargin, controls)
        End Sub

        Private Shared Sub LineUpLeftwards(ByVal right As Integer, ByVal controls As Control())
            For Each c As Control In controls
                If c Is Nothing Then Continue For
                ' Each control keeps its width, and right then moves past it plus the gap. right
                ' is a ByVal copy, so the caller's value is unchanged.
                c.Left = right - c.Width
                right = c.Left - Gap
            Next
        End Sub
    End Class
End Class
