' Loads a news feed on a background thread and turns each item into a LinkLabel that opens its
' link. Init hides the panel and starts the thread. For each "/Zenvitor/item" node the thread
' reads the "title" and "link" attributes, builds a LinkLabel, and passes it to Do_Something
' through Invoke so the control is added on the UI thread. After the loop, an "enable" call
' decides whether the panel and its close button are shown.
Imports System.Threading
Imports System.Xml

Public Class ctl_get_latest_news
    Private Delegate Sub delegateDoSomething(ByVal ActionType As String, ByVal Args As Object)
    Private DoSomething As delegateDoSomething = AddressOf Do_Something

    Public Sub Init()
        btnClose.Visible = False
        Me.Visible = False
        Dim t As New Thread(AddressOf GetNews)
        t.Start()
    End Sub

    Private Sub GetNews()
        Try
            Dim swNews As New XmlDocument
            ' With no resolver, DTDs and external entity references in the feed are not fetched
            ' during Load.
            swNews.XmlResolver = Nothing
            swNews.Load(App.WebLatestNews)
            For Each node As XmlNode In swNews.SelectNodes("/Zenvitor/item")
                ' The "[#NewLine#]" marker becomes CR LF so a title can span lines; if an item
                ' lacks this attribute, the exception ends the whole loop, and links already added
                ' stay in the panel.
                Dim title As String = node.Attributes("title").Value.Trim.Replace("[#NewLine#]", ChrW(&HD) & ChrW(&HA))
                Dim link As String = node.Attributes("link").Value.Trim
                'add control
                Dim llLink As New LinkLabel
                llLink.AutoSize = True
                llLink.Padding = New Padding(0, 3, 0, 3)
                llLink.LinkColor = Color.Silver
                llLink.ActiveLinkColor = Color.FromArgb(242, 128, 64)
                llLink.Dock = DockStyle.Top
                llLink.Tag = link
                llLink.Visible = True
                llLink.Text = title
                llLink.AutoEllipsis = True
                AddHandler llLink.LinkClicked, AddressOf Me.llLink_LinkClicked
                ' Invoke blocks until the UI thread has added the label, so labels are added in
                ' feed order.
                Me.Invoke(DoSomething, New Object() {"add", llLink})
            Next
            Me.Invoke(DoSomething, New Object() {"enable", Nothing})
        Catch ex As Exception
            Me.Visible = False
        End Try
    End Sub

    Private Sub Do_Something(ByVal ActionType As String, ByVal Args As Object)
        Select Case ActionType
            Case "add"
                Me.Controls.Add(CType(Args, LinkLabel))
            Case "enable"
                ' The panel is shown only when it holds more than one child control; otherwise it
                ' stays hidden from Init.
                If Me.Controls.Count > 1 Then
                    Me.Visible = True
                    btnClose.Visible = True
                End If
        End Select
    End Sub

    Private Sub llLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' The Tag holds the item's link, so an item with an empty link opens nothing.
        If sender.Tag <> "" Then
            Tools.OpenWebsite(sender.Tag)
        End If
    End Sub

    ''' <summary>
    ''' The panel is hidden on mouse down, before any click would complete.
    ''' </summary>
    Private Sub btnClose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseDown
        Me.Visible = False
    End Sub

    Private Sub btnClose_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseEnter
        btnClose.Image = My.Resources.share_delete_hover
    End Sub

    Private Sub btnClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseLeave
        btnClose.Image = My.Resources.share_delete_normal
    End Sub

    ''' <summary>
    ''' MouseUp restores the normal image as well, because the pressed state otherwise keeps the
    ''' hover image.
    ''' </summary>
    Private Sub btnClose_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseUp
        btnClose.Image = My.Resources.share_delete_normal
    End Sub
End Class
