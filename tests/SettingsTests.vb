Imports System.IO
Imports System.Reflection

''' <summary>
''' Settings, registration, about, update check, news box, trial reminder and closing, used on the
''' shared main window as a user would.
''' </summary>
<Collection("Program")>
Public Class SettingsTests
    Implements IDisposable

    ''' <summary>
    ''' The main window goes back to the Search tab it starts with.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs after every test in the class, because xUnit disposes each test's instance.
        UI.Run(Sub() UI.Main().ChangeTab(CurrentTab.Search))
    End Sub

    Private Shared Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        ' Searches the whole control tree by name and takes the first match. It throws when
        ' nothing matches, and CType fails when the match is of another type.
        Return CType(parent.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Runs the action on the UI thread with a fake xdg-open first in PATH and returns the address
    ''' the program handed to it.
    ''' </summary>
    Private Shared Function Opened(ByVal action As Action) As String
        ' The script lives under UI.Home, so each run writes its own copy.
        Dim bin As String = Path.Combine(UI.Home, "fake-bin")
        Dim record As String = Path.Combine(bin, "opened.txt")
        Directory.CreateDirectory(bin)
        ' The old record is deleted, so the wait below sees only this action's address.
        File.Delete(record)
        ' The script writes to a .tmp file and then renames it. The record therefore appears
        ' complete, and the polling never reads half a line.
        File.WriteAllText(bin & "/xdg-open", String.Format("#!/bin/sh{0}echo ""$1"" > ""{1}.tmp"" && mv ""{1}.tmp"" ""{1}""{0}", vbLf, record))
        ' The script must be executable before anything tries to run it, so this waits for chmod
        ' to finish.
        Diagnostics.Process.Start("chmod", "+x " & bin & "/xdg-open").WaitForExit()
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        ' Putting the folder first in PATH makes it found before any real xdg-open; child
        ' processes take the PATH of this process.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & oldPath)
        Try
            UI.Run(action)
            ' Polls for up to 10 seconds. If the record never appears, ReadAllText throws and the
            ' test fails.
            Dim until As Date = Now.AddSeconds(10)
            While Not File.Exists(record) AndAlso Now < until
                Threading.Thread.Sleep(50)
            End While
            Return File.ReadAllText(record).Trim
        Finally
            ' PATH is restored even when the action throws.
            Environment.SetEnvironmentVariable("PATH", oldPath)
        End Try
    End Function

    ''' <summary>
    ''' A second stand-in server that answers only the update feed, with the given version.
    ''' </summary>
    Private Shared Function UpdateServer(ByVal version As String) As WebServer
        ' A separate data folder per version keeps two servers from sharing files.
        Dim data As String = Path.Combine(UI.Home, "data-" & version)
        Directory.CreateDirectory(Path.Combine(data, "vendor"))
        ' Pairs the update feed address with the file written below.
        File.WriteAllText(Path.Combine(data, "urls.txt"), "http://www.vendor.example/update.xml?*  vendor/update.xml")
        File.WriteAllText(Path.Combine(data, "vendor", "update.xml"), "<update version=""" & version & """ url=""http://www.vendor.example/new.html""/>")
        ' Port 0 leaves the choice of port to Start; UseProxy reads the port in use from
        ' server.Port.
        Return WebServer.Start(0, data)
    End Function

    Private Shared Sub UseProxy(ByVal server As WebServer)
        ' Changes the default proxy for the whole process, so every later WebRequest that uses the
        ' default proxy goes to this server until it is set back.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", server.Port)
    End Sub

    Private Shared Function IniValue(ByVal section As String, ByVal key As String) As String
        Dim inSection As Boolean = False
        For Each line As String In File.ReadAllLines(Config.fileConfig)
            ' Every section header switches inSection, so only the named section's lines are
            ' matched.
            If line.StartsWith("[") Then inSection = (line = "[" & section & "]")
            ' Returns what follows the first "key=" in that section, untrimmed. For example,
            ' "[Main]" followed by "CloseConfirm=True" gives "True" for Main and CloseConfirm.
            ' Spaces around the "=" would make the key miss.
            If inSection AndAlso line.StartsWith(key & "=") Then Return line.Substring(key.Length + 1)
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub LanguageSwitchRetextsEveryOpenWindowAndTheFlag()
        Dim main As frmMain = UI.Main()
        Dim s As PanelSettings = main.PanelSettings1
        ' Created on the UI thread, so its window belongs to that thread.
        Dim other As frmCloseAction = UI.Run(Function() New frmCloseAction)
        UI.Run(Sub()
                   ' A left mouse-down on the settings tab opens the settings panel, as the user's
                   ' click does.
                   Raise(main.NavSettings, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
                   ' A second open window shows the retexting reaches windows other than the main
                   ' one.
                   other.Show()
               End Sub)
        Try
            Assert.True(UI.Run(Function() s.Visible))
            Assert.Equal({"English", "Deutsch"}, UI.Run(Function() s.cbbLanguage.Items.Cast(Of String).ToArray))
            ' The flag image is kept, to show the switch replaces it with a new object.
            Dim flag As Image = s.picFlag.Image
            ' Index 1, "Deutsch", is stored in Config as "German".
            UI.Run(Sub() s.cbbLanguage.SelectedIndex = 1)
            Assert.Equal("German", Config.Language)
            ' The tab, the other window's caption and the main window's caption all change.
            Assert.Equal({"Einstellungen", "Beim Schließen des Fensters", "Gratis YouTube Downloader"},
                         UI.Run(Function() {main.NavSettings.Title, other.Text, main.Text}))
            Assert.NotSame(flag, s.picFlag.Image)
        Finally
            UI.Run(Sub()
                       ' The extra window is disposed before switching back to English.
                       other.Dispose()
                       s.cbbLanguage.SelectedIndex = 0
                   End Sub)
        End Try
        Assert.Equal({"English", "Settings"}, {Config.Language, main.NavSettings.Title})
    End Sub

    <Fact>
    Public Sub EveryOptionReachesConfigAndConfigIni()
        Dim main As frmMain = UI.Main()
        Dim s As PanelSettings = main.PanelSettings1
        ' Each checkbox is paired with its "Section/Key" in the config file.
        Dim boxes As New Dictionary(Of CheckBox, String) From {
            {s.cbGeneralConfirmBeforeExiting, "Main/CloseConfirm"}, {s.cbGeneralShowShareButtons, "Main/ShowShareButton"},
            {s.cbDownloadAutomaticallyStart, "Download/AutoStart"}, {s.cbDownloadConfirmBeforeRemoving, "Download/DeleteConfirm"},
            {s.cbDownloadConfirmBeforeStopping, "Download/StopConfirm"}, {s.cbConvertConfirmBeforeRemoving, "Convert/DeleteConfirm"},
            {s.cbConvertConfirmBeforeStopping, "Convert/StopConfirm"}, {s.cbConvertPromptAfterConverting, "Convert/FinishedPrompt"},
            {s.cbRecordAutomaticallyStart, "VideoRecord/RecordAutoStart"}, {s.cbRecordShowFoundMediaNotice, "VideoRecord/ShowMediaFoundNotice"},
            {s.cbRecordExcludeFileType, "VideoRecord/ExcludeRecordingEnabled"}}
        Dim texts As New Dictionary(Of Control, String) From {
            {s.txtDownloadOutput, "Download/Output"}, {s.txtConvertOutput, "Convert/Output"},
            {s.txtExcludeFileType, "VideoRecord/ExcludeRecordingFileType"},
            {s.nudDownloadMaximumSimultaneous, "Download/MaxCount"}, {s.nudRecordAboveSize, "VideoRecord/RecordSizeKB"}}
        ' Old texts are kept for restoring. A NumericUpDown's Text holds its number.
        Dim oldTexts As Dictionary(Of Control, String) = texts.Keys.ToDictionary(Function(c) c, Function(c) c.Text)
        Dim expected As New Dictionary(Of String, String)
        Try
            UI.Run(Sub()
                       For Each b As CheckBox In boxes.Keys
                           ' Each box is flipped and its new state recorded; Boolean.ToString
                           ' gives "True" or "False", as the ini file stores them.
                           b.Checked = Not b.Checked
                           expected(boxes(b)) = b.Checked.ToString
                       Next
                       s.txtDownloadOutput.Text = UI.Home & "/out-download"
                       s.txtConvertOutput.Text = UI.Home & "/out-convert"
                       ' The surrounding spaces are trimmed: " swf, jpg " is stored as "swf, jpg".
                       s.txtExcludeFileType.Text = " swf, jpg "
                       s.nudDownloadMaximumSimultaneous.Value = 7
                       s.nudRecordAboveSize.Value = 800
                   End Sub)
            expected("Download/Output") = UI.Home & "/out-download"
            expected("Convert/Output") = UI.Home & "/out-convert"
            expected("VideoRecord/ExcludeRecordingFileType") = "swf, jpg"
            expected("Download/MaxCount") = "7"
            expected("VideoRecord/RecordSizeKB") = "800"
            ' Config already holds the new values before anything is saved.
            Assert.Equal({"7", "800", "swf, jpg"}, {Config.DownloadMaxCount.ToString, Config.RecordSizeKB.ToString, Config.RecordExcludeFileType})
            ' Save writes Config to the ini file that IniValue reads.
            Config.Save()
            ' Each key is split at "/", so "Download/Output" is looked up as key Output in section
            ' [Download].
            Assert.Equal(expected, expected.Keys.ToDictionary(Function(k) k, Function(k) IniValue(k.Split("/"c)(0), k.Split("/"c)(1))))
        Finally
            UI.Run(Sub()
                       For Each b As CheckBox In boxes.Keys
                           ' Flipping each box a second time restores its state.
                           b.Checked = Not b.Checked
                       Next
                       For Each c As Control In texts.Keys
                           ' A NumericUpDown is restored through Value, converting its saved text
                           ' with CDec; other controls through Text.
                           If TypeOf c Is NumericUpDown Then CType(c, NumericUpDown).Value = CDec(oldTexts(c)) Else c.Text = oldTexts(c)
                       Next
                   End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub BrowseAndOpenBothOutputFolders()
        Dim s As PanelSettings = UI.Main().PanelSettings1
        Dim oldPaths As String() = {Config.DownloadPath, Config.ConvertPath}
        Try
            For Each name As String In {"Download", "Convert"}
                ' A new folder per output kind, so each check sees its own path.
                Dim folder As String = Path.Combine(UI.Home, "picked-" & name)
                Directory.CreateDirectory(folder)
                ' The folder dialog is answered with the folder as if picked in it.
                Dim answer As New Timer With {.Interval = 100}
                ' Fires every 100 ms until the folder dialog is found.
                AddHandler answer.Tick, Sub()
                                            ' The dialog shows as a visible Form whose type is
                                            ' nested in CommonDialog.
                                            Dim d As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType.DeclaringType Is GetType(CommonDialog) AndAlso f.Visible)
                                            ' Not up yet; wait for the next tick.
                                            If d Is Nothing Then Return
                                            ' Disposing the timer stops it, so the dialog is
                                            ' answered once.
                                            answer.Dispose()
                                            ' The path is set on the FolderBrowserDialog held in
                                            ' the form's private owner field, where the Browse
                                            ' handler reads it.
                                            CType(d.GetType.GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d), FolderBrowserDialog).SelectedPath = folder
                                            ' Setting DialogResult ends the modal loop that the
                                            ' click started.
                                            d.DialogResult = DialogResult.OK
                                        End Sub
                UI.Run(Sub()
                           ' Started on the UI thread, so its ticks run inside the dialog's modal
                           ' loop, which the click on the next line enters.
                           answer.Start()
                           Raise(Find(Of ctl_button)(s, "btnBrowser" & name & "Output"), "OnClick")
                       End Sub)
                ' The picked folder reaches Config.
                Assert.Equal(folder, If(name = "Download", Config.DownloadPath, Config.ConvertPath))
                ' The open button passes the same folder to xdg-open.
                Assert.Equal(folder, Opened(Sub() Raise(Find(Of ctl_button)(s, "btnOpen" & name & "Output"), "OnClick")))
            Next
        Finally
            UI.Run(Sub()
                       ' Restored through the text boxes, which write Config.
                       s.txtDownloadOutput.Text = oldPaths(0)
                       s.txtConvertOutput.Text = oldPaths(1)
                   End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub AdultSwitchRebuildsTheSiteListAndTheChannels()
        Dim main As frmMain = UI.Main()
        ' The first value is whether any adult site is among the download site list; the second is
        ' whether any channel comes from redtube.
        Dim adultShown As Func(Of Boolean()) =
            Function()
                ' The site list is the panel shown as the combo's drop-down.
                Dim sites As Panel = Find(Of CustomComboBox.CustomComboBox)(main.PanelDownload1.MySource1, "customComboBox1").DropDownControl
                Return {sites.Controls.Cast(Of Control).Any(Function(c) YouTubeDownloaderSuite.Func.AV.AllAdultWebsites.Contains(c.Text)),
                        main.PanelSearch1.cmbRecommendVideoChannel.Items.Cast(Of ctl_video_channel).Any(Function(c) c.From = VideoChannels.website.redtube)}
            End Function
        ' Both lists carry adult entries while they are shown.
        Assert.Equal({True, True}, UI.Run(adultShown))
        Try
            ' Checking hide removes adult entries from both lists.
            UI.Run(Sub() main.PanelSettings1.cbDownloadHideAdultWebsite.Checked = True)
            Assert.Equal({False, False}, UI.Run(adultShown))
        Finally
            ' Unchecked even on failure, so both lists are whole for later tests.
            UI.Run(Sub() main.PanelSettings1.cbDownloadHideAdultWebsite.Checked = False)
        End Try
        Assert.Equal({True, True}, UI.Run(adultShown))
    End Sub

    <Fact>
    Public Sub RegistrationChecksTheAddressIsRefusedAndBuyNowOpensThePurchaseLink()
        Dim main As frmMain = UI.Main()
        Dim panel As PanelReg = main.PanelReg1
        Dim messages As New List(Of String)
        ' Fills in the form and presses Register; True when Register was enabled.
        Dim register As Func(Of String, Boolean) =
            Function(email)
                ' Registers one answer per call, since each press of Register shows one message.
                UI.Answer(Of frmMessage)(Sub(m)
                                             messages.Add(m.lblMessage.Text)
                                             Raise(m.btnOK, "OnClick")
                                         End Sub)
                Return UI.Run(Function()
                                  panel.txtEmail.Text = email
                                  panel.txtLicense.Text = "12345678901234567890"
                                  ' The enabled state is read before anything is clicked.
                                  Dim enabled As Boolean = panel.btnReg.isEnabled
                                  ' A malformed address leaves Register greyed out; its handler says why.
                                  If enabled Then Raise(panel.btnReg, "OnClick") Else panel.GetType.GetMethod("btnReg_MyClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(panel, {panel.btnReg, EventArgs.Empty})
                                  Return enabled
                              End Function)
            End Function
        ' The registration link opens the registration panel.
        UI.Run(Sub() ClickLink(main.MyUpdate1.llReg))
        Assert.True(UI.Run(Function() panel.Visible))
        ' The bad address leaves Register disabled and its handler reports the address. The good
        ' address enables Register, and the license is then refused.
        Assert.Equal({False, True}, {register("not-an-address"), register("buyer@mail.example")})
        ' [#NewLine#] in the text becomes CRLF in the message shown.
        Assert.Equal({Lang.regInvalidEmail.Replace("[#NewLine#]", vbCrLf), Lang.regInvalidLicense}, messages)
        ' A refused license leaves the program unregistered.
        Assert.False(Reg.Registered)
        Assert.Equal(App.WebBuy, Opened(Sub() Raise(panel.btnOrder, "OnClick")))
        ' The change-license link shows the form again: buttons visible, the registered-e-mail
        ' label hidden.
        UI.Run(Sub() ClickLink(panel.llChangeLicenseCode))
        Assert.True(UI.Run(Function() panel.btnReg.Visible AndAlso panel.btnOrder.Visible AndAlso Not Find(Of Label)(panel, "lblEmail").Visible))
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramAndOpensTheWebsite()
        Dim main As frmMain = UI.Main()
        Dim about As PanelAbout = main.PanelAbout1
        ' The version link opens the about panel.
        UI.Run(Sub() ClickLink(main.MyUpdate1.llVer))
        ' Visible is turned into a string so all six values compare as one array.
        Assert.Equal({"True", App.Name, App.Version, App.Copyright, App.Website, Lang.commUnregistered},
                     UI.Run(Function() {about.Visible.ToString, about.lblAppName.Text, Find(Of Label)(about, "lblVersion").Text,
                                        Find(Of Label)(about, "lblCopyright").Text, Find(Of LinkLabel)(about, "llWeb").Text, Find(Of Label)(about, "lblEmail").Text}))
        Assert.Equal(App.Website, Opened(Sub() ClickLink(Find(Of LinkLabel)(about, "llWeb"))))
    End Sub

    ''' <summary>
    ''' The update stand-in's prompt: the first plain window on screen; it is closed after reading.
    ''' </summary>
    Private Shared Function UpdatePrompt() As String
        Dim prompt As Form = Nothing
        UI.WaitFor(Function()
                       ' Only the exact Form type matches. The program's own windows are
                       ' subclasses, so the update prompt is a plain Form.
                       prompt = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType Is GetType(Form))
                       Return prompt IsNot Nothing
                   End Function)
        Return UI.Run(Function()
                          ' The message is read from the window's first control.
                          Dim text As String = prompt.Controls(0).Text
                          ' Closing the prompt lets the next lookup find only a later one.
                          prompt.Close()
                          Return text
                      End Function)
    End Function

    <Fact>
    Public Sub UpdateCheckTellsOfANewerVersionAlwaysAndOfTheSameOnlyWhenAsked()
        Dim main As frmMain = UI.Main()
        ' Version 9.9.9 is newer than the program, so a silent check still reports it.
        Dim server As WebServer = UpdateServer("9.9.9")
        UseProxy(server)
        Try
            ' False asks for a silent check; a newer version is told anyway.
            UI.Run(Sub() main.MyUpdate1.CheckForUpdates(False))
            Assert.Contains("9.9.9", UpdatePrompt())
        Finally
            ' The proxy is set back to the main server before the extra one stops.
            UseProxy(UI.Server)
            server.Stop()
        End Try
        ' With True, the same version from the main server is reported as the latest.
        UI.Run(Sub() main.MyUpdate1.CheckForUpdates(True))
        Assert.Contains("latest version", UpdatePrompt())
    End Sub

    <Fact>
    Public Sub NewsBoxListsTheFeedOpensALinkAndCloses()
        Dim main As frmMain = UI.Main()
        Dim news As ctl_get_latest_news = main.Ctl_get_latest_news1
        ' The news loads in the background; the box shows only once it has.
        UI.WaitFor(Function() news.Visible)
        Dim links As List(Of LinkLabel) = UI.Run(Function() news.Controls.OfType(Of LinkLabel).ToList)
        ' The link texts are sorted, so their order on screen does not matter.
        Assert.Equal({"Record live TV with one click", "Tip: paste a video link into the search box" & vbCrLf & "to download it at once",
                      "Version 4.1.2: faster search and new video sites"}, links.Select(Function(l) l.Text).OrderBy(Function(t) t).ToArray)
        ' Clicking the tip's link passes its address to xdg-open.
        Assert.Equal("http://www.vendor.example/news/paste-links.html", Opened(Sub() ClickLink(links.First(Function(l) l.Text.StartsWith("Tip")))))
        ' A mouse-down on the close button hides the box.
        UI.Run(Sub() Raise(news.btnClose, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))
        Assert.False(UI.Run(Function() news.Visible))
    End Sub

    <Fact>
    Public Sub NewsFeedThatFailsLeavesTheBoxHidden()
        Dim main As frmMain = UI.Main()
        ' Declared outside Try so Finally can dispose it.
        Dim news As ctl_get_latest_news = Nothing
        ' This server answers only the update feed, so the news request fails.
        Dim server As WebServer = UpdateServer("0.0.1")
        UseProxy(server)
        Try
            UI.Run(Sub()
                       ' The box is made, added and initialised on the UI thread while the proxy
                       ' points at the server above.
                       news = New ctl_get_latest_news
                       main.PanelLeft.Controls.Add(news)
                       news.Init()
                   End Sub)
            ' Nothing should appear, so a fixed pause gives the load time to fail before checking.
            Threading.Thread.Sleep(2000)
            Assert.Equal({False, False}, UI.Run(Function() {news.Visible, news.Controls.OfType(Of LinkLabel).Any}))
        Finally
            UseProxy(UI.Server)
            server.Stop()
            ' The extra box is removed from the main window.
            UI.Run(Sub() news.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub TrialReminderOffersPurchaseRegistrationOrNo()
        Dim main As frmMain = UI.Main()
        Dim shown As String() = Nothing
        ' Shown modally with the main window as owner; Using disposes it after it closes.
        Dim showReminder As Action = Sub()
                                         Using f As New frmTrialReminder
                                             f.ShowDialog(main)
                                         End Using
                                     End Sub
        ' Registered before the reminder is shown, because ShowDialog blocks until it is answered.
        UI.Answer(Of frmTrialReminder)(Sub(f)
                                           ' Keeps the caption followed by the text of each
                                           ' benefit control.
                                           shown = {f.Text}.Concat(f.PanelBenefits.Controls.Cast(Of Control).Select(Function(c) c.Text)).ToArray
                                           ' Order opens the purchase page; Register then opens
                                           ' the registration panel.
                                           Raise(f.btnOrder, "OnClick")
                                           Raise(f.btnRegister, "OnClick")
                                       End Sub)
        ' Opened runs showReminder on the UI thread and gives the address of the purchase page.
        Assert.Equal(App.WebBuy, Opened(showReminder))
        Dim benefits As ArrayList = Apowersoft.CommUtilities.Lang.GetCommonLang("PurchaseBenefits", Config.Language)
        ' Each benefit is numbered from 1: the first benefit b shows as "1, b".
        Assert.Equal({Lang.commUpgrade}.Concat(benefits.Cast(Of String).Select(Function(b, i) (i + 1) & ", " & b)), shown)
        Assert.True(UI.Run(Function() main.PanelReg1.Visible))

        UI.Run(Sub() main.ChangeTab(CurrentTab.Search))
        ' Evaluate just closes the reminder.
        UI.Answer(Of frmTrialReminder)(Sub(f) Raise(f.btnEvaluate, "OnClick"))
        UI.Run(showReminder)
        ' The tab stays on Search and the reminder is gone.
        Assert.True(UI.Run(Function() main.PanelSearch1.Visible AndAlso Not Application.OpenForms.OfType(Of frmTrialReminder).Any))
    End Sub

    ''' <summary>
    ''' Closes the main window as its close box does; the close-action dialog, when asked, gets the
    ''' given choice.
    ''' </summary>
    Private Shared Sub CloseMain(ByVal choice As Action(Of frmCloseAction))
        ' Nothing means no dialog is expected, so none is answered.
        If choice IsNot Nothing Then UI.Answer(Of frmCloseAction)(choice)
        UI.Run(Sub() UI.Main().Close())
    End Sub

    <Fact>
    Public Sub ClosingGoesToTheTrayAsChosenAndStopsAskingWhenToldTo()
        Dim main As frmMain = UI.Main()
        ' Closing asks first, so the close-action dialog appears.
        Config.AppCloseConfirm = True
        Try
            ' Minimise with "don't ask" set sends the window to the tray and turns the question
            ' off.
            CloseMain(Sub(f)
                          f.rbMinimize.Checked = True
                          f.cbDonntAsk.Checked = True
                          Raise(f.btnOK, "OnClick")
                      End Sub)
            ' The window is hidden, the tray icon is shown, the confirm is off and close-to-tray
            ' is on.
            Assert.Equal({False, True, False, True}, UI.Run(Function() {main.Visible, main.NotifyIcon1.Visible, Config.AppCloseConfirm, Config.AppCloseToTray}))
            ' Show from the tray menu brings the window back and hides the icon.
            UI.Run(Sub() main.menuShow.PerformClick())
            Assert.Equal({True, False}, UI.Run(Function() {main.Visible, main.NotifyIcon1.Visible}))
            ' Asked no more: the next close goes straight to the tray.
            main.BeginInvoke(New MethodInvoker(AddressOf main.Close))
            ' Ends when the window hides or when a dialog appears, whichever comes first.
            UI.WaitFor(Function() Not main.Visible OrElse Application.OpenForms.OfType(Of frmCloseAction).Any)
            ' Hidden without any dialog.
            Assert.Equal({False, False}, UI.Run(Function() {main.Visible, Application.OpenForms.OfType(Of frmCloseAction).Any}))
        Finally
            ' The window is brought back even on failure.
            UI.Run(Sub() main.menuShow.PerformClick())
            Config.AppCloseConfirm = False
        End Try
    End Sub

    <Fact>
    Public Sub ClosingCancelsOrExitsAndExitSavesTheSettings()
        Dim main As frmMain = UI.Main()
        Dim exits As Integer = 0
        ' Keeps the shared window alive where the program would end: counts the exit instead.
        Dim keepAlive As New FormClosingEventHandler(Sub(sender, e)
                                                         ' Counts only a close not already cancelled; one
                                                         ' cancelled by the dialog's Close button is not an
                                                         ' exit.
                                                         If Not e.Cancel Then exits += 1
                                                         ' Every close is cancelled, so the shared window
                                                         ' survives an exit.
                                                         e.Cancel = True
                                                     End Sub)
        AddHandler main.FormClosing, keepAlive
        Config.AppCloseConfirm = True
        Try
            ' The dialog's Close button cancels the close: the window stays and the settings are
            ' unchanged.
            CloseMain(Sub(f) Raise(f.btnClose, "OnClick"))
            Assert.Equal({True, True, True, False}, UI.Run(Function() {main.Visible, Config.AppCloseConfirm, Config.AppCloseToTray, exits > 0}))

            ' The config file is deleted, so the values read after exiting come from the save the
            ' exit makes.
            File.Delete(Config.fileConfig)
            CloseMain(Sub(f)
                          f.rbExit.Checked = True
                          Raise(f.btnOK, "OnClick")
                      End Sub)
            ' The exit was counted once and the dialog is gone.
            Assert.Equal({1, 0}, {exits, UI.OpenWindows(Of frmCloseAction).Count})
            ' The exit saved the settings: MinimizeToSystemtray False, CloseConfirm True.
            Assert.Equal({"False", "True"}, {IniValue("Main", "MinimizeToSystemtray"), IniValue("Main", "CloseConfirm")})

            ' Exit from the tray menu doesn't ask.
            Config.AppCloseToTray = True
            ' Exit from the tray menu counts a second exit without asking.
            UI.Run(Sub() main.menuExit.PerformClick())
            Assert.Equal({2, 0}, {exits, UI.OpenWindows(Of frmCloseAction).Count})
        Finally
            RemoveHandler main.FormClosing, keepAlive
            ' The private isExiting field is cleared, so later closes are not handled as an exit.
            GetType(frmMain).GetField("isExiting", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(main, False)
            Config.AppCloseConfirm = False
            Config.AppCloseToTray = True
            ' FoundMedia.Start is run on the UI thread after the exits above.
            UI.Run(AddressOf FoundMedia.Start)
        End Try
    End Sub
End Class
