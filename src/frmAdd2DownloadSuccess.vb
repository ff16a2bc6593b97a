Public Class frmAdd2DownloadSuccess
    Inherits Form
    Public Property Orientation As Orientation = Orientation.Bottom
    Public Property isChecked As Boolean = False
End Class
