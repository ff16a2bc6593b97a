''' <summary>
''' The search results list: a double-buffered FlowLayoutPanel that keeps its scroll position when
''' an item gets the focus, so clicking a half-visible item does not make the list jump.
''' </summary>
Public Class myFlowLayoutPanel
    Inherits FlowLayoutPanel

    Public Sub New()
        Me.DoubleBuffered = True
    End Sub

    ''' <summary>
    ''' The kind of items the panel lists; PanelSearch's designer sets CurrentTab.Search.
    ''' </summary>
    Public Property ItemsType As CurrentTab = CurrentTab.Search

    Protected Overrides Function ScrollToControl(ByVal activeControl As Control) As Point
        Return Me.DisplayRectangle.Location
    End Function
End Class
