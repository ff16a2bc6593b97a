<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelSettings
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
        Me.lblOutputDownload = New System.Windows.Forms.Label()
        Me.lblOutputConvert = New System.Windows.Forms.Label()
        Me.lblLanguage = New System.Windows.Forms.Label()
        Me.lblRecordSizeKB = New System.Windows.Forms.Label()
        Me.pDownload = New System.Windows.Forms.Panel()
        Me.cbDownloadHideAdultWebsite = New System.Windows.Forms.CheckBox()
        Me.cbDownloadConfirmBeforeStopping = New System.Windows.Forms.CheckBox()
        Me.cbDownloadConfirmBeforeRemoving = New System.Windows.Forms.CheckBox()
        Me.cbDownloadAutomaticallyStart = New System.Windows.Forms.CheckBox()
        Me.nudDownloadMaximumSimultaneous = New System.Windows.Forms.NumericUpDown()
        Me.txtDownloadOutput = New System.Windows.Forms.TextBox()
        Me.lblRecommendCounts = New System.Windows.Forms.Label()
        Me.lblMaximumDownloads = New System.Windows.Forms.Label()
        Me.btnOpenDownloadOutput = New YouTubeDownloaderSuite.ctl_button()
        Me.btnBrowserDownloadOutput = New YouTubeDownloaderSuite.ctl_button()
        Me.lblDownload = New System.Windows.Forms.Label()
        Me.pRecord = New System.Windows.Forms.Panel()
        Me.cbRecordExcludeFileType = New System.Windows.Forms.CheckBox()
        Me.cbRecordShowFoundMediaNotice = New System.Windows.Forms.CheckBox()
        Me.cbRecordAutomaticallyStart = New System.Windows.Forms.CheckBox()
        Me.nudRecordAboveSize = New System.Windows.Forms.NumericUpDown()
        Me.txtExcludeFileType = New System.Windows.Forms.TextBox()
        Me.lblCommaSeparated = New System.Windows.Forms.Label()
        Me.lblRecord = New System.Windows.Forms.Label()
        Me.pConvert = New System.Windows.Forms.Panel()
        Me.cbConvertPromptAfterConverting = New System.Windows.Forms.CheckBox()
        Me.cbConvertConfirmBeforeStopping = New System.Windows.Forms.CheckBox()
        Me.cbConvertConfirmBeforeRemoving = New System.Windows.Forms.CheckBox()
        Me.txtConvertOutput = New System.Windows.Forms.TextBox()
        Me.btnOpenConvertOutput = New YouTubeDownloaderSuite.ctl_button()
        Me.btnBrowserConvertOutput = New YouTubeDownloaderSuite.ctl_button()
        Me.lblConvert = New System.Windows.Forms.Label()
        Me.pGeneral = New System.Windows.Forms.Panel()
        Me.cbGeneralShowShareButtons = New System.Windows.Forms.CheckBox()
        Me.cbGeneralConfirmBeforeExiting = New System.Windows.Forms.CheckBox()
        Me.cbbLanguage = New System.Windows.Forms.ComboBox()
        Me.picFlag = New System.Windows.Forms.PictureBox()
        Me.lblGeneral = New System.Windows.Forms.Label()
        Me.pDownload.SuspendLayout()
        CType(Me.nudDownloadMaximumSimultaneous, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pRecord.SuspendLayout()
        CType(Me.nudRecordAboveSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pConvert.SuspendLayout()
        Me.pGeneral.SuspendLayout()
        CType(Me.picFlag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblOutputDownload
        '
        Me.lblOutputDownload.AutoEllipsis = True
        Me.lblOutputDownload.AutoSize = True
        Me.lblOutputDownload.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblOutputDownload.ForeColor = System.Drawing.Color.Black
        Me.lblOutputDownload.Location = New System.Drawing.Point(32, 18)
        Me.lblOutputDownload.Name = "lblOutputDownload"
        Me.lblOutputDownload.Size = New System.Drawing.Size(45, 13)
        Me.lblOutputDownload.TabIndex = 0
        Me.lblOutputDownload.Text = "Output:"
        '
        'lblOutputConvert
        '
        Me.lblOutputConvert.AutoEllipsis = True
        Me.lblOutputConvert.AutoSize = True
        Me.lblOutputConvert.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblOutputConvert.ForeColor = System.Drawing.Color.Black
        Me.lblOutputConvert.Location = New System.Drawing.Point(32, 14)
        Me.lblOutputConvert.Name = "lblOutputConvert"
        Me.lblOutputConvert.Size = New System.Drawing.Size(45, 13)
        Me.lblOutputConvert.TabIndex = 1
        Me.lblOutputConvert.Text = "Output:"
        '
        'lblLanguage
        '
        Me.lblLanguage.AutoSize = True
        Me.lblLanguage.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblLanguage.ForeColor = System.Drawing.Color.Black
        Me.lblLanguage.Location = New System.Drawing.Point(32, 43)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.Size = New System.Drawing.Size(58, 13)
        Me.lblLanguage.TabIndex = 141
        Me.lblLanguage.Text = "Language:"
        '
        'lblRecordSizeKB
        '
        Me.lblRecordSizeKB.AutoSize = True
        Me.lblRecordSizeKB.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblRecordSizeKB.ForeColor = System.Drawing.Color.Black
        Me.lblRecordSizeKB.Location = New System.Drawing.Point(32, 84)
        Me.lblRecordSizeKB.Name = "lblRecordSizeKB"
        Me.lblRecordSizeKB.Size = New System.Drawing.Size(163, 13)
        Me.lblRecordSizeKB.TabIndex = 145
        Me.lblRecordSizeKB.Text = "Force detection above size (KB):"
        '
        'pDownload
        '
        Me.pDownload.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pDownload.Controls.Add(Me.cbDownloadHideAdultWebsite)
        Me.pDownload.Controls.Add(Me.cbDownloadConfirmBeforeStopping)
        Me.pDownload.Controls.Add(Me.cbDownloadConfirmBeforeRemoving)
        Me.pDownload.Controls.Add(Me.cbDownloadAutomaticallyStart)
        Me.pDownload.Controls.Add(Me.nudDownloadMaximumSimultaneous)
        Me.pDownload.Controls.Add(Me.txtDownloadOutput)
        Me.pDownload.Controls.Add(Me.lblRecommendCounts)
        Me.pDownload.Controls.Add(Me.lblMaximumDownloads)
        Me.pDownload.Controls.Add(Me.btnOpenDownloadOutput)
        Me.pDownload.Controls.Add(Me.btnBrowserDownloadOutput)
        Me.pDownload.Controls.Add(Me.lblOutputDownload)
        Me.pDownload.Location = New System.Drawing.Point(23, 99)
        Me.pDownload.Name = "pDownload"
        Me.pDownload.Size = New System.Drawing.Size(660, 153)
        Me.pDownload.TabIndex = 157
        '
        'cbDownloadHideAdultWebsite
        '
        Me.cbDownloadHideAdultWebsite.AutoSize = True
        Me.cbDownloadHideAdultWebsite.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDownloadHideAdultWebsite.Location = New System.Drawing.Point(35, 99)
        Me.cbDownloadHideAdultWebsite.Name = "cbDownloadHideAdultWebsite"
        Me.cbDownloadHideAdultWebsite.Size = New System.Drawing.Size(143, 17)
        Me.cbDownloadHideAdultWebsite.TabIndex = 170
        Me.cbDownloadHideAdultWebsite.Text = "Don't show adult website"
        Me.cbDownloadHideAdultWebsite.UseVisualStyleBackColor = True
        '
        'cbDownloadConfirmBeforeStopping
        '
        Me.cbDownloadConfirmBeforeStopping.AutoSize = True
        Me.cbDownloadConfirmBeforeStopping.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDownloadConfirmBeforeStopping.Location = New System.Drawing.Point(35, 80)
        Me.cbDownloadConfirmBeforeStopping.Name = "cbDownloadConfirmBeforeStopping"
        Me.cbDownloadConfirmBeforeStopping.Size = New System.Drawing.Size(188, 17)
        Me.cbDownloadConfirmBeforeStopping.TabIndex = 169
        Me.cbDownloadConfirmBeforeStopping.Text = "Confirm before stopping download"
        Me.cbDownloadConfirmBeforeStopping.UseVisualStyleBackColor = True
        '
        'cbDownloadConfirmBeforeRemoving
        '
        Me.cbDownloadConfirmBeforeRemoving.AutoSize = True
        Me.cbDownloadConfirmBeforeRemoving.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDownloadConfirmBeforeRemoving.Location = New System.Drawing.Point(35, 61)
        Me.cbDownloadConfirmBeforeRemoving.Name = "cbDownloadConfirmBeforeRemoving"
        Me.cbDownloadConfirmBeforeRemoving.Size = New System.Drawing.Size(219, 17)
        Me.cbDownloadConfirmBeforeRemoving.TabIndex = 168
        Me.cbDownloadConfirmBeforeRemoving.Text = "Confirm before removing download tasks"
        Me.cbDownloadConfirmBeforeRemoving.UseVisualStyleBackColor = True
        '
        'cbDownloadAutomaticallyStart
        '
        Me.cbDownloadAutomaticallyStart.AutoSize = True
        Me.cbDownloadAutomaticallyStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDownloadAutomaticallyStart.Location = New System.Drawing.Point(35, 42)
        Me.cbDownloadAutomaticallyStart.Name = "cbDownloadAutomaticallyStart"
        Me.cbDownloadAutomaticallyStart.Size = New System.Drawing.Size(295, 17)
        Me.cbDownloadAutomaticallyStart.TabIndex = 167
        Me.cbDownloadAutomaticallyStart.Text = "Automatically start to download when a new task added "
        Me.cbDownloadAutomaticallyStart.UseVisualStyleBackColor = True
        '
        'nudDownloadMaximumSimultaneous
        '
        Me.nudDownloadMaximumSimultaneous.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudDownloadMaximumSimultaneous.Location = New System.Drawing.Point(208, 123)
        Me.nudDownloadMaximumSimultaneous.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudDownloadMaximumSimultaneous.Name = "nudDownloadMaximumSimultaneous"
        Me.nudDownloadMaximumSimultaneous.Size = New System.Drawing.Size(67, 20)
        Me.nudDownloadMaximumSimultaneous.TabIndex = 166
        Me.nudDownloadMaximumSimultaneous.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudDownloadMaximumSimultaneous.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtDownloadOutput
        '
        Me.txtDownloadOutput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDownloadOutput.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.txtDownloadOutput.Location = New System.Drawing.Point(81, 14)
        Me.txtDownloadOutput.Name = "txtDownloadOutput"
        Me.txtDownloadOutput.ReadOnly = True
        Me.txtDownloadOutput.Size = New System.Drawing.Size(426, 22)
        Me.txtDownloadOutput.TabIndex = 159
        '
        'lblRecommendCounts
        '
        Me.lblRecommendCounts.AutoSize = True
        Me.lblRecommendCounts.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblRecommendCounts.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.lblRecommendCounts.Location = New System.Drawing.Point(281, 125)
        Me.lblRecommendCounts.Name = "lblRecommendCounts"
        Me.lblRecommendCounts.Size = New System.Drawing.Size(219, 13)
        Me.lblRecommendCounts.TabIndex = 165
        Me.lblRecommendCounts.Text = "( the recommended value is 4/6 downloads )"
        '
        'lblMaximumDownloads
        '
        Me.lblMaximumDownloads.AutoSize = True
        Me.lblMaximumDownloads.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblMaximumDownloads.ForeColor = System.Drawing.Color.Black
        Me.lblMaximumDownloads.Location = New System.Drawing.Point(32, 124)
        Me.lblMaximumDownloads.Name = "lblMaximumDownloads"
        Me.lblMaximumDownloads.Size = New System.Drawing.Size(174, 13)
        Me.lblMaximumDownloads.TabIndex = 163
        Me.lblMaximumDownloads.Text = "Maximum simultaneous downloads:"
        '
        'btnOpenDownloadOutput
        '
        Me.btnOpenDownloadOutput.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnOpenDownloadOutput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenDownloadOutput.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnOpenDownloadOutput.IsAutoSize = True
        Me.btnOpenDownloadOutput.isEnabled = True
        Me.btnOpenDownloadOutput.Location = New System.Drawing.Point(541, 14)
        Me.btnOpenDownloadOutput.Name = "btnOpenDownloadOutput"
        Me.btnOpenDownloadOutput.Size = New System.Drawing.Size(75, 22)
        Me.btnOpenDownloadOutput.TabIndex = 162
        Me.btnOpenDownloadOutput.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOpenDownloadOutput.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenDownloadOutput.Title = "Open"
        '
        'btnBrowserDownloadOutput
        '
        Me.btnBrowserDownloadOutput.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnBrowserDownloadOutput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowserDownloadOutput.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnBrowserDownloadOutput.IsAutoSize = False
        Me.btnBrowserDownloadOutput.isEnabled = True
        Me.btnBrowserDownloadOutput.Location = New System.Drawing.Point(513, 14)
        Me.btnBrowserDownloadOutput.Name = "btnBrowserDownloadOutput"
        Me.btnBrowserDownloadOutput.Size = New System.Drawing.Size(24, 22)
        Me.btnBrowserDownloadOutput.TabIndex = 161
        Me.btnBrowserDownloadOutput.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnBrowserDownloadOutput.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowserDownloadOutput.Title = "..."
        '
        'lblDownload
        '
        Me.lblDownload.AutoSize = True
        Me.lblDownload.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblDownload.ForeColor = System.Drawing.Color.Black
        Me.lblDownload.Location = New System.Drawing.Point(36, 92)
        Me.lblDownload.Name = "lblDownload"
        Me.lblDownload.Size = New System.Drawing.Size(54, 13)
        Me.lblDownload.TabIndex = 147
        Me.lblDownload.Text = "Download"
        '
        'pRecord
        '
        Me.pRecord.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pRecord.Controls.Add(Me.cbRecordExcludeFileType)
        Me.pRecord.Controls.Add(Me.cbRecordShowFoundMediaNotice)
        Me.pRecord.Controls.Add(Me.cbRecordAutomaticallyStart)
        Me.pRecord.Controls.Add(Me.nudRecordAboveSize)
        Me.pRecord.Controls.Add(Me.txtExcludeFileType)
        Me.pRecord.Controls.Add(Me.lblCommaSeparated)
        Me.pRecord.Controls.Add(Me.lblRecordSizeKB)
        Me.pRecord.Location = New System.Drawing.Point(23, 398)
        Me.pRecord.Name = "pRecord"
        Me.pRecord.Size = New System.Drawing.Size(660, 115)
        Me.pRecord.TabIndex = 158
        '
        'cbRecordExcludeFileType
        '
        Me.cbRecordExcludeFileType.AutoSize = True
        Me.cbRecordExcludeFileType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbRecordExcludeFileType.Location = New System.Drawing.Point(35, 58)
        Me.cbRecordExcludeFileType.Name = "cbRecordExcludeFileType"
        Me.cbRecordExcludeFileType.Size = New System.Drawing.Size(106, 17)
        Me.cbRecordExcludeFileType.TabIndex = 171
        Me.cbRecordExcludeFileType.Text = "Exclude file type:"
        Me.cbRecordExcludeFileType.UseVisualStyleBackColor = True
        '
        'cbRecordShowFoundMediaNotice
        '
        Me.cbRecordShowFoundMediaNotice.AutoSize = True
        Me.cbRecordShowFoundMediaNotice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbRecordShowFoundMediaNotice.Location = New System.Drawing.Point(35, 35)
        Me.cbRecordShowFoundMediaNotice.Name = "cbRecordShowFoundMediaNotice"
        Me.cbRecordShowFoundMediaNotice.Size = New System.Drawing.Size(143, 17)
        Me.cbRecordShowFoundMediaNotice.TabIndex = 170
        Me.cbRecordShowFoundMediaNotice.Text = "Show found media notice"
        Me.cbRecordShowFoundMediaNotice.UseVisualStyleBackColor = True
        '
        'cbRecordAutomaticallyStart
        '
        Me.cbRecordAutomaticallyStart.AutoSize = True
        Me.cbRecordAutomaticallyStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbRecordAutomaticallyStart.Location = New System.Drawing.Point(35, 12)
        Me.cbRecordAutomaticallyStart.Name = "cbRecordAutomaticallyStart"
        Me.cbRecordAutomaticallyStart.Size = New System.Drawing.Size(257, 17)
        Me.cbRecordAutomaticallyStart.TabIndex = 169
        Me.cbRecordAutomaticallyStart.Text = "Automatically start recording on program startup"
        Me.cbRecordAutomaticallyStart.UseVisualStyleBackColor = True
        '
        'nudRecordAboveSize
        '
        Me.nudRecordAboveSize.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudRecordAboveSize.Location = New System.Drawing.Point(204, 82)
        Me.nudRecordAboveSize.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudRecordAboveSize.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudRecordAboveSize.Name = "nudRecordAboveSize"
        Me.nudRecordAboveSize.Size = New System.Drawing.Size(83, 20)
        Me.nudRecordAboveSize.TabIndex = 162
        Me.nudRecordAboveSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudRecordAboveSize.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'txtExcludeFileType
        '
        Me.txtExcludeFileType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtExcludeFileType.Location = New System.Drawing.Point(147, 56)
        Me.txtExcludeFileType.Name = "txtExcludeFileType"
        Me.txtExcludeFileType.Size = New System.Drawing.Size(238, 20)
        Me.txtExcludeFileType.TabIndex = 161
        '
        'lblCommaSeparated
        '
        Me.lblCommaSeparated.AutoSize = True
        Me.lblCommaSeparated.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblCommaSeparated.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.lblCommaSeparated.Location = New System.Drawing.Point(391, 58)
        Me.lblCommaSeparated.Name = "lblCommaSeparated"
        Me.lblCommaSeparated.Size = New System.Drawing.Size(106, 13)
        Me.lblCommaSeparated.TabIndex = 159
        Me.lblCommaSeparated.Text = "( comma separated )"
        '
        'lblRecord
        '
        Me.lblRecord.AutoSize = True
        Me.lblRecord.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblRecord.ForeColor = System.Drawing.Color.Black
        Me.lblRecord.Location = New System.Drawing.Point(36, 391)
        Me.lblRecord.Name = "lblRecord"
        Me.lblRecord.Size = New System.Drawing.Size(41, 13)
        Me.lblRecord.TabIndex = 147
        Me.lblRecord.Text = "Record"
        '
        'pConvert
        '
        Me.pConvert.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pConvert.Controls.Add(Me.cbConvertPromptAfterConverting)
        Me.pConvert.Controls.Add(Me.cbConvertConfirmBeforeStopping)
        Me.pConvert.Controls.Add(Me.cbConvertConfirmBeforeRemoving)
        Me.pConvert.Controls.Add(Me.txtConvertOutput)
        Me.pConvert.Controls.Add(Me.btnOpenConvertOutput)
        Me.pConvert.Controls.Add(Me.btnBrowserConvertOutput)
        Me.pConvert.Controls.Add(Me.lblOutputConvert)
        Me.pConvert.Location = New System.Drawing.Point(23, 269)
        Me.pConvert.Name = "pConvert"
        Me.pConvert.Size = New System.Drawing.Size(660, 112)
        Me.pConvert.TabIndex = 159
        '
        'cbConvertPromptAfterConverting
        '
        Me.cbConvertPromptAfterConverting.AutoSize = True
        Me.cbConvertPromptAfterConverting.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbConvertPromptAfterConverting.Location = New System.Drawing.Point(35, 79)
        Me.cbConvertPromptAfterConverting.Name = "cbConvertPromptAfterConverting"
        Me.cbConvertPromptAfterConverting.Size = New System.Drawing.Size(220, 17)
        Me.cbConvertPromptAfterConverting.TabIndex = 168
        Me.cbConvertPromptAfterConverting.Text = "Prompt  popup after converting complete"
        Me.cbConvertPromptAfterConverting.UseVisualStyleBackColor = True
        '
        'cbConvertConfirmBeforeStopping
        '
        Me.cbConvertConfirmBeforeStopping.AutoSize = True
        Me.cbConvertConfirmBeforeStopping.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbConvertConfirmBeforeStopping.Location = New System.Drawing.Point(35, 59)
        Me.cbConvertConfirmBeforeStopping.Name = "cbConvertConfirmBeforeStopping"
        Me.cbConvertConfirmBeforeStopping.Size = New System.Drawing.Size(179, 17)
        Me.cbConvertConfirmBeforeStopping.TabIndex = 167
        Me.cbConvertConfirmBeforeStopping.Text = "Confirm before stopping convert"
        Me.cbConvertConfirmBeforeStopping.UseVisualStyleBackColor = True
        '
        'cbConvertConfirmBeforeRemoving
        '
        Me.cbConvertConfirmBeforeRemoving.AutoSize = True
        Me.cbConvertConfirmBeforeRemoving.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbConvertConfirmBeforeRemoving.Location = New System.Drawing.Point(35, 39)
        Me.cbConvertConfirmBeforeRemoving.Name = "cbConvertConfirmBeforeRemoving"
        Me.cbConvertConfirmBeforeRemoving.Size = New System.Drawing.Size(210, 17)
        Me.cbConvertConfirmBeforeRemoving.TabIndex = 166
        Me.cbConvertConfirmBeforeRemoving.Text = "Confirm before removing convert tasks"
        Me.cbConvertConfirmBeforeRemoving.UseVisualStyleBackColor = True
        '
        'txtConvertOutput
        '
        Me.txtConvertOutput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConvertOutput.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.txtConvertOutput.Location = New System.Drawing.Point(78, 11)
        Me.txtConvertOutput.Name = "txtConvertOutput"
        Me.txtConvertOutput.ReadOnly = True
        Me.txtConvertOutput.Size = New System.Drawing.Size(428, 22)
        Me.txtConvertOutput.TabIndex = 165
        '
        'btnOpenConvertOutput
        '
        Me.btnOpenConvertOutput.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnOpenConvertOutput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenConvertOutput.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnOpenConvertOutput.IsAutoSize = True
        Me.btnOpenConvertOutput.isEnabled = True
        Me.btnOpenConvertOutput.Location = New System.Drawing.Point(541, 11)
        Me.btnOpenConvertOutput.Name = "btnOpenConvertOutput"
        Me.btnOpenConvertOutput.Size = New System.Drawing.Size(75, 22)
        Me.btnOpenConvertOutput.TabIndex = 164
        Me.btnOpenConvertOutput.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOpenConvertOutput.TextFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenConvertOutput.Title = "Open"
        '
        'btnBrowserConvertOutput
        '
        Me.btnBrowserConvertOutput.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnBrowserConvertOutput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowserConvertOutput.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnBrowserConvertOutput.IsAutoSize = False
        Me.btnBrowserConvertOutput.isEnabled = True
        Me.btnBrowserConvertOutput.Location = New System.Drawing.Point(513, 11)
        Me.btnBrowserConvertOutput.Name = "btnBrowserConvertOutput"
        Me.btnBrowserConvertOutput.Size = New System.Drawing.Size(24, 22)
        Me.btnBrowserConvertOutput.TabIndex = 163
        Me.btnBrowserConvertOutput.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnBrowserConvertOutput.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowserConvertOutput.Title = "..."
        '
        'lblConvert
        '
        Me.lblConvert.AutoSize = True
        Me.lblConvert.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblConvert.ForeColor = System.Drawing.Color.Black
        Me.lblConvert.Location = New System.Drawing.Point(36, 263)
        Me.lblConvert.Name = "lblConvert"
        Me.lblConvert.Size = New System.Drawing.Size(46, 13)
        Me.lblConvert.TabIndex = 147
        Me.lblConvert.Text = "Convert"
        '
        'pGeneral
        '
        Me.pGeneral.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pGeneral.Controls.Add(Me.cbGeneralConfirmBeforeExiting)
        Me.pGeneral.Controls.Add(Me.cbbLanguage)
        Me.pGeneral.Controls.Add(Me.lblLanguage)
        Me.pGeneral.Controls.Add(Me.picFlag)
        Me.pGeneral.Location = New System.Drawing.Point(23, 8)
        Me.pGeneral.Name = "pGeneral"
        Me.pGeneral.Size = New System.Drawing.Size(660, 74)
        Me.pGeneral.TabIndex = 160
        '
        'cbGeneralShowShareButtons
        '
        Me.cbGeneralShowShareButtons.AutoSize = True
        Me.cbGeneralShowShareButtons.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbGeneralShowShareButtons.Location = New System.Drawing.Point(102, 534)
        Me.cbGeneralShowShareButtons.Name = "cbGeneralShowShareButtons"
        Me.cbGeneralShowShareButtons.Size = New System.Drawing.Size(330, 17)
        Me.cbGeneralShowShareButtons.TabIndex = 161
        Me.cbGeneralShowShareButtons.Text = "Show the Tweet and Facebook share buttons at the top of form"
        Me.cbGeneralShowShareButtons.UseVisualStyleBackColor = True
        Me.cbGeneralShowShareButtons.Visible = False
        '
        'cbGeneralConfirmBeforeExiting
        '
        Me.cbGeneralConfirmBeforeExiting.AutoSize = True
        Me.cbGeneralConfirmBeforeExiting.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbGeneralConfirmBeforeExiting.Location = New System.Drawing.Point(35, 14)
        Me.cbGeneralConfirmBeforeExiting.Name = "cbGeneralConfirmBeforeExiting"
        Me.cbGeneralConfirmBeforeExiting.Size = New System.Drawing.Size(207, 17)
        Me.cbGeneralConfirmBeforeExiting.TabIndex = 160
        Me.cbGeneralConfirmBeforeExiting.Text = "Confirm before exiting the application."
        Me.cbGeneralConfirmBeforeExiting.UseVisualStyleBackColor = True
        '
        'cbbLanguage
        '
        Me.cbbLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbLanguage.FormattingEnabled = True
        Me.cbbLanguage.Location = New System.Drawing.Point(121, 41)
        Me.cbbLanguage.Name = "cbbLanguage"
        Me.cbbLanguage.Size = New System.Drawing.Size(121, 21)
        Me.cbbLanguage.TabIndex = 159
        '
        'picFlag
        '
        Me.picFlag.Image = My.Resources.Resources.English
        Me.picFlag.Location = New System.Drawing.Point(95, 46)
        Me.picFlag.Name = "picFlag"
        Me.picFlag.Size = New System.Drawing.Size(16, 11)
        Me.picFlag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picFlag.TabIndex = 157
        Me.picFlag.TabStop = False
        '
        'lblGeneral
        '
        Me.lblGeneral.AutoSize = True
        Me.lblGeneral.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblGeneral.ForeColor = System.Drawing.Color.Black
        Me.lblGeneral.Location = New System.Drawing.Point(36, 2)
        Me.lblGeneral.Name = "lblGeneral"
        Me.lblGeneral.Size = New System.Drawing.Size(44, 13)
        Me.lblGeneral.TabIndex = 147
        Me.lblGeneral.Text = "General"
        '
        'PanelSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Controls.Add(Me.cbGeneralShowShareButtons)
        Me.Controls.Add(Me.lblConvert)
        Me.Controls.Add(Me.lblDownload)
        Me.Controls.Add(Me.lblGeneral)
        Me.Controls.Add(Me.lblRecord)
        Me.Controls.Add(Me.pGeneral)
        Me.Controls.Add(Me.pConvert)
        Me.Controls.Add(Me.pRecord)
        Me.Controls.Add(Me.pDownload)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "PanelSettings"
        Me.Size = New System.Drawing.Size(710, 564)
        Me.pDownload.ResumeLayout(False)
        Me.pDownload.PerformLayout()
        CType(Me.nudDownloadMaximumSimultaneous, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pRecord.ResumeLayout(False)
        Me.pRecord.PerformLayout()
        CType(Me.nudRecordAboveSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pConvert.ResumeLayout(False)
        Me.pConvert.PerformLayout()
        Me.pGeneral.ResumeLayout(False)
        Me.pGeneral.PerformLayout()
        CType(Me.picFlag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents pDownload As System.Windows.Forms.Panel
    Private WithEvents pRecord As System.Windows.Forms.Panel
    Private WithEvents pConvert As System.Windows.Forms.Panel
    Private WithEvents pGeneral As System.Windows.Forms.Panel
    Private WithEvents lblOutputDownload As System.Windows.Forms.Label
    Private WithEvents lblOutputConvert As System.Windows.Forms.Label
    Private WithEvents lblLanguage As System.Windows.Forms.Label
    Private WithEvents lblRecordSizeKB As System.Windows.Forms.Label
    Private WithEvents lblDownload As System.Windows.Forms.Label
    Private WithEvents lblRecord As System.Windows.Forms.Label
    Private WithEvents lblConvert As System.Windows.Forms.Label
    Private WithEvents lblGeneral As System.Windows.Forms.Label
    Private WithEvents btnBrowserDownloadOutput As YouTubeDownloaderSuite.ctl_button
    Private WithEvents btnOpenDownloadOutput As YouTubeDownloaderSuite.ctl_button
    Private WithEvents btnOpenConvertOutput As YouTubeDownloaderSuite.ctl_button
    Private WithEvents btnBrowserConvertOutput As YouTubeDownloaderSuite.ctl_button
    Private WithEvents lblCommaSeparated As System.Windows.Forms.Label
    Private WithEvents lblMaximumDownloads As System.Windows.Forms.Label
    Private WithEvents lblRecommendCounts As System.Windows.Forms.Label
    Friend WithEvents picFlag As System.Windows.Forms.PictureBox
    Friend WithEvents txtDownloadOutput As System.Windows.Forms.TextBox
    Friend WithEvents txtConvertOutput As System.Windows.Forms.TextBox
    Friend WithEvents txtExcludeFileType As System.Windows.Forms.TextBox
    Friend WithEvents nudRecordAboveSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudDownloadMaximumSimultaneous As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbbLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents cbGeneralConfirmBeforeExiting As System.Windows.Forms.CheckBox
    Friend WithEvents cbDownloadHideAdultWebsite As System.Windows.Forms.CheckBox
    Friend WithEvents cbDownloadConfirmBeforeStopping As System.Windows.Forms.CheckBox
    Friend WithEvents cbDownloadConfirmBeforeRemoving As System.Windows.Forms.CheckBox
    Friend WithEvents cbDownloadAutomaticallyStart As System.Windows.Forms.CheckBox
    Friend WithEvents cbRecordExcludeFileType As System.Windows.Forms.CheckBox
    Friend WithEvents cbRecordShowFoundMediaNotice As System.Windows.Forms.CheckBox
    Friend WithEvents cbRecordAutomaticallyStart As System.Windows.Forms.CheckBox
    Friend WithEvents cbConvertPromptAfterConverting As System.Windows.Forms.CheckBox
    Friend WithEvents cbConvertConfirmBeforeStopping As System.Windows.Forms.CheckBox
    Friend WithEvents cbConvertConfirmBeforeRemoving As System.Windows.Forms.CheckBox
    Friend WithEvents cbGeneralShowShareButtons As System.Windows.Forms.CheckBox

End Class
