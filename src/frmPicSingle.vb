''' <summary>
''' Shows one picture large. frmRashi sets picShow.Image on the default instance, then shows it
''' with ShowDialog and disposes it.
''' </summary>
Public Class frmPicSingle

End Class
