' Displays one search result as a clickable row with a thumbnail, title, publish date and
' duration, and turns mouse and checkbox input into a selected or hover look plus events for the
' parent list. Selection lives in _Selected: the Selected and Checked properties, the checkbox
' handler and the mouse-down handler all write it and then call _CheckedStatusChanged to repaint
' the row and checkbox. A thumbnail given by URL is fetched on a worker thread by LoadPic and
' handed back to the UI thread through BeginInvoke and Do_Something, which also caches it to disk.
' The download and play buttons sit inside the row and are brought into view on hover or
' selection. Download either adds the URL to the main form's download panel or reports a
' duplicate.
Imports System.Text

Public Class ctl_search_item

#Region "EVENTS"
    '***************************************************************************
    ' Declare selected changed event
    '***************************************************************************
    Public Event SelectedChanged(ByVal sender As ctl_search_item, ByVal selected As Boolean)
    ''' <summary>
    ''' MyMouseEnter is raised each time MouseEntered is set True; MyMouseLeave is raised only when
    ''' it is set False while the row is not selected.
    ''' </summary>
    Public Event MyMouseEnter(ByVal sender As ctl_search_item)
    Public Event MyMouseDown(ByVal sender As ctl_search_item)
    Public Event MyMouseLeave(ByVal sender As ctl_search_item)
#End Region

#Region "VARIABLES"

    ''' <summary>
    ''' Each state paints two layers, the control's own BackColor and Panel_BG's BackColor; hover
    ''' and selection give the control blue and Panel_BG a pale tint, while the idle look uses one
    ''' grey for both.
    ''' </summary>
    Dim Color_MouseHover_BG As Color = Color.FromArgb(236, 241, 248)
    Dim Color_MouseHover_Line As Color = Color.Blue
    Dim Color_MouseLeave As Color = Color.FromArgb(234, 234, 234)
    Dim Color_Selected As Color = Color.Blue
    Dim Color_Selected_BG As Color = Color.FromArgb(216, 221, 248)


    Public Property URL As String = ""
    ''' <summary>
    ''' Title starts as App.Name until a constructor overwrites it with the caller's title.
    ''' </summary>
    Public Property Title As String = App.Name
    Public Property Pubdate As String = ""
    Public Property Image As Image = Nothing
    Public Property ImageUrl As String = ""
    Public Property ImageFile As String = ""
    Private _status As SearchStatus = SearchStatus.Normal
    ''' <summary>
    ''' VideoEntry must be assigned before the control's Load event, because SetToolTips reads it
    ''' only there; the play button also needs it.
    ''' </summary>
    Public Property VideoEntry As ApowersoftVideo.SearchInfo.VideoEntry = Nothing
    Private Delegate Sub delegateDoSomething(ByVal ActionType As String, ByVal Args As Object)
    ''' <summary>
    ''' Created once so LoadPic can pass the same delegate to BeginInvoke and have Do_Something run
    ''' on the UI thread.
    ''' </summary>
    Private DoSomething As New delegateDoSomething(AddressOf Do_Something)
#End Region

