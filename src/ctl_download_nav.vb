''' <summary>
''' A navigation item for a download list that shows a title, a count and an icon picked by its tab
''' type, and switches between a highlighted look and a plain grey look through Checked. A click on
''' the control or on any of its three child controls checks it and raises MyClick, but only when it
''' goes from unchecked to checked, so clicking an item that is already checked raises nothing. The
''' control never unchecks itself, so Checked = False has to be set from outside. Hover only shows
''' the highlight background while the item is unchecked, so leaving the item never clears the
''' checked look.
''' </summary>
<System.ComponentModel.DefaultEvent("MyClick")> _
Public Class ctl_download_nav
    Public Event MyClick As EventHandler

    Public Sub New()
        MyBase.New()

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。

    End Sub

    Public Property Title() As String
        Get
            Return lblTitle.Text
        End Get
        Set(ByVal value As String)
            lblTitle.Text = value
        End Set
    End Property

    Private _count As Integer = 0
    Public Property Count() As Integer
        Get
            Return _count
        End Get
        Set(ByVal value As Integer)
            _count = value
            ' The Integer is converted implicitly to text, so a count of 3 shows as "3".
            lblCount.Text = _count
        End Set
    End Property

    Private _TabType As CurrentDownloadTab = CurrentDownloadTab.Downloading
    Public Property TabType() As CurrentDownloadTab
        Get
            Return _TabType
        End Get
        Set(ByVal value As CurrentDownloadTab)
            _TabType = value
            ' Values other than Downloading and Completed leave the current icon unchanged.
            Select Case _TabType
                Case CurrentDownloadTab.Downloading
                    picIcon.Image = My.Resources.downloading
                Case CurrentDownloadTab.Completed
                    picIcon.Image = My.Resources.completedownload
            End Select
        End Set
    End Property

    Private _checked As Boolean = False
    Public Property Checked() As Boolean
        Get
            Return _checked
        End Get
        Set(ByVal value As Boolean)
            _checked = value
            If _checked Then
                Me.BackgroundImage = My.Resources.leftNavSelectedBackgroundImage
                ' This accent colour is the same one the news links use as their active link
                ' colour.
                lblCount.ForeColor = System.Drawing.Color.FromArgb(242, 128, 64)
                lblTitle.ForeColor = System.Drawing.Color.FromArgb(242, 128, 64)
            Else
                ' Unchecking removes the background, which also drops any hover highlight that was
                ' showing.
                Me.BackgroundImage = Nothing
                lblCount.ForeColor = System.Drawing.Color.FromArgb(197, 197, 197)
                lblTitle.ForeColor = System.Drawing.Color.FromArgb(197, 197, 197)
            End If
        End Set
    End Property

    Private Sub ctl_download_nav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click, lblTitle.Click, picIcon.Click, lblCount.Click
        ' The guard makes a second click on a checked item do nothing and raise no event.
        If Not Checked Then
            ' Checked is set before the event is raised, so MyClick handlers already see the item
            ' as checked.
            Checked = True
            RaiseEvent MyClick(Me, e)
        End If
    End Sub

    Private Sub me_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, lblCount.MouseEnter, lblTitle.MouseEnter
        ' The hover highlight is applied only while unchecked, so it cannot override the checked
        ' styling.
        If Not Checked Then
            Me.BackgroundImage = My.Resources.leftNavSelectedBackgroundImage
        End If
    End Sub

    Private Sub me_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave, lblCount.MouseLeave, lblTitle.MouseLeave
        If Not Checked Then
            Me.BackgroundImage = Nothing
        End If
    End Sub
End Class
