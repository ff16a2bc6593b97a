' Holds the program's settings as Shared members with built-in defaults, so every caller reads and
' writes one process-wide copy without creating an instance. Path fields are built from
' UserAppDataPath, the startup folder or the Documents folder when the class is first touched, and
' Shared initializers run top to bottom, so each path must come after the values it is built from.
' getSearchLang fills the search-language table from an embedded XML resource the first time it is
' needed. Save then writes most settings, one key at a time, to the INI file named by fileConfig.
Imports System.IO

Public Class Config

    ''' <summary>
    ''' Color.FromArgb with three components gives full alpha. Save does not write this value, so a
    ''' change lasts only until the process ends.
    ''' </summary>
    Public Shared Property ColorDontShowThisAgain As Color = Color.FromArgb(&H2D, &H86, &HA2)

    ''' <summary>
    ''' Each call returns a new array, so a caller can change its copy without affecting later
    ''' callers.
    ''' </summary>
    Public Shared ReadOnly Property All_AudioOutputFormat() As String()
        Get
            ' New String(4) sets the upper bound, not the length, so the array holds five entries
            ' with indexes 0 to 4.
            Return New String(4) {"MP3 - MPEG Layer3 Audio (*.mp3)", "WMA - Windows Media Audio (*.wma)", "WAV - Waveform Audio (*.wav)", "OGG - Ogg Vorbis Audio (*.ogg)", "FLAC - Free Lossless Audio Codec (*.flac)"}
        End Get
    End Property

