<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelTV
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelTop = New System.Windows.Forms.Panel
        Me.lblLanguage = New System.Windows.Forms.Label
        Me.cmbLanguage = New System.Windows.Forms.ComboBox
        Me.PanelChannels = New System.Windows.Forms.FlowLayoutPanel
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelTop
        '
        Me.PanelTop.Controls.Add(Me.cmbLanguage)
        Me.PanelTop.Controls.Add(Me.lblLanguage)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(710, 34)
        Me.PanelTop.TabIndex = 0
        '
        'lblLanguage
        '
        Me.lblLanguage.AutoSize = True
        Me.lblLanguage.ForeColor = System.Drawing.Color.Silver
        Me.lblLanguage.Location = New System.Drawing.Point(8, 11)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.TabIndex = 0
        '
        'cmbLanguage
        '
        Me.cmbLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLanguage.Location = New System.Drawing.Point(90, 7)
        Me.cmbLanguage.Name = "cmbLanguage"
        Me.cmbLanguage.Size = New System.Drawing.Size(160, 21)
        Me.cmbLanguage.TabIndex = 1
        '
        'PanelChannels
        '
        Me.PanelChannels.AutoScroll = True
        Me.PanelChannels.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelChannels.Name = "PanelChannels"
        Me.PanelChannels.TabIndex = 1
        '
        'PanelTV
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Controls.Add(Me.PanelChannels)
        Me.Controls.Add(Me.PanelTop)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Name = "PanelTV"
        Me.Size = New System.Drawing.Size(710, 564)
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents lblLanguage As System.Windows.Forms.Label
    Friend WithEvents cmbLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents PanelChannels As System.Windows.Forms.FlowLayoutPanel
End Class
