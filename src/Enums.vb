''' <summary>
''' Declares named states and options used across the program: player, recording, download and
''' conversion statuses, search and source choices, edition tiers, media kinds, tabs, message box
''' kinds and opacity actions.
''' </summary>
Public Enum LastMenu

    Trim
    Crop
    Effect
    Subtitle

End Enum

Public Enum PlayerStatus

    Playing
    Paused
    Stopped

End Enum

Public Enum RecordingStatus

    Recording
    Completed
    Paused
    Stopped
    Mute

End Enum


Public Enum RecordingFrom
    SystemSound
    DeviceSound
    Both
End Enum

Public Enum RecordingType
    Audio
    Video
End Enum


Public Enum SearchStatus
    Normal
    Download
End Enum

''' <summary>使用者選擇 Search Show 還是 Search Video </summary>
Public Enum SearchType
    Episode 'animtion
    Video  '全部
    Music '音樂
    Porn  '色情
End Enum

Public Enum ShowsFromWeb
    ''' <summary>
    ''' Numbering starts at 1, so a variable left at its default of 0 holds no named member.
    ''' </summary>
    YouTube = 1
    Animefreak = 2
End Enum

Public Enum DownloadStatus
    Requesting
    Downloading
    Complete
    Paused
    ''' <summary>
    ''' Error is bracketed because it is a Visual Basic keyword; here it is 4 while
    ''' ConvertStatus.Error is 0, so the two enums do not match by number.
    ''' </summary>
    [Error]
    Waitting
    Converting
End Enum


Public Enum DownloadType
    URL 'normal file
    Record 'go to record
    RTMP
    MMS
    RTSP
    WGET
    M3U8
    F4M

End Enum

Public Enum ConvertStatus
    [Error]
    Waitting
    Converting
    Complete
    Pause
    None
End Enum


Public Enum VideoFormatWebsites
    YouTube
    Dailymotion
    Vimeo
    VEVO
    YouKu
End Enum

Public Enum AppVersionType
    Unregister
    Lite
    Std
    Deluxe
    LifeTime
End Enum


Public Enum RecordingFileNameType
    Auto
    Ask
End Enum


Public Enum MediaType
    video_audio
    video_only
    audio_only
    dvd
    unknown
End Enum

'用於設定視窗、Menu 等開啟及關閉時，元素透明度如何改變
Public Enum OpacityAction
    Loading
    Closing
End Enum


Public Enum CurrentTab
    ''' <summary>
    ''' Null comes first, so a CurrentTab or CurrentDownloadTab field never assigned reads as Null.
    ''' </summary>
    Null
    Search
    Download
    Converter
    Setting
    Reg
    About
    TV
End Enum

Public Enum CurrentDownloadTab
    Null
    All
    Downloading
    Completed
End Enum

Public Enum MsgboxType
    Critical
    Information
    Query
End Enum

''' <summary>水平方向從頂部過度或下部過度 </summary>
Public Enum Orientation
    Top
    Bottom
End Enum
