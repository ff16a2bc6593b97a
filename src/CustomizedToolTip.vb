Namespace CustomToolTip
    Public Class CustomizedToolTip
        Inherits ToolTip
        Public Property BorderColor As Color = Color.Gray
        Public Property AutoSize As Boolean = True
    End Class
End Namespace
