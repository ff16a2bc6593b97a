''' <summary>
''' The video editing window. Its layout is in frmEditVideo.Designer.vb; nothing opens it yet.
''' </summary>
Public Class frmEditVideo

    ''' <summary>
    ''' Every WithEvents field below stays Nothing until InitializeComponent has run, so any code
    ''' added to this constructor must come after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' With disposing False the call comes from the finalizer, where managed objects may already be
    ''' finalized, so the component container is released only on an explicit Dispose.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally makes the base form release its window and child controls even when
            ' components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Holds the non-visual designer components; it may be Nothing, which is why Dispose checks it
    ''' before disposing it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields; when a field is given a new control,
    ''' Visual Basic detaches the handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents PanelBG As System.Windows.Forms.Panel
    Friend WithEvents Ctl_line_v1 As YouTubeDownloaderSuite.ctl_line_v
    Friend WithEvents PanelRight As System.Windows.Forms.Panel
    Friend WithEvents TabControlActions As System.Windows.Forms.TabControl
    Friend WithEvents TabPageTrim As System.Windows.Forms.TabPage
    Friend WithEvents cbTrim As System.Windows.Forms.CheckBox
    Friend WithEvents PanelTrim As System.Windows.Forms.Panel
    Friend WithEvents btnResetTrim As YouTubeDownloaderSuite.ctl_button
    Friend WithEvents btnPlaySelection As YouTubeDownloaderSuite.ctl_button
    Friend WithEvents dtpTrimEndTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpTrimStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTrimDuration As System.Windows.Forms.Label
    Friend WithEvents lblDuration As System.Windows.Forms.Label
    Friend WithEvents lblTrimStartTime As System.Windows.Forms.Label
    Friend WithEvents lblTrimEndTime As System.Windows.Forms.Label
    Friend WithEvents TabPageCrop As System.Windows.Forms.TabPage
    Friend WithEvents cbCrop As System.Windows.Forms.CheckBox
    Friend WithEvents PanelCrop As System.Windows.Forms.Panel
    Friend WithEvents nudTopMargin As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudLeftMargin As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudCropAreaHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudCropAreaWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnResetCrop As YouTubeDownloaderSuite.ctl_button
    Friend WithEvents lblTopMargin As System.Windows.Forms.Label
    Friend WithEvents lblOriginalSize As System.Windows.Forms.Label
    Friend WithEvents lblLeftMargin As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblCropAreaSize As System.Windows.Forms.Label
    Friend WithEvents lblPositionCropArea As System.Windows.Forms.Label
    Friend WithEvents lblOrginalSize As System.Windows.Forms.Label
    Friend WithEvents TabPageEffects As System.Windows.Forms.TabPage
    Friend WithEvents cbEffect As System.Windows.Forms.CheckBox
    Friend WithEvents PanelEffect As System.Windows.Forms.Panel
    Friend WithEvents nudAudioDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudsaturation As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudcontrast As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudbrightness As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnResetEffect As YouTubeDownloaderSuite.ctl_button
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents lblAudioDelayTips As System.Windows.Forms.Label
    Friend WithEvents lblDelay As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblContrast As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblBrightness As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblSaturation As System.Windows.Forms.Label
    Friend WithEvents TrackBarcontrast As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBarbrightness As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBarsaturation As System.Windows.Forms.TrackBar
    Friend WithEvents TabPageSubtitles As System.Windows.Forms.TabPage
    Friend WithEvents cbSubtitle As System.Windows.Forms.CheckBox
    Friend WithEvents PanelSubtitle As System.Windows.Forms.Panel
    Friend WithEvents nudSubtitlePos As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudSubtitleDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudSubtitleSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbCodePage As System.Windows.Forms.ComboBox
    Friend WithEvents fontComboBoxSubtitle As System.Windows.Forms.ComboBox
    Friend WithEvents cbSubtitleBuildIn As System.Windows.Forms.ComboBox
    Friend WithEvents txtSubtitlePath As System.Windows.Forms.TextBox
    Friend WithEvents rbSubtitleBuildIn As System.Windows.Forms.RadioButton
    Friend WithEvents rbSubtitlePlugIn As System.Windows.Forms.RadioButton
    Friend WithEvents btnBrowseSubtitle As YouTubeDownloaderSuite.ctl_button
    Friend WithEvents llCodePageHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents lblSubtitlePos As System.Windows.Forms.Label
    Friend WithEvents lblCodePage As System.Windows.Forms.Label
    Friend WithEvents lblSubtitleSize As System.Windows.Forms.Label
    Friend WithEvents lblSubtitleDelay As System.Windows.Forms.Label
    Friend WithEvents lblFontName As System.Windows.Forms.Label
    Friend WithEvents PanelLeftMenu As System.Windows.Forms.Panel
    ''' <summary>
    ''' Selected and MenuImage on ctl_options_menu are plain properties that do not repaint the
    ''' entry, which redraws itself only on resize, so code that changes them must call Invalidate
    ''' for the white background and orange title to appear.
    ''' </summary>
    Friend WithEvents Ctl_options_menu_Subtitle As YouTubeDownloaderSuite.ctl_options_menu
    Friend WithEvents Ctl_options_menu_Effect As YouTubeDownloaderSuite.ctl_options_menu
    Friend WithEvents Ctl_options_menu_Crop As YouTubeDownloaderSuite.ctl_options_menu
    Friend WithEvents Ctl_options_menu_Trim As YouTubeDownloaderSuite.ctl_options_menu
    Friend WithEvents PanelBOTTOM As System.Windows.Forms.Panel
    Friend WithEvents PanelTOP As System.Windows.Forms.Panel
    Friend WithEvents PanelPlayer As System.Windows.Forms.Panel
    ''' <summary>
    ''' ctl_player paints only one centred line of grey text on black; its size, aspect, crop and
    ''' media properties are stored but do not affect the drawing.
    ''' </summary>
    Friend WithEvents player As YouTubeDownloaderSuite.ctl_player
    Friend WithEvents PanelControl As System.Windows.Forms.Panel
    ''' <summary>
    ''' The orange width is Width * (Value - Min) \ (Max - Min), with the part clamped to 0..whole;
    ''' for example, Min 0, Max 100 and Value 25 on a 200 px bar give 200 * 25 \ 100 = 50 px. Max
    ''' equal to Min draws nothing. Setting Min, Max or Value does not repaint, so call Invalidate
    ''' afterwards.
    ''' </summary>
    Friend WithEvents player_trackbar As YouTubeDownloaderSuite.ctl_player_trackbar
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents btnStopPlay As System.Windows.Forms.PictureBox
    Friend WithEvents btnStartPlay As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents btnVolume As System.Windows.Forms.PictureBox
    Friend WithEvents TrackBarVolume As YouTubeDownloaderSuite.myVolume
    Friend WithEvents lblPlayedTime As System.Windows.Forms.Label
    Friend WithEvents panelTrimBar As System.Windows.Forms.Panel
    Friend WithEvents trimBar As YouTubeDownloaderSuite.ZenvitorRangeBar
    Friend WithEvents btnResize As System.Windows.Forms.PictureBox
    Friend WithEvents TimerOpacity As System.Windows.Forms.Timer
    Friend WithEvents btnOK As YouTubeDownloaderSuite.ctl_button
    Friend WithEvents btnCancel As YouTubeDownloaderSuite.ctl_button
    ''' <summary>
    ''' MyForm1 is the borderless frame: dragging its title bar moves MoveForm, and its close box
    ''' calls MoveForm.Close, so this form's FormClosing handlers still run. With MoveForm unset,
    ''' neither dragging nor the buttons do anything.
    ''' </summary>
    Friend WithEvents MyForm1 As YouTubeDownloaderSuite.myForm
    Friend WithEvents cbKeepAspect As System.Windows.Forms.CheckBox
    Friend WithEvents llDownloadVideoEditor As System.Windows.Forms.LinkLabel
End Class
