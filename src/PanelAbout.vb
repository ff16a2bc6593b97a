''' <summary>
''' Fills an about panel's controls from App and Reg values and right-aligns three labels. Init
''' reads label widths after setting their text, so the alignment follows the new text. Resize keeps
''' p centred horizontally and 30 px above centre, and the link opens App.Website.
''' </summary>
Public Class PanelAbout

    Public Sub Init()
        picAbout.Image = App.appAboutIcon
        lblCopyright.Text = App.Copyright
        llWeb.Text = App.Website
        lblVersion.Text = App.Version
        lblAppName.Text = App.Name
        lblEmail.Visible = True

        Dim font As Font = Nothing
        ' With a public licence the email label is hidden, though its text is still set below.
        If (Reg.IsPublicLicense) Then
            lblEmail.Visible = False
        End If

        font = App.getFont(lblAppName.Font, 18, 12)
        lblAppName.Font = font


        If Reg.Registered Then
            ' The registered message contains a placeholder token that is swapped for the user's
            ' email.
            lblEmail.Text = Lang.regRegistredFor.Replace("[#email@email.com#]", Reg.UserEmail)
        Else
            lblEmail.Text = Lang.commUnregistered
        End If

        lblVersion.Left = line.Right - lblVersion.Width
        lblCopyright.Left = lblCopyright.Parent.Width - lblCopyright.Width - 10
        llWeb.Left = llWeb.Parent.Width - llWeb.Width - 10

    End Sub

    Private Sub PanelAbout_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        p.Left = (Me.Width - p.Width) / 2
        p.Top = ((Me.Height - p.Height) / 2) - 30
    End Sub

    Private Sub llWeb_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llWeb.LinkClicked
        Tools.OpenWebsite(App.Website)
    End Sub
End Class