#Region "config file"
    ''' <summary>
    ''' Text and patterns alternate, split by "|", in the description|pattern pairs that the Windows
    ''' Forms file dialog filter uses. An odd number of parts would break that pairing. Save does
    ''' not write this value.
    ''' </summary>
    Public Shared Property filter As String = "All Support Formats|*.mp4;*.m4b;*.m4v;*.mp4v;*.3gp;*.3g2;*.mov;*.qt;*.ogm;*.ogg;*.flv;*.f4v;*.avi;*.mp3;*.wma;*.wav;*.aac;*.m4a;*.m4p;*.mpeg;*.mpg;*.dat;*.wmv;*.asf;*.vob;*.psp;*.vcd;*.mkv;*.swf;*.rmvb;*.dpg;*.ts;*.webm|Youtube/Google/Myspace/Metacafe/Break/ Videos|*.flv|MPEG-4 Media Files(*.mp4;*.m4b;*.m4v;*.mp4v;*.3gp;*.3g2)|*.mp4;*.m4b;*.m4v;*.mp4v;*.3gp;*.3g2;|MPEG files(*.mpg;*.mpeg)|*.mpg;*.mpeg;|Video CD files(*.dat;*.vcd)|*.dat;*.vcd;|Windows Meida Video(*.wmv;*.asf)|*.wmv;*.asf;|Flv files(*.flv)|*.flv;|Flash files(*.swf)|*.swf;|QuickTime Media files(*.mov;*.qt)|*.mov;*.qt;|PSP files(*.psp)|*.psp;|VOB files(*.vob)|*.vob;|OGG Media Files(*.ogm;*.ogg)|*.ogm;*.ogg;|AVI Video(*.avi)|*.avi;|Music files(*.mp3;*.wma;*.wav;*.aac;*.m4a;*.m4p)|*.mp3;*.wma;*.wav;*.aac;*.m4a;*.m4p;|All Files(*.*)|*.*;"
    ''' <summary>
    ''' Application.UserAppDataPath ends in a per-version folder. Taking its parent drops that
    ''' folder, so the files below stay in one place across program versions.
    ''' </summary>
    Public Shared Property UserAppDataPath As String = IO.Directory.GetParent(Application.UserAppDataPath).ToString
    ''' <summary>
    ''' Recomputed on each access from the user's Documents folder plus App.Name, with no trailing
    ''' backslash.
    ''' </summary>
    Public Shared Shadows ReadOnly Property MyDocuments() As String
        Get
            Return System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & _
            App.Name
        End Get
    End Property
    ''' <summary>
    ''' Lives under the program's install folder, not under the per-user data folder like the paths
    ''' that follow.
    ''' </summary>
    Public Shared dirLanguage As String = Application.StartupPath & "\Lang"
    ''' <summary>
    ''' UserAppDataPath must be initialized before this line runs. If it came later, VB would join
    ''' Nothing with "\cache" and give the bare relative path "\cache".
    ''' </summary>
    Public Shared dirCache As String = UserAppDataPath & "\cache"
    Public Shared dirTemp As String = UserAppDataPath & "\tmp"
    Public Shared filelog As String = UserAppDataPath & "\log.log"
    Public Shared fileConfig As String = UserAppDataPath & "\config.ini"
    Public Shared fileReg As String = UserAppDataPath & "\reg"
    Public Shared fileUpdate As String = UserAppDataPath & "\update.xml"
    Public Shared fileCacheDownload As String = UserAppDataPath & "\cache-download.xml"
    Public Shared fileCacheSearch As String = UserAppDataPath & "\cache-search.xml"
    Public Shared fileTVList As String = UserAppDataPath & "\tv-list.xml"
    Public Shared fileDownloadCount As String = UserAppDataPath & "\c"

    ''' <summary>
    ''' Private defaults read once at startup. DownloadPath and ConvertPath below copy them, so
    ''' these must stay above those properties.
    ''' </summary>
    Private Shared Property default_ConvertPath As String = MyDocuments & "\Convert"
    Private Shared Property default_DownloadPath As String = MyDocuments & "\Download"
    Private Shared Property default_RecordPath As String = MyDocuments & "\Record"
    ''' <summary>
    ''' The trailing "\" is appended before the root is taken. For a system folder of
    ''' C:\Windows\System32 the root is "C:\", so the result is "C:\windows\fonts".
    ''' </summary>
    Public Shared Property default_fonts_dir As String = Path.GetPathRoot(Environment.GetFolderPath(Environment.SpecialFolder.System) & "\") & "windows\fonts"
    ''' <summary>
    ''' CodePage is an Integer stored as text, so a system ANSI code page of 1252 becomes "1252".
    ''' </summary>
    Public Shared Property default_subtitle_codepage As String = System.Text.Encoding.Default.CodePage
    Public Shared Property default_cpu_core_count As Integer = Environment.ProcessorCount
    Public Shared Property default_font_name As String = "Arial"
    ''' <summary>
    ''' Depends on default_fonts_dir being set first. With the example above this gives
    ''' "C:\windows\fonts\arial.ttf".
    ''' </summary>
    Public Shared Property default_font_file As String = default_fonts_dir & "\arial.ttf"

    ''' <summary>
    ''' Maps display name to language id. It stays Nothing until InitSearchLang runs, and
    ''' getSearchLang uses that Nothing as its signal to load.
    ''' </summary>
    Public Shared Property search_languages As SortedList = Nothing

    ''' <summary>
    ''' These folders are joined from UserAppDataPath directly, not from dirCache. Changing dirCache
    ''' at run time therefore leaves them where they were.
    ''' </summary>
    Public Shared dirCacheEpisodeSmallImage As String = UserAppDataPath & "\cache\episode-small-image"
    Public Shared dirCacheEpisodeBigImage As String = UserAppDataPath & "\cache\episode-big-image"
    Public Shared dirCacheSearchVideoImage As String = UserAppDataPath & "\cache\search-image"
    Public Shared dirCacheDownloadImage As String = UserAppDataPath & "\cache\download-image"
    Public Shared dirWebResource As String = UserAppDataPath & "\web-help"
#End Region

#Region "Main"
    Public Shared Property Language As String = "English"
    Public Shared Property AppCloseToTray As Boolean = True
    Public Shared Property AppCloseConfirm As Boolean = True
    Public Shared Property AppShowShareButtons As Boolean = True
    Public Shared Property AppMaximized As Boolean = False
#End Region

