''' <summary>
''' The opening form of frmMain's version; frmMain closes it when it closes. Nothing opens it.
''' </summary>
Public Class frmPticha

End Class
