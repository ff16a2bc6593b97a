''' <summary>
''' Renders one navigation tab as a user control with an icon, a title label and an optional count
''' label, and raises MyClick when any of them is pressed. TabType picks the icon. Checked switches
''' between the selected background with orange text and no background with grey text. Hovering
''' shows the selected background only while the tab is unchecked. Pressing sets Checked to True
''' before MyClick fires, and nothing here sets Checked back to False, so the owner must uncheck the
''' other tabs itself.
''' </summary>
<System.ComponentModel.DefaultEvent("MyClick")> _
Public Class ctl_tab_button
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        InitializeComponent()
        Me.lblTitle.Font = App.getFont(Me.lblTitle.Font, 9, 8)
        Me.lblCount.Font = App.getFont(Me.lblCount.Font, 9, 7)
    End Sub

    Public Event MyClick As System.EventHandler

    Private _count As Integer = 0
    Private _checked As Boolean = False
    Private _TabType As CurrentTab = CurrentTab.Search

    Public Property TabType() As CurrentTab
        Get
            Return _TabType
        End Get
        Set(ByVal value As CurrentTab)
            _TabType = value
            ' A value not listed here leaves the previous icon in place.
            Select Case _TabType
                Case CurrentTab.Converter
                    Me.picIcon.Image = My.Resources.Resources.convertico
                Case CurrentTab.Download
                    Me.picIcon.Image = My.Resources.Resources.downloadico
                Case CurrentTab.Search
                    Me.picIcon.Image = My.Resources.Resources.searchico
                Case CurrentTab.Setting
                    Me.picIcon.Image = My.Resources.Resources.settingico
            End Select
        End Set
    End Property

    Public Property ShowCount() As Boolean
        Get
            Return Me.lblCount.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.lblCount.Visible = value
        End Set
    End Property

    Public Property Title() As String
        Get
            Return Me.lblTitle.Text
        End Get
        Set(ByVal value As String)
            ' The text is stored trimmed, so the getter returns the trimmed text. When the count
            ' is visible, the count label is moved to start one pixel past the title's right edge,
            ' using the title label's width after the text change. Turning ShowCount on later does
            ' not reposition it.
            Me.lblTitle.Text = value.Trim
            If ShowCount Then
                Me.lblCount.Left = Me.lblTitle.Left + Me.lblTitle.Width + 1
            End If
        End Set
    End Property

    Public Property Count() As Integer
        Get
            Return _count
        End Get
        Set(ByVal value As Integer)
            _count = value
            ' The count is shown in parentheses, e.g. Count = 3 gives "(3)".
            Me.lblCount.Text = "(" & _count & ")"
        End Set
    End Property

    Public Property Checked() As Boolean
        Get
            Return _checked
        End Get
        Set(ByVal value As Boolean)
            _checked = value

            If _checked Then
                Me.BackgroundImage = My.Resources.leftNavSelectedBackgroundImage
                Me.lblCount.ForeColor = Color.FromArgb(242, 128, 64)
                Me.lblTitle.ForeColor = Color.FromArgb(242, 128, 64)
            Else
                Me.BackgroundImage = Nothing
                Me.lblCount.ForeColor = Color.FromArgb(197, 197, 197)
                Me.lblTitle.ForeColor = Color.FromArgb(197, 197, 197)
            End If
        End Set
    End Property

    Private Sub UC_TabNav_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load resets the count, so a Count set before the control first loads is replaced by
        ' "(0)".
        Me.Count = 0
    End Sub

    Private Sub UC_TabNav_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTitle.MouseDown, lblCount.MouseDown, Me.MouseDown
        ' Checked is set before raising, so MyClick handlers already see the tab selected. The
        ' sender passed on is whichever label or the control itself was pressed, not always this
        ' control.
        Me.Checked = True
        RaiseEvent MyClick(sender, e)
    End Sub

    Private Sub UC_TabNav_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTitle.MouseEnter, lblCount.MouseEnter, Me.MouseEnter
        ' Hovering only previews the selected background on an unchecked tab, and a checked tab
        ' keeps its own.
        If Not Me.Checked Then
            Me.BackgroundImage = My.Resources.leftNavSelectedBackgroundImage
        End If
    End Sub

    Private Sub UC_TabNav_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTitle.MouseLeave, lblCount.MouseLeave, Me.MouseLeave
        ' On leaving, only an unchecked tab drops the hover background.
        If Not Me.Checked Then
            Me.BackgroundImage = Nothing
        End If
    End Sub

    Private Sub UC_TabNav_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTitle.MouseUp, lblCount.MouseUp, Me.MouseUp
        ' Mouse up clears the preview the same way, but only on an unchecked tab.
        If Not Me.Checked Then
            Me.BackgroundImage = Nothing
        End If
    End Sub
End Class
