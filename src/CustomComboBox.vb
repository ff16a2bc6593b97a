Namespace CustomComboBox
    ''' <summary>
    ''' A combo box that drops down DropDownControl in a pop-up instead of its list. The pop-up is
    ''' DropSize large, or ControlSize while DropSize is empty. The text part shows Text as usual.
    ''' </summary>
    Public Class CustomComboBox
        Inherits ComboBox

        Private ReadOnly popup As New ToolStripDropDown With {.Padding = Padding.Empty}
        Private _dropDownControl As Control = Nothing

        Public Sub New()
            ' The built-in list is kept one pixel high and closed at once; the pop-up replaces it.
            Me.IntegralHeight = False
            Me.DropDownHeight = 1
        End Sub

        ''' <summary>
        ''' Held for the designer, which leaves it False: the pop-up keeps its size.
        ''' </summary>
        Public Property AllowResizeDropDown As Boolean = False
        Public Property ControlSize As Size
        Public Property DropSize As Size

        Public Property DropDownControl() As Control
            Get
                Return _dropDownControl
            End Get
            Set(ByVal value As Control)
                _dropDownControl = value
                popup.Items.Clear()
                If value IsNot Nothing Then
                    popup.Items.Add(New ToolStripControlHost(value) With {.AutoSize = False, .Margin = Padding.Empty, .Padding = Padding.Empty})
                End If
            End Set
        End Property

        Protected Overrides Sub OnDropDown(ByVal e As EventArgs)
            MyBase.OnDropDown(e)
            BeginInvoke(New MethodInvoker(AddressOf ShowDropDown))
        End Sub

        Private Sub ShowDropDown()
            Me.DroppedDown = False
            If _dropDownControl Is Nothing Then Return
            popup.Items(0).Size = If(DropSize.IsEmpty, ControlSize, DropSize)
            popup.Show(Me, 0, Height)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then popup.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
