''' <summary>
''' The tip that a video went to the download list, with a "don't show this again" box whose state
''' the callers read from isChecked after ShowDialog. The pointer is on the Orientation edge; OK, a
''' click on the tip or a click elsewhere closes it.
''' </summary>
Public Class frmAdd2DownloadSuccess

    Public Property Orientation As Orientation = Orientation.Bottom

    Public Property isChecked() As Boolean
        Get
            Return cbDontShow.Checked
        End Get
        Set(ByVal value As Boolean)
            cbDontShow.Checked = value
        End Set
    End Property

    Private Sub frmAdd2DownloadSuccess_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        lblMsg.Text = Lang.commAddedToDownloadTips
        cbDontShow.Text = Lang.commDontShowAgain
        btnOK.Title = Lang.btnOK
        Lang.Layout.Align2RightWindow(p, btnOK)
        Ctl_message_window1.Myorientation = Me.Orientation
        Ctl_message_window1.PlaceContent(p)
    End Sub

    Private Sub btnOK_MyClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.MyClick, lblMsg.Click, p.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
