''' <summary>
''' The program's message window, shown by Tools.MsgBox.Show. OK closes it with OK; Register,
''' shown only when asked for, closes it with Retry.
''' </summary>
Public Class frmMessage

    Public Sub New(ByVal text As String, ByVal type As MsgboxType, ByVal offerRegister As Boolean)
        InitializeComponent()
        Me.Text = App.Name
        MyForm1.Title = Me.Text
        lblMessage.Text = text
        ' Indexed by MsgboxType: Critical, Information, Query.
        picIcon.Image = {SystemIcons.Error, SystemIcons.Information, SystemIcons.Question}(type).ToBitmap
        btnRegister.Visible = offerRegister
        ChangeLanguageText()
    End Sub

    Private Sub ChangeLanguageText()
        btnOK.Title = Lang.btnOK
        btnRegister.Title = Lang.btnRegister
        Lang.Layout.Align2RightWindow(MyForm1, btnOK, btnRegister)
    End Sub

    Private Sub Button_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MyClick, btnRegister.MyClick
        Me.DialogResult = If(sender Is btnRegister, Windows.Forms.DialogResult.Retry, Windows.Forms.DialogResult.OK)
    End Sub

End Class
