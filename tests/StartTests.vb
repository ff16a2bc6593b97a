''' <summary>
''' Starts the shared program through UI.Main, then checks on its UI thread that switching to the
''' download tab shows that panel and moves the navigation check.
''' </summary>
<Collection("Program")>
Public Class StartTests
    <Fact>
    Public Sub StartOpensTheMainWindowWithItsNavigation()
        Dim main As frmMain = UI.Main()
        Assert.True(UI.Run(Function() main.Visible AndAlso main.PanelSearch1.Visible))
        UI.Run(Sub() main.ChangeTab(CurrentTab.Download))
        Assert.True(UI.Run(Function() main.PanelDownload1.Visible AndAlso main.NavDownload.Checked AndAlso Not main.NavSearch.Checked))
    End Sub
End Class
