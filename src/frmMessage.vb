''' <summary>
''' The program's message window, shown by Tools.MsgBox.Show. OK closes it with OK; Register,
''' shown only when asked for, closes it with Retry; Cancel, shown for a query, with Cancel.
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
        btnCancel.Visible = (type = MsgboxType.Query)
        ChangeLanguageText()
    End Sub

    Private Sub ChangeLanguageText()
        btnOK.Title = Lang.btnOK
        btnRegister.Title = Lang.btnRegister
        btnCancel.Title = Lang.btnCancel
        Lang.Layout.Align2RightWindow(MyForm1, If(btnCancel.Visible, btnCancel, Nothing), btnOK, If(btnRegister.Visible, btnRegister, Nothing))
    End Sub

    Private Sub Button_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MyClick, btnRegister.MyClick, btnCancel.MyClick
        If sender Is btnRegister Then
            Me.DialogResult = Windows.Forms.DialogResult.Retry
        Else
            Me.DialogResult = If(sender Is btnCancel, Windows.Forms.DialogResult.Cancel, Windows.Forms.DialogResult.OK)
        End If
    End Sub

End Class