#Region "PROPERTIES"

    ''' <summary>
    ''' Runs on the UI thread via BeginInvoke from LoadPic. For "load_image" it shows the freshly
    ''' downloaded Image and writes it into the search image cache, naming the file by the Base64
    ''' encoding of ImageUrl so each URL maps to one file; other action names do nothing.
    ''' </summary>
    Private Sub Do_Something(ByVal ActionType As String, ByVal Args As Object)
        Select Case ActionType
            Case "load_image"
                Me.Pic.Image = Me.Image
                ' Saved through a managed stream: libgdiplus takes a file name as it is, backslashes
                ' and all.
                Using fs As IO.Stream = IO.File.Create(Config.dirCacheSearchVideoImage & "\" & Tools.Base64.Encoder(Me.ImageUrl))
                    ' RawFormat keeps the downloaded encoding, so a JPEG stays JPEG on disk.
                    Me.Image.Save(fs, Me.Image.RawFormat)
                End Using
        End Select
    End Sub

    Public Property ShowCheckbox As Boolean = False

    Private _Selected As Boolean = False

    '***************************************************************************
    ' Changes the status of the control to selected or not
    '***************************************************************************
    Private Sub _CheckedStatusChanged()
        ' The checkbox is visible only while the row is selected, and then always checked, so the
        ' user can use it only to clear a selection.
        ck.Visible = _Selected
        ' Visible is set before Checked. Changing ck.Checked fires ck_CheckedChanged, which finds
        ' the box already matching and returns.
        ck.Checked = _Selected

        ' The branches differ in events: selecting raises nothing here because the Selected setter
        ' does it, while deselecting raises SelectedChanged(Me, False) at the end of the Else
        ' branch.
        If _Selected Then
            ' Must re-order stuff in this code block. Else the background color will
            ' not be changed to select color
            Me.BackColor = Color_Selected
            Me.Panel_BG.BackColor = Color_Selected_BG
            ShowPlayAndDownloadButton()
        Else
            ' A row deselected while the pointer is still over it keeps the selected colours and
            ' buttons rather than the hover colours; they stay until MouseEntered is set False.
            If Me.MouseEntered Then
                Me.BackColor = Color_Selected
                Me.Panel_BG.BackColor = Color_Selected_BG
                ShowPlayAndDownloadButton()
            Else
                ' Must re-order stuff in this code block. Else the background color will
                ' not be changed to select color
                Me.BackColor = Color_MouseLeave
                Me.Panel_BG.BackColor = Color_MouseLeave
                HidePlayAndDownloadButton()
            End If

            ' Raise the changed event
            RaiseEvent SelectedChanged(Me, _Selected)
        End If
    End Sub

    '***************************************************************************
    ' Gets or sets whether the control is selected
    ' Any change will raise the SelectedChanged event
    '***************************************************************************
    Public Property Selected() As Boolean
        Get
            Return (_Selected)
        End Get
        Set(ByVal value As Boolean)
            ' Setting True raises SelectedChanged every time, even if the row is already selected,
            ' so a repeated left click announces the row again; setting False gets its single
            ' event from _CheckedStatusChanged.
            _Selected = value
            _CheckedStatusChanged()
            ' Raise the changed event; _CheckedStatusChanged has raised a deselection.
            If _Selected Then RaiseEvent SelectedChanged(Me, _Selected)
        End Set
    End Property

    '***************************************************************************
    ' Gets or sets whether the control is checked
    ' This will not raise an event
    '***************************************************************************
    Public Property Checked() As Boolean
        Get
            Return _Selected
        End Get
        Set(ByVal Value As Boolean)
            ' Set the checked property and update the state of the control
            _Selected = Value
            ' Setting Checked True repaints without any event, which lets Ctrl+click add the row
            ' quietly; setting it False still goes through _CheckedStatusChanged and so raises
            ' SelectedChanged(Me, False).
            _CheckedStatusChanged()
        End Set
    End Property


    ''' <summary>
    ''' Within this class _MouseEntered is only ever set True, by ItemSearch_MouseEnter; the leave
    ''' handler does not clear it, so clearing is left to whoever uses the public property.
    ''' </summary>
    Private _MouseEntered As Boolean = False

    Public Property MouseEntered() As Boolean
        Get
            MouseEntered = _MouseEntered
        End Get
        Set(ByVal Value As Boolean)
            ' Set the MouseEntered property and update the state of the control
            _MouseEntered = Value

            ' A selected row keeps its colours while hovered; only an unselected row switches to
            ' the hover colours and reveals the buttons.
            If _MouseEntered Then
                'Highlight the image of search item
                If Not Selected Then
                    Me.BackColor = Color_MouseHover_Line
                    Me.Panel_BG.BackColor = Color_MouseHover_BG

                    ShowPlayAndDownloadButton()
                End If

                RaiseEvent MyMouseEnter(Me)
            Else
                ' Leaving restores the idle grey and hides the buttons only for an unselected row;
                ' a selected row raises no MyMouseLeave.
                If Not Selected Then
                    Me.BackColor = Color_MouseLeave
                    Me.Panel_BG.BackColor = Color_MouseLeave

                    HidePlayAndDownloadButton()

                    RaiseEvent MyMouseLeave(Me)
                End If
            End If
        End Set
    End Property


    Public Property Duration() As String
        Get
            Return Me.lblDuration.Text
        End Get
        Set(ByVal Value As String)
            ' The label is shown once the trimmed text is non-blank; a later blank value empties
            ' it but leaves it visible. Passing Nothing throws at Trim.
            With Me.lblDuration
                .Text = Value.Trim
                If .Text <> "" Then .Visible = True
            End With

        End Set
    End Property
#End Region

#Region "CONSTRUCTION"
    ''' <summary>
    ''' Use when the thumbnail is already in memory; it is shown at once. _title and _pubdate must
    ''' not be Nothing, since both are trimmed for the labels, while Title keeps the untrimmed text.
    ''' </summary>
    Public Sub New(ByVal _url As String, _
                   ByVal _title As String, _
                   ByVal _image As Image, _
                   Optional ByVal _pubdate As String = "")
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        URL = _url
        Title = _title
        Image = _image
        Pubdate = _pubdate

        lblTitle.Text = _title.Trim
        lblPubDate.Text = _pubdate.Trim
        Pic.Image = _image
    End Sub

    ''' <summary>
    ''' Use when only a thumbnail URL is known; the picture stays empty until LoadImageFromURL is
    ''' called.
    ''' </summary>
    Public Sub New(ByVal _url As String, _
                   ByVal _title As String, _
                   ByVal _image_url As String, _
                   Optional ByVal _pubdate As String = "")
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        URL = _url
        Title = _title
        ImageUrl = _image_url
        Pubdate = _pubdate

        lblTitle.Text = _title.Trim
        lblPubDate.Text = _pubdate.Trim
    End Sub
#End Region

#Region "FUNCTIONS & EVENTS"

    ''' <summary>
    ''' Resets the row to its idle look on load: status icon hidden, grey colours, buttons out of
    ''' view, and tooltips built from VideoEntry. Each label's font is passed through App.getFont
    ''' with two sizes.
    ''' </summary>
    Private Sub ItemSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.PicStatus.Visible = False
        Me.BackColor = Color_MouseLeave
        Me.Panel_BG.BackColor = Color_MouseLeave
        SetToolTips()
        Me.HidePlayAndDownloadButton()

        Me.lblTitle.Font = App.getFont(Me.lblTitle.Font, 8, 7)
        Me.lblDuration.Font = App.getFont(Me.lblDuration.Font, 7, 6)
        Me.lblPubDate.Font = App.getFont(Me.lblPubDate.Font, 7, 6)
    End Sub

    Sub SetToolTips()
        Dim tipText As String = ""
        Dim tipSB As New StringBuilder

        ' The tooltip is built only for YouTube entries that have Statistics; otherwise lblTitle
        ' gets none.
        If Not VideoEntry Is Nothing Then
            With VideoEntry
                If Not .Statistics Is Nothing And .Website = ApowersoftVideo.SearchInfo.SearchFrom.YOUTUBE Then
                    tipSB.Append(.Title & vbCrLf & vbCrLf)
                    ' Wrap width is the title length with a floor of 100: a 40-character title
                    ' gives 100, a 130-character one gives 130. It is passed with Description to
                    ' Tools.LongTextAutoNewLine.
                    Dim len As Integer = .Title.Length
                    If len < 100 Then len = 100

                    If .Description <> "" Then
                        tipSB.Append("------------------------------------------------------------------------------" & vbCrLf)
                        tipSB.Append(Tools.LongTextAutoNewLine(.Description, len) & vbCrLf)
                        tipSB.Append("------------------------------------------------------------------------------" & vbCrLf & vbCrLf)

                    End If


                    tipSB.Append("Duration: " & .Duration & vbCrLf)
                    tipSB.Append("Pubdate: " & .Pubdate.ToString & vbCrLf)
                    If .Category <> "" Then tipSB.Append("Category: " & .Category & vbCrLf)

                    ' Each statistics line appears only when its first count is a non-empty
                    ' string; the paired value is printed as is.
                    If .Statistics.viewCount <> "" Then tipSB.Append("Total views: " & .Statistics.viewCount & ", Favorites: " & .Statistics.favoriteCount & vbCrLf)
                    If .Statistics.numLikes <> "" Then tipSB.Append("Likes: " & .Statistics.numLikes & ", Dislikes: " & .Statistics.numDislikes & vbCrLf)
                    If .Statistics.rating_numRaters <> "" Then tipSB.Append("Ratings: " & .Statistics.rating_numRaters & ", Average: " & .Statistics.rating_average & vbCrLf)

                    ' Trim drops the trailing line break, so the tooltip does not end with a blank
                    ' line.
                    tipText = tipSB.ToString.Trim

                    If tipText <> "" Then
                        ' A new tooltip object is made on each call and attached to lblTitle only.
                        Dim tt As New CustomToolTip.CustomizedToolTip
                        With tt
                            .BackColor = Color.FromArgb(234, 234, 234)
                            .BorderColor = Color.Gray
                            .ForeColor = Color.Black
                            .InitialDelay = 100
                            .ShowAlways = True
                            .AutoSize = True

                            .SetToolTip(Me.lblTitle, tipText)
                        End With
                    End If

                End If
            End With
        End If

    End Sub


    Sub LoadImageFromURL()
        Try
            ' The prefix check is case-insensitive and "https" also starts with "http", so both
            ' schemes start a download; an empty or local path leaves the picture unchanged. Each
            ' call starts its own thread.
            If Me.ImageUrl <> "" And Me.ImageUrl.ToLower.StartsWith("http") Then
                Dim NewImage_Thread = New System.Threading.Thread(AddressOf LoadPic)
                NewImage_Thread.Start()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs on the worker thread. Image is assigned here, off the UI thread, and then the display
    ''' and cache write are marshalled through BeginInvoke, which needs the control's handle. Any
    ''' exception here, including a failed download, is logged rather than raised.
    ''' </summary>
    Private Sub LoadPic()
        Try
            Me.Image = Tools.GetImageFromUrl(Me.ImageUrl)
            If Not Me.Image Is Nothing Then
                BeginInvoke(DoSomething, "load_image", Nothing)
            End If
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    Public Property Status() As SearchStatus
        Get
            Return (_status)
        End Get
        Set(ByVal value As SearchStatus)
            _status = value

            ' Normal hides the download marker and Download shows it; any other value only stores
            ' the field.
            Select Case _status
                Case SearchStatus.Normal
                    Me.PicStatus.Visible = False
                Case SearchStatus.Download
                    Me.PicStatus.Visible = True
            End Select
        End Set
    End Property

    ''' <summary>
    ''' The buttons are shown by moving them to Top 21 and hidden by moving them to Top -100,
    ''' outside the row; Visible is never toggled, so both calls only set positions and can be
    ''' repeated.
    ''' </summary>
    Sub ShowPlayAndDownloadButton()
        Me.btnSearchDownload.Top = 21
        Me.btnSearchPlay.Top = 21
    End Sub

    Sub HidePlayAndDownloadButton()
        Me.btnSearchDownload.Top = -100
        Me.btnSearchPlay.Top = -100
    End Sub

    ''' <summary>
    ''' Handles presses on the control and every child, so a press anywhere, including the two
    ''' buttons, selects the row. A left click with only Ctrl held sets Checked True, which raises
    ''' nothing; any other left click, Ctrl+Shift included, sets Selected True. A right click
    ''' selects only an unselected row, and other buttons are ignored.
    ''' </summary>
    Private Sub ItemSearch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic.MouseDown, lblPubDate.MouseDown, lblTitle.MouseDown, lblDuration.MouseDown, PicStatus.MouseDown, Me.MouseDown, Panel_BG.MouseDown, Panel_Image_BG_Black.MouseDown, Panel_Image_BG_Gray.MouseDown, btnSearchDownload.MouseDown, btnSearchPlay.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If Control.ModifierKeys = Keys.Control Then
                Checked = True
            Else
                Selected = True
            End If
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            If Not Selected Then Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Fires for each child the pointer enters, so moving across the row sets MouseEntered True
    ''' again and raises MyMouseEnter each time. The two buttons also swap to their hover images.
    ''' </summary>
    Private Sub ItemSearch_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pic.MouseEnter, lblPubDate.MouseEnter, lblTitle.MouseEnter, lblDuration.MouseEnter, PicStatus.MouseEnter, Me.MouseEnter, Panel_BG.MouseEnter, Panel_Image_BG_Black.MouseEnter, Panel_Image_BG_Gray.MouseEnter, btnSearchDownload.MouseEnter, btnSearchPlay.MouseEnter
        Me.MouseEntered = True

        ' To make to look more fancy :))
        If sender Is Me.btnSearchDownload Then Me.btnSearchDownload.Image = My.Resources.search_download_enter
        If sender Is Me.btnSearchPlay Then Me.btnSearchPlay.Image = My.Resources.search_play_enter
    End Sub

    ''' <summary>
    ''' Only restores the button images; MouseEntered is not cleared here.
    ''' </summary>
    Private Sub ItemSearch_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pic.MouseLeave, lblPubDate.MouseLeave, lblTitle.MouseLeave, lblDuration.MouseLeave, PicStatus.MouseLeave, Me.MouseLeave, Panel_BG.MouseLeave, Panel_Image_BG_Black.MouseLeave, Panel_Image_BG_Gray.MouseLeave, btnSearchDownload.MouseLeave, btnSearchPlay.MouseLeave

        ' To make to look more fancy :))
        If sender Is Me.btnSearchDownload Then Me.btnSearchDownload.Image = My.Resources.search_download_normal
        If sender Is Me.btnSearchPlay Then Me.btnSearchPlay.Image = My.Resources.search_play_normal
    End Sub

    ''' <summary>
    ''' Clicking the thumbnail queues the download exactly as the download button does. The URL is
    ''' added only if the download panel reports it as new, and success marks the row with the
    ''' download status icon.
    ''' </summary>
    Private Sub Pic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pic.Click
        Try

            With frmMain.PanelDownload1


                If .IsNewLink(Me.URL) = True Then
                    If .AddToDownload(DownloadType.URL, Me.URL, Me.Title, Me.Image, "", "", "", Me.ImageUrl) Then
                        Me.Status = SearchStatus.Download

                        If Config.DownloadShowTipsSearch Then
                            ' The tip form is placed so its right and bottom edges sit near the
                            ' status icon: with the icon at screen (500, 300) and a 200 by 80
                            ' form, Left is 500 - 200 + 38 = 338 and Top is 300 - 80 + 10 = 230.
                            Dim location As Point = Me.PointToScreen(Me.PicStatus.Location)
                            With New frmAdd2DownloadSuccess
                                .Left = location.X - .Width + 38
                                .Top = location.Y - .Height + 10
                                .Orientation = Orientation.Bottom
                                .Owner = frmMain
                                .ShowDialog()
                                ' Ticking the box in the tip turns off further search tips,
                                ' because the setting becomes the negation of isChecked.
                                Config.DownloadShowTipsSearch = Not .isChecked
                                .Dispose()
                            End With
                        End If
                    End If
                Else
                    ' The language string's [#Title#] placeholder is replaced with this row's
                    ' title.
                    Tools.MsgBox.Show(Lang.commDuplicateDownload.Replace("[#Title#]", Title), MsgboxType.Critical)
                End If

            End With
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Reached when the user clicks the visible box, which can only uncheck it; the row is
    ''' deselected and _CheckedStatusChanged raises SelectedChanged(Me, False).
    ''' </summary>
    Private Sub ck_CheckedChanged(ByVal send As System.Windows.Forms.CheckBox, ByVal e As System.EventArgs) Handles ck.CheckedChanged
        ' The box and _Selected already agree when this runs from _CheckedStatusChanged, which then
        ' needs no second pass.
        If _Selected = ck.Checked Then Return
        _Selected = ck.Checked
        _CheckedStatusChanged()
    End Sub

    ''' <summary>
    ''' Follows the same flow as Pic_Click: duplicate check, add, status icon and optional placement
    ''' tip.
    ''' </summary>
    Private Sub btnSearchDownload_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchDownload.Click
        Try

            With frmMain.PanelDownload1


                If .IsNewLink(Me.URL) = True Then
                    If .AddToDownload(DownloadType.URL, Me.URL, Me.Title, Me.Image, "", "", "", Me.ImageUrl) Then
                        Me.Status = SearchStatus.Download

                        If Config.DownloadShowTipsSearch Then
                            Dim location As Point = Me.PointToScreen(Me.PicStatus.Location)
                            With New frmAdd2DownloadSuccess
                                .Left = location.X - .Width + 38
                                .Top = location.Y - .Height + 10
                                .Orientation = Orientation.Bottom
                                .Owner = frmMain
                                .ShowDialog()
                                Config.DownloadShowTipsSearch = Not .isChecked
                                .Dispose()
                            End With
                        End If
                    End If
                Else
                    Tools.MsgBox.Show(Lang.commDuplicateDownload.Replace("[#Title#]", Title), MsgboxType.Critical)
                End If

            End With
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a non-modal preview of VideoEntry centred on the main form; when VideoEntry is Nothing
    ''' no preview is shown. With frmMain at Left 100 and Width 800 and a 400-wide preview, Left
    ''' becomes 100 + (800 - 400) / 2 = 300.
    ''' </summary>
    Private Sub btnSearchPlay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchPlay.Click
        With New frmVideoPreview
            If Not Me.VideoEntry Is Nothing Then
                .TopMost = True
                .CurrentVideoEntry = Me.VideoEntry
                .Left = frmMain.Left + (frmMain.Width - .Width) / 2
                .Top = frmMain.Top + (frmMain.Height - .Height) / 2
                .Show()
                ' TopMost is set for Show and cleared right after, which brings the preview to the
                ' front once and then lets it fall behind other windows as usual.
                .TopMost = False
            End If
        End With
    End Sub

#End Region


End Class
