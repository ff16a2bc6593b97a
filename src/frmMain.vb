Public Class frmMain
    Inherits Form
    Public NavSearch As New ctl_tab_button
    Public PanelSearch1 As New PanelSearch
    Public PanelDownload1 As New PanelDownload
    Public MyUpdate1 As New myUpdate
    Public Sub ChangeTab(ByVal tab As CurrentTab)
    End Sub
    Public Sub Unlock()
    End Sub
    Public Sub ActiveMe()
    End Sub
End Class
