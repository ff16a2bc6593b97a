Namespace CustomComboBox
    Public Class CustomComboBox
        Inherits ComboBox
        Public Property AllowResizeDropDown As Boolean = False
        Public Property ControlSize As Size
        Public Property DropDownControl As Control = Nothing
        Public Property DropSize As Size
    End Class
End Namespace
