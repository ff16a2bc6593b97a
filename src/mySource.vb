''' <summary>
''' Wraps a custom combo box whose drop-down is a scrolling panel of link labels, one per supported
''' website, and whose text shows the site matched for a link. Init must run first, since it builds
''' the panel from Func.AV.AllSupportedWebsites and adds a red link for suggesting a new site. The
''' panel field is shared with ChangeLanguageText and the hover handler, which do nothing while it
''' is Nothing. CheckVideoType sets the box text and colour from the site detected for a URL.
''' </summary>
Public Class mySource
    Inherits System.Windows.Forms.UserControl

    Public Sub New()

        ' 此为设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
    End Sub

    Public Property Title() As String
        Get
            Return Me.customComboBox1.Text
        End Get
        Set(ByVal value As String)
            Me.customComboBox1.Text = value
        End Set
    End Property


    ''' <summary>
    ''' The drop-down panel stays Nothing until Init runs.
    ''' </summary>
    Private p As Panel = Nothing
    ''' <summary>
    ''' adultColor tints adult sites and enterColor marks the hovered link. LinkLabelMouseEnter
    ''' swaps between them and white.
    ''' </summary>
    Private adultColor As Color = Color.FromArgb(255, 253, 197)
    Private enterColor As Color = Color.FromArgb(215, 231, 239)
    Private okColor As Color = Color.Green
    Private errorColor As Color = Color.Red

    ''' <summary>
    ''' The result is used as an index into AllSupportedWebsites, and 0 counts as unsupported and
    ''' turns the text red, but for an empty link. An exception, or Func.AV being Nothing, returns 0
    ''' and leaves the text and colour unchanged.
    ''' </summary>
    Public Function CheckVideoType(ByVal url As String) As Integer
        Try
            If Func.AV IsNot Nothing Then
                With Me.customComboBox1
                    Dim result As Integer = Func.AV.CheckVideoType(url)
                    ' An empty link shows the first site, as the box does before anything is typed.
                    .Text = Func.AV.AllSupportedWebsites(If(url = "", 1, result))
                    If result <> 0 OrElse url = "" Then
                        .ForeColor = okColor
                    Else
                        .ForeColor = errorColor
                    End If
                    Return result
                End With
            End If
        Catch ex As Exception
        End Try
        Return 0
    End Function
    Public Sub ChangeLanguageText()
        If p IsNot Nothing Then
            ' Every control in the panel is a LinkLabel, so this loop's cast holds. Only the
            ' suggestion link is matched by name, and the site links keep their site names.
            For Each l As LinkLabel In p.Controls
                If l.Name = "llSuggestNewVideoSite" Then
                    l.Text = "# " & Lang.menuNewWebsite & " #"
                End If
            Next
        End If

    End Sub
    Public Sub Init()

        p = New Panel
        With p
            Dim firstLink As LinkLabel

            .SuspendLayout()
            .AutoScroll = True
            .BackColor = Color.White
            Dim i As Integer = 0

            ' The loop runs from the last site down to index 1 and skips index 0, the value
            ' CheckVideoType treats as unsupported. Top-docked controls added later sit above
            ' earlier ones. So this reversed order lists the sites top to bottom in array order,
            ' and the suggestion link, added last, appears at the very top.
            For i = Func.AV.AllSupportedWebsites.Length - 1 To 1 Step -1
                Dim link As New LinkLabel
                Dim b As Boolean = False
                Dim s As String = Func.AV.AllSupportedWebsites(i)
                ' This is an exact string match against the adult list, and b becomes True when
                ' the site is found there.
                For Each k As String In Func.AV.AllAdultWebsites
                    If k = s Then
                        b = True
                        Exit For
                    End If
                Next
                ' Adult sites are left out only when the config disables them; otherwise they are
                ' kept and tinted. Tag keeps the adult flag so the hover handler can restore the
                ' tint.
                If Not (Config.DownloadDisableAdultWebsites) OrElse Not (b) Then
                    If b Then
                        link.BackColor = adultColor
                    End If
                    link.Tag = b
                    link.AutoSize = False
                    link.AutoEllipsis = True
                    link.Dock = DockStyle.Top
                    link.Font = App.getFont(Me.Font, 8, 7)
                    link.Text = s

                    link.TextAlign = ContentAlignment.MiddleLeft
                    link.LinkBehavior = LinkBehavior.HoverUnderline

                    AddHandler link.MouseEnter, AddressOf LinkLabelMouseEnter
                    AddHandler link.LinkClicked, AddressOf LinkLabelLinkClicked

                    .Controls.Add(link)


                End If
            Next

            ' The suggestion link's Tag is False, so hovering elsewhere resets it to white. Its
            ' text contains "#", which the click handler uses to tell it apart from site links.
            firstLink = New System.Windows.Forms.LinkLabel()
            With firstLink
                .Name = "llSuggestNewVideoSite"
                .Text = "# " & Lang.menuNewWebsite & " #"
                .AutoSize = False
                .AutoEllipsis = True
                .Dock = DockStyle.Top
                .TextAlign = ContentAlignment.MiddleLeft
                .LinkBehavior = LinkBehavior.HoverUnderline
                .Tag = False
                .LinkColor = Color.Red
                .Font = App.getFont(Me.Font, 8, 7)
                AddHandler .MouseEnter, AddressOf LinkLabelMouseEnter
                AddHandler .LinkClicked, AddressOf LinkLabelLinkClicked
            End With
            .Controls.Add(firstLink)

            .ResumeLayout()
            ' The panel takes the box's width at Init time. A later resize changes only DropSize,
            ' not this width.
            .Width = Me.customComboBox1.Width
            .Height = 400

        End With
        Me.customComboBox1.DropDownControl = p

    End Sub
    Private Sub LinkLabelMouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The hovered link is highlighted and every other link is reset to its adult tint or
        ' white, so only one link is highlighted at a time.
        Dim ll As LinkLabel = DirectCast(sender, LinkLabel)
        If Not (p Is Nothing) Then
            With p
                .SuspendLayout()
                For Each l As LinkLabel In p.Controls
                    If l Is ll Then
                        l.BackColor = enterColor
                    ElseIf l.Tag = True Then
                        l.BackColor = adultColor
                    Else
                        l.BackColor = Color.White
                    End If
                Next
                .ResumeLayout()
            End With
        End If
    End Sub

    Private Sub LinkLabelLinkClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ll As LinkLabel = DirectCast(sender, LinkLabel)
        Dim url As String = ll.Text
        If Not url.Contains("#") Then
            url = "http://" & url
            Tools.OpenWebsite(url)
        Else
            Tools.OpenWebsite("http://support.videotool-vendor.example/applysite/")
        End If
    End Sub

    Private Sub mySource_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        With Me.customComboBox1
            ' This keeps the drop-down three pixels narrower than the box at a fixed height of
            ' 400, e.g. a 200-pixel-wide box gives a 197 x 400 drop-down.
            .DropSize = New Size(.Width - 3, 400)
        End With
    End Sub
End Class
