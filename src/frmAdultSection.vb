Public Class frmAdultSection
    Inherits Form
End Class
