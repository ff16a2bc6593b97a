''' <summary>
''' Asks before an adult section opens (PanelSearch's channels, ctl_tv_item's 18+ channels): OK
''' gives DialogResult.OK, Cancel gives DialogResult.Cancel. The callers place the balloon above or
''' below the control that was clicked; its pointer turns to the mouse's side.
''' </summary>
Public Class frmAdultSection

    Private Sub frmAdultSection_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        lblMsg.Text = Lang.commAdultSectionTips
        btnOK.Title = Lang.btnOK
        btnCancel.Title = Lang.btnCancel
        Lang.Layout.Align2RightWindow(p, btnCancel, btnOK)
        If Cursor.Position.Y < Me.Top Then Ctl_message_window1.Myorientation = Orientation.Top
        Ctl_message_window1.PlaceContent(p)
    End Sub

    Private Sub btnOK_MyClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.MyClick
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_MyClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.MyClick
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
