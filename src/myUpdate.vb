' Shows the application version and registration status in two link labels, and starts update
' checks through the updater. Init sets the version text, fonts and registration text, and
' subscribes to license verification changes so the registration label is refreshed later.
' Clicking either label switches the main form's tab.
Imports Apowersoft.CommUtilities

Public Class myUpdate
    Private _ShowLatestVersion As Boolean = False

    Public Sub ChangeLanguageText()
        If Reg.Registered Then
            If Reg.IsPublicLicense Then
                llReg.Text = App.Name
            Else
                ' Replaces the placeholder token in the localized text with the registered email;
                ' public licenses show only the application name.
                llReg.Text = Lang.regRegistredFor.Replace("[#email@email.com#]", Reg.UserEmail)
            End If
        Else
            llReg.Text = Lang.commUnregistered
        End If
    End Sub

    Public Sub Init()
        llVer.Text = App.Version
        ChangeLanguageText()

        llReg.Font = App.getFont(llReg.Font, 8, 7)
        llVer.Font = App.getFont(llVer.Font, 8, 7)

        ' Each call to Init adds another subscription, so repeated calls would refresh the label
        ' once per subscription.
        AddHandler Reg.onServerVerifyStateChanged, AddressOf Reg_onServerVerifyStateChanged

    End Sub

    Public Sub CheckForUpdates(ByVal ShowLatestVersion As Boolean)
        _ShowLatestVersion = ShowLatestVersion
        Updater.Icon = My.Resources.logo
        ' The updater shows its prompt window only when the caller passes True.
        Updater.DisplayPromptWindow = ShowLatestVersion
        Updater.DisplayLanguage = Config.Language
        Updater.Check(frmMain, App.reportName, App.appType, App.Name)
    End Sub

    Private Sub lblUpdateInfo_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llVer.LinkClicked
        frmMain.ChangeTab(CurrentTab.About)
    End Sub

    Private Sub llReg_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llReg.LinkClicked
        If Reg.Registered Then
            ' Registered users go to About and unregistered users go to the registration tab.
            frmMain.ChangeTab(CurrentTab.About)
        Else
            frmMain.ChangeTab(CurrentTab.Reg)
        End If
    End Sub

    Private Sub Reg_onServerVerifyStateChanged(ByVal e As enumLicenseState)
        ' A pending state leaves the label as it is, and every other state rewrites it.
        If e = enumLicenseState.RegistrationPending Then
        Else
            ChangeLanguageText()
        End If

    End Sub

End Class
