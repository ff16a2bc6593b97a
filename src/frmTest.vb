''' <summary>
''' Empty form with no members of its own.
''' </summary>
Public Class frmTest

End Class
