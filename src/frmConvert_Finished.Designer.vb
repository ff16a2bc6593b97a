<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConvert_Finished
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConvert_Finished))
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MyForm1 = New YouTubeDownloaderSuite.myForm()
        Me.btnOK = New YouTubeDownloaderSuite.ctl_button()
        Me.btnOpenFolder = New YouTubeDownloaderSuite.ctl_button()
        Me.TimerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.cbDoNoShow = New System.Windows.Forms.CheckBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMsg
        '
        Me.lblMsg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Black
        Me.lblMsg.Location = New System.Drawing.Point(99, 48)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(346, 67)
        Me.lblMsg.TabIndex = 1
        Me.lblMsg.Text = "2 task(s) has been finished."
        Me.lblMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(45, 64)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'MyForm1
        '
        Me.MyForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.MyForm1.CanClose = True
        Me.MyForm1.Disposed = False
        Me.MyForm1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyForm1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MyForm1.Location = New System.Drawing.Point(0, 0)
        Me.MyForm1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MyForm1.MoveForm = Me
        Me.MyForm1.Name = "MyForm1"
        Me.MyForm1.Padding = New System.Windows.Forms.Padding(2)
        Me.MyForm1.ShowMax = False
        Me.MyForm1.Size = New System.Drawing.Size(467, 186)
        Me.MyForm1.TabIndex = 4
        Me.MyForm1.Title = "Finished"
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnOK.IsAutoSize = True
        Me.btnOK.isEnabled = True
        Me.btnOK.Location = New System.Drawing.Point(370, 151)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 24)
        Me.btnOK.TabIndex = 5
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOK.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Title = "OK"
        '
        'btnOpenFolder
        '
        Me.btnOpenFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnOpenFolder.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenFolder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnOpenFolder.IsAutoSize = True
        Me.btnOpenFolder.isEnabled = True
        Me.btnOpenFolder.Location = New System.Drawing.Point(272, 151)
        Me.btnOpenFolder.Name = "btnOpenFolder"
        Me.btnOpenFolder.Size = New System.Drawing.Size(92, 24)
        Me.btnOpenFolder.TabIndex = 6
        Me.btnOpenFolder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOpenFolder.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenFolder.Title = "Open folder"
        '
        'TimerOpacity
        '
        Me.TimerOpacity.Interval = 1
        '
        'cbDoNoShow
        '
        Me.cbDoNoShow.AutoSize = True
        Me.cbDoNoShow.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.cbDoNoShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDoNoShow.Location = New System.Drawing.Point(12, 157)
        Me.cbDoNoShow.Name = "cbDoNoShow"
        Me.cbDoNoShow.Size = New System.Drawing.Size(129, 17)
        Me.cbDoNoShow.TabIndex = 9
        Me.cbDoNoShow.Text = "Don't show this again."
        Me.cbDoNoShow.UseVisualStyleBackColor = False
        '
        'frmConvert_Finished
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(467, 186)
        Me.Controls.Add(Me.cbDoNoShow)
        Me.Controls.Add(Me.btnOpenFolder)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MyForm1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConvert_Finished"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Finished"
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents MyForm1 As YouTubeDownloaderSuite.myForm
    Friend WithEvents btnOK As YouTubeDownloaderSuite.ctl_button
    Friend WithEvents btnOpenFolder As YouTubeDownloaderSuite.ctl_button
    Friend WithEvents TimerOpacity As System.Windows.Forms.Timer
    Friend WithEvents cbDoNoShow As System.Windows.Forms.CheckBox
End Class
