''' <summary>
''' The Live TV tab: the channels of the TV list (Config.fileTVList) in the language chosen
''' (Config.TVLanguage), one ctl_tv_item each.
''' </summary>
Public Class PanelTV

    ''' <summary>
    ''' Every channel read from the list, in all languages; the panel shows only those whose
    ''' language matches the combo box.
    ''' </summary>
    Private channels As New List(Of YTD.LiveTVInfo)
    ''' <summary>
    ''' True while the combo box is refilled, so that the selection changes this causes neither
    ''' rebuild the panel nor overwrite Config.TVLanguage.
    ''' </summary>
    Private isInit As Boolean = False

    ''' <summary>
    ''' Reads the TV list; the sample list that ships with the program is put there when it is missing.
    ''' </summary>
    Public Sub Init()
        Try
            ' The copy is made only when no list exists, so a list already in place is kept as it
            ' is.
            If Not IO.File.Exists(Config.fileTVList) Then IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "tv-list.xml"), Config.fileTVList)
            channels.Clear()
            ' An attribute a channel element lacks gives Nothing for that field.
            For Each x As XElement In XElement.Load(Config.fileTVList).Elements("channel")
                channels.Add(New YTD.LiveTVInfo With {.title = x.@title, .language = x.@language, .link = x.@link, .swfUrl = x.@swfUrl, .advanced = x.@advanced, .pageUrl = x.@pageUrl, .playPath = x.@playPath})
            Next
            isInit = True
            cmbLanguage.Items.Clear()
            For Each language As String In channels.Select(Function(c) c.language).Distinct
                cmbLanguage.Items.Add(language)
            Next
            ' Cleared before the language is selected, so that the selection below does fill the
            ' panel.
            isInit = False
            ' A saved language that isn't among the items leaves no selection, so the next line
            ' falls back to the first language, which the handler then saves as Config.TVLanguage.
            cmbLanguage.SelectedItem = Config.TVLanguage
            If cmbLanguage.SelectedIndex < 0 AndAlso cmbLanguage.Items.Count > 0 Then cmbLanguage.SelectedIndex = 0
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    Public Sub ChangeLanguageText()
        lblLanguage.Text = Lang.menuLanguage & Func.MaoHao
        Lang.Layout.LineUp(lblLanguage, cmbLanguage)
    End Sub

    Private Sub cmbLanguage_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLanguage.SelectedIndexChanged
        If isInit Then Return
        Config.TVLanguage = cmbLanguage.Text
        PanelChannels.SuspendLayout()
        ' Runs from the end, because each disposed item leaves Controls and the later ones move
        ' down.
        For i As Integer = PanelChannels.Controls.Count - 1 To 0 Step -1
            PanelChannels.Controls(i).Dispose()
        Next
        ' The match is exact and case-sensitive, so a channel whose language differs only in case
        ' or spacing appears under its own entry.
        For Each tv As YTD.LiveTVInfo In channels.Where(Function(c) c.language = Config.TVLanguage)
            Dim item As New ctl_tv_item(tv)
            AddHandler item.AddToDownload, AddressOf Item_AddToDownload
            AddHandler item.SelectedChanged, AddressOf Item_SelectedChanged
            PanelChannels.Controls.Add(item)
        Next
        PanelChannels.ResumeLayout()
    End Sub

    Private Sub Item_AddToDownload(ByVal sender As ctl_tv_item)
        With sender.TVInfo
            sender.AddedToDownloadSuccessfully = frmMain.PanelDownload1.AddToDownload(DownloadType.RTMP, .link, .title, Nothing, .swfUrl, .pageUrl, .playPath, "")
        End With
    End Sub

    Private Sub Item_SelectedChanged(ByVal selected As Boolean, ByVal sender As ctl_tv_item)
        ' Keeps one item checked at a time: every other checked item is unchecked, whichever way
        ' the sender changed.
        For Each item As ctl_tv_item In PanelChannels.Controls
            If item IsNot sender AndAlso item.Checked Then item.Checked = False
        Next
    End Sub
End Class
