' Registration panel that shows either a thank-you view or the email and license entry form,
' depending on Reg.Registered. Init clears the inputs, picks the view, then applies localized text
' and layout. Edits to either text box decide whether the Register button is enabled. Clicking it
' validates the email, checks the pair with Reg.Verify, and on success switches to the registered
' view, which also unlocks the main form.
Imports System.Windows.Forms
Imports YouTubeDownloaderSuite.Func

Public Class PanelReg

    Public Sub Init()
        Try
            txtEmail.Text = ""
            txtLicense.Text = ""
            llsupportEmail.Text = App.SupportEmail
            ' Register stays disabled until EnableRegButton accepts both inputs.
            btnReg.isEnabled = False

            If Reg.Registered Then ShowRegisteredInfo() Else ShowUnRegInfo()
            ChangeLanguageText()
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    Public Sub ChangeLanguageText()
        Try
            lblRegDesc.Text = Lang.regTips
            lblTechnicalSupport.Text = Lang.commTechnicalSupport & MaoHao
            llChangeLicenseCode.Text = Lang.btnChangeLicense

            lblEmal.Text = Lang.regEmailAddress & MaoHao
            lblCode.Text = Lang.regLicenseCode & MaoHao
            btnOrder.Title = Lang.btnBuyNow
            btnReg.Title = Lang.btnRegister
            ' Layout calls come after every text is set, so alignment uses the current language's
            ' strings.
            Lang.Layout.Align2Right(lblRegDesc, llChangeLicenseCode, Nothing, Nothing, Nothing, Nothing)
            Lang.Layout.MoveRight(lblTechnicalSupport, llsupportEmail, Nothing, Nothing, Nothing, Nothing, Nothing)
            Lang.Layout.Align2Right(pContent, btnReg, btnOrder, Nothing, Nothing, Nothing)


        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' The note text is reset here, but the email and license boxes are not cleared.
    ''' </summary>
    Private Sub ShowUnRegInfo()
        lblEmail.Visible = False

        lblNote.Text = Lang.regNote
        btnReg.Visible = True
        btnOrder.Visible = True
    End Sub

    Private Sub ShowRegisteredInfo()
        Try
            lblNote.Text = Lang.regThankYou
            btnReg.Visible = False
            btnOrder.Visible = False
            lblEmail.Visible = True
            ' The localized template holds a literal placeholder that is swapped for the
            ' registered email.
            lblEmail.Text = Lang.regRegistredFor.Replace("[#email@email.com#]", Reg.UserEmail)
            ' The update panel's text is refreshed and the main form is unlocked once registration
            ' is confirmed.
            frmMain.MyUpdate1.ChangeLanguageText()

            frmMain.Unlock()

        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    Private Sub btnOrder_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOrder.MyClick
        '订单
        Tools.OpenWebsite(App.WebBuy)
    End Sub

    Private Sub btnReg_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReg.MyClick
        Try

            Dim email = txtEmail.Text.Trim
            Dim lic = txtLicense.Text.Trim


            ' An empty or invalid email (checked against a 255 limit) stops here with an error, so
            ' Reg.Verify is never reached.
            If email = "" Or (Not Tools.IsValidEmail(email, 255)) Then
                Tools.MsgBox.Show(Lang.regInvalidEmail.Replace("[#NewLine#]", vbCrLf), MsgboxType.Critical, False, False)

                Exit Sub
            End If


            If Reg.Verify(email, lic) Then
                ShowRegisteredInfo()

            Else
                Tools.MsgBox.Show(Lang.regInvalidLicense, MsgboxType.Critical, False, False)
                ' A failed check resets the panel to the entry view after the error box closes.
                ShowUnRegInfo()
            End If
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    Private Sub EnableRegButton()
        Try
            Dim email = txtEmail.Text.Trim
            Dim lic = txtLicense.Text.Trim
            ' After trimming, a valid email with an 11-character license enables the button, but a
            ' 10-character license does not.
            If email <> "" And (Tools.IsValidEmail(email, 255)) And lic <> "" And lic.Length > 10 Then
                btnReg.isEnabled = True

            Else
                btnReg.isEnabled = False
            End If

        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Both text boxes share this handler, so every keystroke re-checks the button state.
    ''' </summary>
    Private Sub txtEmail_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmail.TextChanged, txtLicense.TextChanged
        EnableRegButton()
    End Sub

    ''' <summary>
    ''' Only the view changes here; the registration state itself is left as it is.
    ''' </summary>
    Private Sub llChangecode_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llChangeLicenseCode.LinkClicked
        ShowUnRegInfo()
    End Sub

    Private Sub PanelReg_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' For example, Width 800 with p.Width 600 gives Left 100; Height 500 with p.Height 300
        ' gives Top 100 - 30 = 70.
        p.Left = (Me.Width - p.Width) / 2
        p.Top = (Me.Height - p.Height) / 2 - 30
    End Sub

End Class
