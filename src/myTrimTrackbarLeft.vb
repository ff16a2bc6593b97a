' A picture-based trackbar whose Value setter places pFore along PBG in proportion to Value within
' Min..Max, with picRed kept just left of it. Dragging pFore does the reverse mapping and raises
' Scroll. Min and Max only store numbers and don't move the handle, so set them before Value.
Imports System.ComponentModel 
Public Class myTrimTrackbarLeft
    ''' <summary>
    ''' Dragging writes this field directly and raises Scroll, while the Value setter only moves the
    ''' pictures.
    ''' </summary>
    Private TrackBarValue As Integer = 0
    Private TrackBarMin As Integer = 0
    Private TrackBarMax As Integer = 100
    Public Shadows Event Scroll As EventHandler

    ' 设置TrackBar的值
    <Description("TrackBar值"), Category("Custom Properties")> _
    Public Property Value() As Integer
        Get
            Return TrackBarValue
        End Get
        Set(ByVal v As Integer)
            TrackBarValue = v
            ' At Min the handle snaps to PBG's left edge without any scaling.
            If v = TrackBarMin Then
                pFore.Left = PBG.Left
                picRed.Left = PBG.Left - picRed.Width + 1
            Else
                Dim PivalueX = Me.Width - pFore.Width
                Dim PivalueY As Double
                ' Pixels per unit of Max - Min, e.g. (130 - 14) / 100 = 1.16, so v = 50 puts the
                ' handle 58 px right of PBG.Left.
                PivalueY = PivalueX / (TrackBarMax - TrackBarMin)
                Dim cvalue
                cvalue = PivalueY * (v - TrackBarMin)
                ' Values at or above Max pin the handle to PBG's right end.
                If v >= TrackBarMax Then
                    pFore.Left = PBG.Left + PBG.Width - pFore.Width
                    picRed.Left = pFore.Left - picRed.Width + 1
                Else
                    pFore.Left = PBG.Left + cvalue
                    picRed.Left = pFore.Left - picRed.Width + 1
                End If
            End If
        End Set
    End Property

    <Description("TrackBar最小值"), Category("Custom Properties")> _
    Public Property Min() As Integer
        Get
            Return TrackBarMin
        End Get
        Set(ByVal value As Integer)
            Try
                TrackBarMin = value
            Catch ex As Exception

            End Try
        End Set
    End Property

    <Description("TrackBar最大值"), Category("Custom Properties")> _
    Public Property Max() As Integer
        Get
            Return TrackBarMax
        End Get
        Set(ByVal value As Integer)
            Try
                TrackBarMax = value
            Catch ex As Exception

            End Try
        End Set
    End Property

    Private Sub pFore_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pFore.MouseDown
        ' huakuai3 shows while pressed and huakuai2 on hover; release restores huakuai1 even if
        ' the cursor stays over the handle.
        pFore.Image = My.Resources.huakuai3
    End Sub

    Private Sub pFore_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pFore.MouseEnter
        pFore.Image = My.Resources.huakuai2
    End Sub

    Private Sub pFore_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pFore.MouseLeave
        pFore.Image = My.Resources.huakuai1
    End Sub

    Private Sub pFore_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pFore.MouseUp
        pFore.Image = My.Resources.huakuai1
    End Sub

    Private Sub pFore_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pFore.MouseMove
        With pFore
            If e.Button = Windows.Forms.MouseButtons.Left Then
                Dim Sleft As Integer
                ' Centres the handle on the cursor, e.g. Left 40, e.X 10 and width 14 give 40 + 10
                ' - 7 = 43.
                Sleft = sender.Left + e.X - .Width / 2
                ' A move that would reach either end of PBG is dropped, so the handle stops just
                ' short of the edge.
                If Sleft <= PBG.Left - 1 Or Sleft >= PBG.Left + PBG.Width - pFore.Width - 1 Then Exit Sub
                pFore.Left = Sleft
                picRed.Left = .Left - picRed.Width

                Dim PivalueX = Me.Width - .Width
                Dim PivalueY As Double
                PivalueY = PivalueX / (TrackBarMax - TrackBarMin)
                Dim cvalue As Double
                cvalue = Sleft - PBG.Left
                ' Reverses the setter's mapping, rounding with Convert.ToInt64. With Min 0, Max
                ' 100, Me.Width 130 and a handle width of 14, there are 1.16 px per unit, so an
                ' offset of 58 gives 50.
                TrackBarValue = Convert.ToInt64(cvalue / PivalueY) + TrackBarMin
                RaiseEvent Scroll(sender, e)
            End If
        End With
    End Sub

End Class
