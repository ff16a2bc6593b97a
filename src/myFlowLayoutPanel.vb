Public Class myFlowLayoutPanel
    Inherits FlowLayoutPanel
    Public Property ItemsType As CurrentTab = CurrentTab.Search
End Class
