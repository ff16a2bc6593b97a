''' <summary>
''' Settings panel that loads the application's Config values into its controls and writes each user
''' change straight back to Config. Init fills every control from Config while isInit is True, then
''' calls ChangeLanguageText to apply localized captions and realign the rows. After that, each
''' CheckedChanged, TextChanged or ValueChanged handler copies one control's value into its matching
''' Config property. Only the two numeric handlers check isInit, so the other handlers fire during
''' Init and store the value they were just given. Picking a language reloads the Lang texts, and
''' toggling the adult-site option refreshes lists on frmMain's download and search panels.
''' </summary>
Public Class PanelSettings

#Region "Event 添加转换输出文件的事件"

    ''' <summary>
    ''' Raised only when a folder is picked with the convert browse button; typing into
    ''' txtConvertOutput updates Config.ConvertPath without raising it.
    ''' </summary>
    Public Event ConvertOutputHasChanged As EventHandler

#End Region

#Region "Change Language Text"
    ''' <summary>
    ''' Assigns every caption from the current Lang texts first, then realigns the rows, because the
    ''' caption widths change with the language and the LineUp calls work from the new text.
    ''' </summary>
    Public Sub ChangeLanguageText()

        lblGeneral.Text = Lang.optGeneralTitle
        cbGeneralConfirmBeforeExiting.Text = Lang.optGeneralConfirmClose
        cbGeneralShowShareButtons.Text = Lang.optGeneralShowShareButton
        lblLanguage.Text = Lang.menuLanguage & Func.MaoHao

        lblDownload.Text = Lang.btnDownload
        lblOutputDownload.Text = Lang.commOutput & Func.MaoHao
        cbDownloadAutomaticallyStart.Text = Lang.optDownloadAutoStart
        cbDownloadConfirmBeforeRemoving.Text = Lang.optDownloadConfirmRemove
        cbDownloadConfirmBeforeStopping.Text = Lang.optDownloadConfirmStop
        cbDownloadHideAdultWebsite.Text = Lang.optDownloadDoNotShowAdultWebsite
        lblMaximumDownloads.Text = Lang.optDownloadMaxSimultaneous & Func.MaoHao
        lblRecommendCounts.Text = String.Format("( {0}) ", Lang.optDownloadRecommendCounts)
        btnOpenDownloadOutput.Text = Lang.btnOpen

        lblConvert.Text = Lang.btnConvert
        lblOutputConvert.Text = Lang.commOutput & Func.MaoHao
        cbConvertConfirmBeforeRemoving.Text = Lang.optConvertConfirmRemove
        cbConvertConfirmBeforeStopping.Text = Lang.optConvertConfirmStop
        cbConvertPromptAfterConverting.Text = Lang.optConvertPopupPrompt
        btnOpenConvertOutput.Text = Lang.btnOpen

        lblRecord.Text = Lang.optVideoRecordTitle
        cbRecordAutomaticallyStart.Text = Lang.optVideoRecordAutoStart
        cbRecordShowFoundMediaNotice.Text = Lang.optVideoRecordShowNotice
        cbRecordExcludeFileType.Text = Lang.optVideoRecordExcludeFileType & Func.MaoHao
        lblCommaSeparated.Text = String.Format("( {0} )", Lang.optVideoRecordCommaSeparated)
        lblRecordSizeKB.Text = Lang.optVideoRecordAboveSize & Func.MaoHao

        ' Each LineUp call takes a row's controls in left-to-right order, starting with its label.
        Lang.Layout.LineUp(lblLanguage, Me.picFlag, Me.cbbLanguage)
        Lang.Layout.LineUp(lblOutputDownload, txtDownloadOutput)
        Lang.Layout.LineUp(lblOutputConvert, txtConvertOutput)
        Lang.Layout.LineUp(cbRecordExcludeFileType, txtExcludeFileType, lblCommaSeparated)

        ' Stretches the path box across the gap between the label's right edge and the browse
        ' button, less 6 pixels; for example, a button at Left 400 and a label at Left 10 with
        ' Width 60 give 400 - 70 - 6 = 324. This runs after the LineUp above so it uses the
        ' label's final position.
        txtDownloadOutput.Width = btnBrowserDownloadOutput.Left - (lblOutputDownload.Left + lblOutputDownload.Width) - 6
        txtConvertOutput.Width = btnBrowserConvertOutput.Left - (lblOutputConvert.Left + lblOutputConvert.Width) - 6

        Lang.Layout.LineUp(lblRecordSizeKB, nudRecordAboveSize)
        Lang.Layout.LineUp(lblMaximumDownloads, nudDownloadMaximumSimultaneous, lblRecommendCounts)

    End Sub
#End Region

#Region "Initialize"

    Public Sub Init()
        Try
            ' While this flag is True the numeric ValueChanged handlers skip their Config writes.
            isInit = True
            Me.cbGeneralConfirmBeforeExiting.Checked = Config.AppCloseConfirm
            Me.cbGeneralShowShareButtons.Checked = Config.AppShowShareButtons

            With Me.cbbLanguage
                .Items.Clear()
                Dim index As Integer = 0
                ' index follows each entry's position so the entry whose FileSafeName matches
                ' Config.Language can be selected. If nothing matches, SelectedIndex stays at -1
                ' after Clear. Selecting raises cbbLanguage_SelectedIndexChanged, which only
                ' updates the flag image because the name already equals Config.Language.
                For Each li As Lang.LanguageInfo In Lang.Languages
                    .Items.Add(li.DisplayName)
                    If li.FileSafeName = Config.Language Then
                        .SelectedIndex = index
                    End If
                    index += 1
                Next
            End With

            txtDownloadOutput.Text = Config.DownloadPath
            cbDownloadAutomaticallyStart.Checked = Config.DownloadAutoStart
            cbDownloadConfirmBeforeRemoving.Checked = Config.DownloadDeleteConfirm
            cbDownloadConfirmBeforeStopping.Checked = Config.DownloadStopConfirm
            cbDownloadHideAdultWebsite.Checked = Config.DownloadDisableAdultWebsites
            ' NumericUpDown rejects a value outside its Minimum and Maximum with an exception; the
            ' Catch then logs it, the remaining assignments are skipped, and isInit stays True.
            nudDownloadMaximumSimultaneous.Value = Config.DownloadMaxCount

            txtConvertOutput.Text = Config.ConvertPath
            cbConvertConfirmBeforeRemoving.Checked = Config.ConvertDeleteConfirm
            cbConvertConfirmBeforeStopping.Checked = Config.ConvertStopConfirm
            cbConvertPromptAfterConverting.Checked = Config.ConvertFinishedPrompt

            cbRecordAutomaticallyStart.Checked = Config.RecordAutoStart
            nudRecordAboveSize.Value = Config.RecordSizeKB
            cbRecordShowFoundMediaNotice.Checked = Config.RecordShowMediaFoundNotice
            txtExcludeFileType.Text = Config.RecordExcludeFileType
            ' The check box and the text box's Enabled state are both set from Config here,
            ' because CheckedChanged fires only on an actual change and would not sync the text
            ' box if the value were already equal.
            cbRecordExcludeFileType.Checked = Config.RecordExcludeEnable
            txtExcludeFileType.Enabled = Config.RecordExcludeEnable

            ' Captions and layout are applied after the values are loaded, and isInit is cleared
            ' only once everything above has succeeded.
            ChangeLanguageText()
            isInit = False

        Catch ex As Exception
            Tools.log(ex.ToString(), True)
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Starts True so that value changes raised before Init finishes do not overwrite the stored
    ''' counts and sizes.
    ''' </summary>
    Dim isInit As Boolean = True

#Region " Button Handler: 选择下载时的输出路径的按钮"

    Private Sub btnBrowserDownloadOutput_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowserDownloadOutput.MyClick

        ' An empty result means no folder was chosen, and the current path is kept.
        Dim outputPath As String = Tools.ShowFolderBrowserDialog()
        If outputPath <> "" Then
            ' Setting the text raises txtDownloadOutput_TextChanged, which stores the path in
            ' Config.
            txtDownloadOutput.Text = outputPath
        End If

    End Sub

#End Region

#Region " Button Handler: 选择转换时的输出路径的按钮"

    Private Sub btnBrowserConvertOutput_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowserConvertOutput.MyClick

        Dim outputPath As String = Tools.ShowFolderBrowserDialog()
        If outputPath <> "" Then
            txtConvertOutput.Text = outputPath
            ' Raised after the text is set, so Config.ConvertPath already holds the new folder
            ' when listeners run.
            RaiseEvent ConvertOutputHasChanged(Me, e)
        End If

    End Sub

#End Region

#Region " Button Handler: 打开下载转换录制的按钮"

    Private Sub btnOpenDownloadOutput_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpenDownloadOutput.MyClick
        ' Surrounding spaces are trimmed before opening; the stored Config path keeps the text as
        ' typed.
        Tools.OpenFolder(txtDownloadOutput.Text.Trim())
    End Sub

    Private Sub btnOpenConvertOutput_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpenConvertOutput.MyClick
        Tools.OpenFolder(txtConvertOutput.Text.Trim())
    End Sub

#End Region

#Region " Config Handler: 跟改配置文件的回调函数"

    Private Sub cbGeneralConfirmBeforeExiting_CheckedChanged(ByVal send As Object, ByVal e As System.EventArgs) Handles cbGeneralConfirmBeforeExiting.CheckedChanged
        Config.AppCloseConfirm = Me.cbGeneralConfirmBeforeExiting.Checked
    End Sub

    Private Sub cbGeneralShowShareButtons_CheckedChanged(ByVal send As Object, ByVal e As System.EventArgs) Handles cbGeneralShowShareButtons.CheckedChanged
        Config.AppShowShareButtons = cbGeneralShowShareButtons.Checked
    End Sub

    Private Sub txtDownloadOutput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDownloadOutput.TextChanged
        Config.DownloadPath = txtDownloadOutput.Text
    End Sub

    Private Sub cbDownloadAutomaticallyStart_CheckedChanged(ByVal send As Object, ByVal e As System.EventArgs) Handles cbDownloadAutomaticallyStart.CheckedChanged
        Config.DownloadAutoStart = cbDownloadAutomaticallyStart.Checked
    End Sub

    Private Sub cbDownloadConfirmBeforeRemoving_CheckedChanged(ByVal send As Object, ByVal e As System.EventArgs) Handles cbDownloadConfirmBeforeRemoving.CheckedChanged
        Config.DownloadDeleteConfirm = cbDownloadConfirmBeforeRemoving.Checked
    End Sub

    Private Sub cbDownloadConfirmBeforeStopping_CheckedChanged(ByVal send As Object, ByVal e As System.EventArgs) Handles cbDownloadConfirmBeforeStopping.CheckedChanged
        Config.DownloadStopConfirm = cbDownloadConfirmBeforeStopping.Checked
    End Sub

    Private Sub cbDownloadHideAdultWebsite_CheckedChanged(ByVal send As Object, ByVal e As System.EventArgs) Handles cbDownloadHideAdultWebsite.CheckedChanged
        Dim checked As Boolean = cbDownloadHideAdultWebsite.Checked

        ' Returns early when the value already matches Config. This covers the assignment Init
        ' makes from Config, so the panels below are refreshed only on a real user toggle.
        If checked = Config.DownloadDisableAdultWebsites Then
            Return
        End If

        Config.DownloadDisableAdultWebsites = checked

        ' Both panels rebuild their lists so they reflect the new setting.
        frmMain.PanelDownload1.InitSupportedWebsite()
        frmMain.PanelSearch1.InitRecommendVideoChannelComboBox()
    End Sub

    Private Sub nudDownloadMaximumSimultaneous_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudDownloadMaximumSimultaneous.ValueChanged
        ' Ignored while isInit is True, so the value Init loads is not written back.
        If (isInit) Then Return
        ' The control's Decimal value is converted to the Config property's type on assignment.
        Config.DownloadMaxCount = nudDownloadMaximumSimultaneous.Value
    End Sub

    Private Sub txtConvertOutput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtConvertOutput.TextChanged
        Config.ConvertPath = txtConvertOutput.Text
    End Sub

    Private Sub cbConvertConfirmBeforeRemoving_CheckedChanged(ByVal send As Object, ByVal e As System.EventArgs) Handles cbConvertConfirmBeforeRemoving.CheckedChanged
        Config.ConvertDeleteConfirm = cbConvertConfirmBeforeRemoving.Checked
    End Sub

    Private Sub cbConvertConfirmBeforeStopping_CheckedChanged(ByVal send As Object, ByVal e As System.EventArgs) Handles cbConvertConfirmBeforeStopping.CheckedChanged
        Config.ConvertStopConfirm = cbConvertConfirmBeforeStopping.Checked
    End Sub

    Private Sub cbConvertPromptAfterConverting_CheckedChanged(ByVal send As Object, ByVal e As System.EventArgs) Handles cbConvertPromptAfterConverting.CheckedChanged
        Config.ConvertFinishedPrompt = cbConvertPromptAfterConverting.Checked
    End Sub

    Private Sub cbRecordAutomaticallyStart_CheckedChanged(ByVal send As Object, ByVal e As System.EventArgs) Handles cbRecordAutomaticallyStart.CheckedChanged
        Config.RecordAutoStart = cbRecordAutomaticallyStart.Checked
    End Sub

    Private Sub cbRecordShowFoundMediaNotice_CheckedChanged(ByVal send As Object, ByVal e As System.EventArgs) Handles cbRecordShowFoundMediaNotice.CheckedChanged
        Config.RecordShowMediaFoundNotice = cbRecordShowFoundMediaNotice.Checked
    End Sub

    Private Sub cbRecordExcludeFileType_CheckedChanged(ByVal send As Object, ByVal e As System.EventArgs) Handles cbRecordExcludeFileType.CheckedChanged
        txtExcludeFileType.Enabled = cbRecordExcludeFileType.Checked
        Config.RecordExcludeEnable = cbRecordExcludeFileType.Checked
    End Sub

    Private Sub txtExcludeFileType_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtExcludeFileType.TextChanged
        ' Stored trimmed, while the text box keeps whatever spaces were typed.
        Config.RecordExcludeFileType = txtExcludeFileType.Text.Trim()
    End Sub

    Private Sub nudRecordAboveSize_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudRecordAboveSize.ValueChanged
        If (isInit) Then Return
        Config.RecordSizeKB = nudRecordAboveSize.Value
    End Sub

    Private Sub cbbLanguage_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbLanguage.SelectedIndexChanged
        Try
            ' The language is found by its displayed name, and the first entry with that name
            ' wins. The flag image is updated even when the language does not change.
            Dim displayName As String = cbbLanguage.Text
            Dim selected As Lang.LanguageInfo = Nothing
            For Each li As Lang.LanguageInfo In Lang.Languages
                If li.DisplayName = displayName Then
                    picFlag.Image = li.Image
                    selected = li
                    Exit For
                End If
            Next
            If selected IsNot Nothing Then
                ' Lang.ChangeLanguage runs only for a different language, so selecting the current
                ' one, as Init does, does not reload the texts.
                If selected.FileSafeName <> Config.Language Then
                    Config.Language = selected.FileSafeName
                    Lang.ChangeLanguage(Config.Language)
                End If
            End If
        Catch ex As Exception
            ' Failures are logged, and the selection stays as it was.
            Tools.log(ex.ToString(), True)
        End Try
    End Sub

#End Region


End Class