#Region "Search"
    Public Shared Property SearchType As SearchType = SearchType.Episode
    Public Shared Property SearchQuality As ApowersoftVideo.SearchVideoQualityType = ApowersoftVideo.SearchVideoQualityType.All
    Public Shared Property SearchDuration As ApowersoftVideo.SearchVideoDuration = ApowersoftVideo.SearchVideoDuration.All
    Public Shared Property SearchLanguage As String = "Any Language"
    Public Shared Property SearchLastUpdate As ApowersoftVideo.SearchVideoLastUpdate = ApowersoftVideo.SearchVideoLastUpdate.All

    ''' <summary>
    ''' Reads every /Apowersoft/item element from the embedded search_lang.xml. Each item's name
    ''' attribute becomes a key and its id attribute becomes the value. Any exception is logged and
    ''' not rethrown.
    ''' </summary>
    Public Shared Sub InitSearchLang()
        Try
            Dim xmldoc As New Xml.XmlDocument
            Using stream As IO.Stream = Tools.GetResource("search_lang.xml")
                xmldoc.Load(stream)
            End Using
            ' If loading or parsing fails before the next line, search_languages stays Nothing,
            ' and the next getSearchLang call tries the load again.
            Dim Nodes As Xml.XmlNodeList = xmldoc.SelectNodes("/Apowersoft/item")
            ' The list is assigned before the loop. If an item fails partway through, the entries
            ' added before it remain and search_languages is no longer Nothing, so getSearchLang
            ' will not reload.
            search_languages = New SortedList
            For Each Node As Xml.XmlNode In Nodes
                Dim key, value As String
                ' An item without an id or name attribute makes Attributes(...) return Nothing.
                ' The Value access then throws and ends the loop through the Catch.
                key = Node.Attributes("id").Value.Trim
                value = Node.Attributes("name").Value.Trim
                With search_languages
                    ' SortedList.Add throws on a name already present, so a duplicate name ends
                    ' loading at that item.
                    .Add(value, key)
                End With
            Next

        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the id for the current SearchLanguage, loading the table first if needed. It returns
    ''' "" when nothing matches, when SearchLanguage is Nothing, or on any error.
    ''' </summary>
    Public Shared Function getSearchLang() As String
        Try
            If search_languages Is Nothing Then
                InitSearchLang()
            End If
            If Not search_languages Is Nothing Then
                ' A linear scan is used because matching ignores case and surrounding spaces,
                ' which the sorted keyed lookup would not do.
                For Each d As DictionaryEntry In search_languages
                    ' For example, a SearchLanguage of " english " and a key of "English" both
                    ' become "english", so the entry's id is returned. If the default "Any
                    ' Language" has no entry of that name, the result is "".
                    If d.Key.ToString.Trim.ToLower = SearchLanguage.Trim.ToLower Then
                        ' The value is an Object and is converted to String on return.
                        Return d.Value
                    End If
                Next
            End If
        Catch ex As Exception
            Tools.log(ex.ToString, True)
            Return ""
        End Try
        Return ""
    End Function
#End Region

#Region "Download"

    Public Const DownloadCount_Unreg As Short = 3
    Public Const DownloadCount_Lite As Short = 5
    Public Const DownloadCount_Std As Short = 7
    Public Const DownloadCount_Pro As Short = 9

    ''' <summary>
    ''' Starts as the default download folder. Save writes it under Download/Output.
    ''' </summary>
    Public Shared Property DownloadPath As String = default_DownloadPath
    ''' <summary>
    ''' Built from default_DownloadPath, not from DownloadPath, so changing DownloadPath does not
    ''' move it. It ends with a backslash, for example "...\Download\temp\". Save does not write it.
    ''' </summary>
    Public Shared Property DownloadTempPath As String = String.Format("{0}\temp\", default_DownloadPath)
    Public Shared Property DownloadAutoStart As Boolean = True
    Public Shared Property DownloadDeleteConfirm As Boolean = True
    Public Shared Property DownloadDeleteFromDisk As Boolean = False
    Public Shared Property DownloadStopConfirm As Boolean = True
    Public Shared Property DownloadMaxCount As Integer = 4
    Public Shared Property DownloadDisableAdultWebsites As Boolean = False

    Public Shared Property DownloadShowTipsSearch As Boolean = True
    Public Shared Property DownloadShowTipsEpisode As Boolean = True
    Public Shared Property DownloadShowTipsLiveTv As Boolean = True

#End Region

#Region "Downloading Format"

    Public Shared Property VideoFormatConfirm As Boolean = True

    Public Shared Property YouTubeVideoFormat As ApowersoftVideo.YouTubeVideoFormat = ApowersoftVideo.YouTubeVideoFormat.HD
    Public Shared Property YouTubeHDResolution As String = "1080P"
    Public Shared Property YouTubeWEBMResolution As String = "1080P"
    Public Shared Property YouTubeFLVResolution As String = "480P"
    Public Shared Property YouTube3GPResolution As String = "240P"
    Public Shared Property YouTube3DResolution As String = "720P"

    Public Shared Property DailymotionVideoFormat As ApowersoftVideo.DailymotionVideoFormat = ApowersoftVideo.DailymotionVideoFormat.HD
    Public Shared Property VimeoVideoFormat As ApowersoftVideo.VimeoVideoFormat = ApowersoftVideo.VimeoVideoFormat.Médium
    Public Shared Property YoukuVideoFormat As ApowersoftVideo.YoukuVideoFromat = ApowersoftVideo.YoukuVideoFromat.Flv
    Public Shared Property VevoVideoFormat As ApowersoftVideo.VevoVideoFromat = ApowersoftVideo.VevoVideoFromat.Flv

#End Region

#Region "Recording"

    ''' <summary>
    ''' Save stores this as VideoRecord/RecordSizeKB.
    ''' </summary>
    Public Shared Property RecordSizeKB As Integer = 500
    Public Shared Property RecordAutoStart As Boolean = True
    Public Shared Property RecordShowNotice As Boolean = True
    Public Shared Property RecordShowMediaFoundNotice As Boolean = True
    Public Shared Property RecordExcludeEnable As Boolean = False
    ''' <summary>
    ''' Saved as VideoRecord/ExcludeRecordingFileType. Its default is empty.
    ''' </summary>
    Public Shared Property RecordExcludeFileType As String = ""

    'convert config
    Public Shared Property ConvertPath As String = default_ConvertPath
    Public Shared Property ConvertDeleteConfirm As Boolean = True
    Public Shared Property ConvertStopConfirm As Boolean = True
    Public Shared Property ConvertOpenFolder As Boolean = True
    ''' <summary>
    ''' Neither this nor ConvertUseCPUCoreCount is written by Save, so changes to either last only
    ''' for the process.
    ''' </summary>
    Public Shared Property ConvertAMVCompatibleMode As Boolean = False
    Public Shared Property ConvertFinishedPrompt As Boolean = True
    Public Shared Property ConvertUseCPUCoreCount As String = "Auto"

    Public Shared Property ConvertProfileFormat As String = "AVI"
    Public Shared Property ConvertPresetName As String = "Same as source"

    ''' <summary>
    ''' Not filled anywhere in this class. It stays Nothing until other code assigns it.
    ''' </summary>
    Public Shared Property AllFonts As ArrayList = Nothing
    'Subtitle config
    Public Shared Property SubtitleFontFile As String = Application.StartupPath & "\subfont.ttf"
    Public Shared Property SubtitleFontName As String = "Arial"
    ''' <summary>
    ''' Copies the code page text computed above when the class is initialized, for example "1252".
    ''' </summary>
    Public Shared Property SubtitleEncoding As String = default_subtitle_codepage


#End Region
#Region "Unknown"

    Public Shared Property PlayerVolume As Integer = 10
    Public Shared Property PlayerShowShortcutKey As Boolean = True
    Public Shared Property TVLanguage As String = "English"

#End Region

    ''' <summary>
    ''' New Object(9) gives ten boxed Single values, indexes 0 to 9, and a new array is returned on
    ''' each call.
    ''' </summary>
    Public Shared ReadOnly Property Video_Output_FPS() As Object()
        Get
            Return New Object(9) {15.0F, 20.0F, 23.97F, 24.0F, 25.0F, 29.97F, 30.0F, 50.0F, 59.94F, 60.0F}
        End Get
    End Property
    ''' <summary>
    ''' Eight boxed Integer values, indexes 0 to 7, in a new array on each call.
    ''' </summary>
    Public Shared ReadOnly Property Video_Output_Bitrate() As Object()
        Get
            Return New Object(7) {512, 1000, 5000, 10000, 15000, 20000, 50000, 100000}
        End Get
    End Property

    ''' <summary>
    ''' Neither this nor Apowersoft_AudioDevice is written by Save.
    ''' </summary>
    Public Shared Property Audio_DefaultPlaybackDevice As String = ""
    Public Shared Property Apowersoft_AudioDevice As String = "Apowersoft_AudioDevice"
    '[Recording]
    Public Shared Property Recording_RecordFrom As RecordingType = RecordingType.Video
    '[Recording][Hotkey]
    Public Shared Property Recording_HotKeyEnable As Boolean = True
    Public Shared Property Recording_Hotkey_RecStart As String = "F6"
    Public Shared Property Recording_Hotkey_RecStop As String = "F7"
    Public Shared Property Recording_Hotkey_RecPause As String = "F10"
    Public Shared Property Recording_Hotkey_ShowTips As Boolean = True
    '[Recording][Screen]
    Public Shared Property Recording_OutputNameType As RecordingFileNameType = RecordingFileNameType.Auto
    Public Shared Property Recording_ScreenMinimize As Boolean = True
    Public Shared Property Recording_ScreenVideoCodec As String = ""
    ''' <summary>
    ''' Both defaults are kept as text matching entries in the lists above: 23.97 in
    ''' Video_Output_FPS and 15000 in Video_Output_Bitrate.
    ''' </summary>
    Public Shared Property Recording_ScreenVideoFPS As String = "23.97"
    Public Shared Property Recording_ScreenVideoBitrate As String = "15000"
    Public Shared Property Recording_ScreenAudioEnable As Boolean = True
    Public Shared Property Recording_ScreenRecordAudioFrom As RecordingFrom = RecordingFrom.SystemSound
    ''' <summary>
    ''' The Integer -1 is converted, so this property and the next hold the text "-1".
    ''' </summary>
    Public Shared Property Recording_ScreenAudioCodec As String = -1
    Public Shared Property Recording_ScreenAudioFormat As String = -1
    '[Recording][Screen][Mouse]
    Public Shared Property Recording_Mouse_Enable As Boolean = True
    Public Shared Property Recording_Mouse_Left_Color As UInt32 = &HFF0000UI
    Public Shared Property Recording_Mouse_Right_Color As UInt32 = &HFF00UI
    Public Shared Property Recording_Mouse_Hotspot_Color As UInt32 = &HFFFFUI
    Public Shared Property Recording_Mouse_Animate_Button As Boolean = True
    Public Shared Property Recording_Mouse_Animate_Click As Boolean = True
    Public Shared Property Recording_Mouse_Animate_Duration As UInt32 = 1000UI
    Public Shared Property Recording_Mouse_HotSpot As Boolean = True
    Public Shared Property Recording_Mouse_HotSpot_Radius As Integer = 20
    '[Recording][Audio]
    Public Shared Property Recording_AudioRecordAudioFrom As RecordingFrom = RecordingFrom.SystemSound
    ''' <summary>
    ''' Numbers assigned to these String properties become text such as "0", "3000" and "5", and
    ''' Save writes that text.
    ''' </summary>
    Public Shared Property Recording_AudioOutputFormat As String = 0
    Public Shared Property Recording_AudioDiscardSilence As Boolean = True
    Public Shared Property Recording_AudioSplitEnable As Boolean = True
    Public Shared Property Recording_AudioSplitMilliseconds As String = 3000
    Public Shared Property Recording_AudioFilterEnable As Boolean = True
    Public Shared Property Recording_AudioFilterSeconds As String = 5

    '[ID3]
    Public Shared Property ID3_Title As String = ""
    Public Shared Property ID3_Author As String = ""
    Public Shared Property ID3_Album As String = ""
    ''' <summary>
    ''' Taken from the clock once, when the class is initialized, and stored as text such as a
    ''' four-digit year. It is not refreshed later during the run.
    ''' </summary>
    Public Shared Property ID3_Year As String = Now.Year
    '[Export]
    Public Shared Property Export_Format As Integer = 0
    Public Shared Property Export_AskFilename As Boolean = True
    '[AudioRepeater]
    Public Shared Property AudioRepeater_Preset As String = 0
    Public Shared Property AudioRepeater_TotalBuffer As String = 300
    Public Shared Property AudioRepeater_Buffers As String = 12

    ''' <summary>
    ''' These six are public fields, not properties. Save joins each form's location and size into
    ''' one value.
    ''' </summary>
    Public Shared LocationFrmEdit As New Point
    Public Shared SizeFrmEdit As New Size
    Public Shared LocationFrmMain As New Point
    Public Shared SizeFrmMain As New Size
    Public Shared LocationFrmFull As New Point
    Public Shared SizeFrmFull As New Size

    ''' <summary>
    ''' Writes each key separately to fileConfig. Any exception is logged, and a failure partway
    ''' leaves the keys written before it and not the rest.
    ''' </summary>
    Public Shared Sub Save()
        ' Writes section by section under the rule in the summary above. A few members, such as
        ' DownloadTempPath and the file filter, are never written and return to their defaults on
        ' the next start.
        Try
            ' App.ID and App.Version come from outside this class and are stored with the
            ' settings.
            ini.WriteINI("Main", "ID", App.ID, fileConfig)
            ini.WriteINI("Main", "Version", App.Version, fileConfig)
            ini.WriteINI("Main", "MinimizeToSystemtray", AppCloseToTray, fileConfig)
            ini.WriteINI("Main", "CloseConfirm", AppCloseConfirm, fileConfig)
            ini.WriteINI("Main", "Language", Language, fileConfig)
            ini.WriteINI("Main", "ShowShareButton", AppShowShareButtons, fileConfig)
            ini.WriteINI("Main", "Maximized", AppMaximized, fileConfig)

            ini.WriteINI("Download", "DeleteConfirm", DownloadDeleteConfirm, fileConfig)
            ini.WriteINI("Download", "DeleteFromDisk", DownloadDeleteFromDisk, fileConfig)
            ini.WriteINI("Download", "StopConfirm", DownloadStopConfirm, fileConfig)
            ini.WriteINI("Download", "AutoStart", DownloadAutoStart, fileConfig)
            ini.WriteINI("Download", "Output", DownloadPath, fileConfig)
            ini.WriteINI("Download", "DisableAdultWebsites", DownloadDisableAdultWebsites, fileConfig)
            ini.WriteINI("Download", "MaxCount", DownloadMaxCount, fileConfig)
            ini.WriteINI("Download", "ShowTipsSearch", DownloadShowTipsSearch, fileConfig)
            ini.WriteINI("Download", "ShowTipsEpisode", DownloadShowTipsEpisode, fileConfig)
            ini.WriteINI("Download", "ShowTipsLiveTv", DownloadShowTipsLiveTv, fileConfig)

            ini.WriteINI("DownloadFormat", "VideoFormatConfirm", VideoFormatConfirm, fileConfig)
            ini.WriteINI("DownloadFormat", "YouTubePriorityVideoFormat", YouTubeVideoFormat, fileConfig)
            ini.WriteINI("DownloadFormat", "DailymotionPriorityVideoFormat", DailymotionVideoFormat, fileConfig)
            ini.WriteINI("DownloadFormat", "VimeoPriorityVideoFormat", VimeoVideoFormat, fileConfig)
            ini.WriteINI("DownloadFormat", "YoukuPriorityVideoFormat", YoukuVideoFormat, fileConfig)
            ini.WriteINI("DownloadFormat", "VevoPriorityVideoFormat", VevoVideoFormat, fileConfig)
            ini.WriteINI("DownloadFormat", "YouTubeHDResolution", YouTubeHDResolution, fileConfig)
            ini.WriteINI("DownloadFormat", "YouTubeWEBMResolution", YouTubeWEBMResolution, fileConfig)
            ' The key is written exactly as spelled, including its trailing space, so any reader
            ' of this value must use the same spelling.
            ini.WriteINI("DownloadFormat", "YouTubeFLVResolution ", YouTubeFLVResolution, fileConfig)
            ini.WriteINI("DownloadFormat", "YouTube3GPResolution", YouTube3GPResolution, fileConfig)
            ini.WriteINI("DownloadFormat", "YouTube3DResolution", YouTube3DResolution, fileConfig)

            ini.WriteINI("Convert", "DeleteConfirm", ConvertDeleteConfirm, fileConfig)
            ini.WriteINI("Convert", "StopConfirm", ConvertStopConfirm, fileConfig)
            ini.WriteINI("Convert", "OpenFolder", ConvertOpenFolder, fileConfig)
            ini.WriteINI("Convert", "FinishedPrompt", ConvertFinishedPrompt, fileConfig)
            ini.WriteINI("Convert", "Output", ConvertPath, fileConfig)
            ini.WriteINI("Convert", "ProfileFormat", ConvertProfileFormat, fileConfig)
            ini.WriteINI("Convert", "PresetName", ConvertPresetName, fileConfig)

            ' SearchType, SearchQuality, SearchDuration and SearchLastUpdate are enum values. What
            ' text they become depends on how WriteINI takes its value.
            ini.WriteINI("Search", "SearchType", SearchType, fileConfig)
            ini.WriteINI("Search", "VideoQuality", SearchQuality, fileConfig)
            ini.WriteINI("Search", "VideoDuration", SearchDuration, fileConfig)
            ini.WriteINI("Search", "VideoLanguage", SearchLanguage, fileConfig)
            ini.WriteINI("Search", "VideoLastUpdate", SearchLastUpdate, fileConfig)

            'subtitle
            ini.WriteINI("Subtitle", "FontName", SubtitleFontName, fileConfig)
            ini.WriteINI("Subtitle", "FontFile", SubtitleFontFile, fileConfig)
            ini.WriteINI("Subtitle", "Encoding", SubtitleEncoding, fileConfig)
            'video record
            ini.WriteINI("VideoRecord", "RecordAutoStart", RecordAutoStart, fileConfig)
            ini.WriteINI("VideoRecord", "RecordSizeKB", RecordSizeKB, fileConfig)
            ini.WriteINI("VideoRecord", "ShowNoticeIE", RecordShowNotice, fileConfig)
            ini.WriteINI("VideoRecord", "ShowMediaFoundNotice", RecordShowMediaFoundNotice, fileConfig)
            ini.WriteINI("VideoRecord", "ExcludeRecordingEnabled", RecordExcludeEnable, fileConfig)
            ini.WriteINI("VideoRecord", "ExcludeRecordingFileType", RecordExcludeFileType, fileConfig)

            'player volume
            ini.WriteINI("Player", "Volume", PlayerVolume, fileConfig)
            'show shortcut
            ini.WriteINI("Player", "ShowShortcutKey", PlayerShowShortcutKey, fileConfig)

            'tv Language
            ini.WriteINI("TV", "Language", TVLanguage, fileConfig)
            ini.WriteINI("Recording", "RecordFrom", Recording_RecordFrom, fileConfig)

            ini.WriteINI("Recording", "HotKeyEnable", Recording_HotKeyEnable, fileConfig)
            ' The key is "Hotkey_RecStar", not the property's name. Any reader must use this exact
            ' key.
            ini.WriteINI("Recording", "Hotkey_RecStar", Recording_Hotkey_RecStart, fileConfig)
            ini.WriteINI("Recording", "Hotkey_RecStop", Recording_Hotkey_RecStop, fileConfig)
            ini.WriteINI("Recording", "Hotkey_RecPause", Recording_Hotkey_RecPause, fileConfig)
            ini.WriteINI("Recording", "Hotkey_ShowTips", Recording_Hotkey_ShowTips, fileConfig)
            ini.WriteINI("Recording", "OutputNameType", Recording_OutputNameType, fileConfig)
            ini.WriteINI("Recording", "ScreenRecordAudioFrom", Recording_ScreenRecordAudioFrom, fileConfig)
            ini.WriteINI("Recording", "ScreenMinimize", Recording_ScreenMinimize, fileConfig)
            ini.WriteINI("Recording", "ScreenVideoCodec", Recording_ScreenVideoCodec, fileConfig)
            ini.WriteINI("Recording", "ScreenVideoFPS", Recording_ScreenVideoFPS, fileConfig)
            ini.WriteINI("Recording", "ScreenVideoBitrate", Recording_ScreenVideoBitrate, fileConfig)
            ini.WriteINI("Recording", "ScreenAudioEnable", Recording_ScreenAudioEnable, fileConfig)
            ini.WriteINI("Recording", "ScreenAudioCodec", Recording_ScreenAudioCodec, fileConfig)
            ini.WriteINI("Recording", "ScreenAudioFormat", Recording_ScreenAudioFormat, fileConfig)

            ' Mouse settings get their own section, although their properties are named
            ' Recording_Mouse_*.
            ini.WriteINI("Mouse", "MouseCursorEnable", Recording_Mouse_Enable, fileConfig)
            ini.WriteINI("Mouse", "MouseAnimateButton", Recording_Mouse_Animate_Button, fileConfig)
            ini.WriteINI("Mouse", "MouseAnimateClick", Recording_Mouse_Animate_Click, fileConfig)
            ini.WriteINI("Mouse", "MouseHotspot", Recording_Mouse_HotSpot, fileConfig)
            ini.WriteINI("Mouse", "MouseAnimateLeftColor", Recording_Mouse_Left_Color, fileConfig)
            ini.WriteINI("Mouse", "MouseAnimateRightColor", Recording_Mouse_Right_Color, fileConfig)
            ini.WriteINI("Mouse", "MouseHotspotColor", Recording_Mouse_Hotspot_Color, fileConfig)
            ini.WriteINI("Mouse", "MouseHotSpotRadius", Recording_Mouse_HotSpot_Radius, fileConfig)
            ini.WriteINI("Mouse", "MouseAnimateDuration", Recording_Mouse_Animate_Duration, fileConfig)

            ' This returns to the Recording section written earlier. Because each key is written
            ' on its own, splitting the section this way does not change the file's content.
            ini.WriteINI("Recording", "AudioRecordAudioFrom", Recording_AudioRecordAudioFrom, fileConfig)
            ini.WriteINI("Recording", "AudioOutputFormat", Recording_AudioOutputFormat, fileConfig)
            ini.WriteINI("Recording", "AudioDiscardSilence", Recording_AudioDiscardSilence, fileConfig)
            ini.WriteINI("Recording", "AudioSplitEnable", Recording_AudioSplitEnable, fileConfig)
            ini.WriteINI("Recording", "AudioSplitMilliseconds", Recording_AudioSplitMilliseconds, fileConfig)
            ini.WriteINI("Recording", "AudioFilterEnable", Recording_AudioFilterEnable, fileConfig)
            ini.WriteINI("Recording", "AudioFilterSeconds", Recording_AudioFilterSeconds, fileConfig)

            ini.WriteINI("ID3", "Title", ID3_Title, fileConfig)
            ini.WriteINI("ID3", "Author", ID3_Author, fileConfig)
            ini.WriteINI("ID3", "Album", ID3_Album, fileConfig)
            ini.WriteINI("ID3", "Year", ID3_Year, fileConfig)

            ini.WriteINI("Export", "Format", Export_Format, fileConfig)
            ini.WriteINI("Export", "AskFilename", Export_AskFilename, fileConfig)

            ini.WriteINI("AudioRepeater", "Preset", AudioRepeater_Preset, fileConfig)
            ini.WriteINI("AudioRepeater", "TotalBuffer", AudioRepeater_TotalBuffer, fileConfig)
            ini.WriteINI("AudioRepeater", "Buffers", AudioRepeater_Buffers, fileConfig)

            ' The order is X, Y, Width, Height. A location of (100, 50) with size 800x600 gives
            ' "100,50,800,600", and an unset form gives "0,0,0,0". Any parser must split the value
            ' in the same order.
            Dim strlocationFrmEdit As String = String.Format("{0},{1},{2},{3}", LocationFrmEdit.X, LocationFrmEdit.Y, SizeFrmEdit.Width, SizeFrmEdit.Height)

            ini.WriteINI("Location", "frmEdit", strlocationFrmEdit, fileConfig)

            Dim strlocationFrmMain As String = String.Format("{0},{1},{2},{3}", LocationFrmMain.X, LocationFrmMain.Y, SizeFrmMain.Width, SizeFrmMain.Height)

            ini.WriteINI("Location", "frmMain", strlocationFrmMain, fileConfig)

            Dim strlocationFrmFull As String = String.Format("{0},{1},{2},{3}", LocationFrmFull.X, LocationFrmFull.Y, SizeFrmFull.Width, SizeFrmFull.Height)
            ini.WriteINI("Location", "frmFull", strlocationFrmFull, fileConfig)
        Catch ex As System.Exception
            ' Writing stops at the first failure, and only the log entry records it. Callers
            ' receive no error.
            Tools.log(ex.ToString, True)
        End Try
    End Sub
End Class
