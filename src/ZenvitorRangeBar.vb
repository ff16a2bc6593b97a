Public Class ZenvitorRangeBar
    Inherits UserControl
    Public Enum RangeBarOrientation
        horizontal
        vertical
    End Enum
    Public Enum TopBottomOrientation
        top
        bottom
        both
    End Enum
    Public Property DivisionNum As Integer = 1
    Public Property HeightOfBar As Integer = 8
    Public Property HeightOfMark As Integer = 20
    Public Property HeightOfTick As Integer = 1
    Public Property InnerColor As Color = Color.Orange
    Public Property Orientation As RangeBarOrientation = RangeBarOrientation.horizontal
    Public Property RangeMaximum As Integer = 10
    Public Property RangeMinimum As Integer = 0
    Public Property ScaleOrientation As TopBottomOrientation = TopBottomOrientation.bottom
    Public Property TotalMaximum As Integer = 100
    Public Property TotalMinimum As Integer = 0
End Class
