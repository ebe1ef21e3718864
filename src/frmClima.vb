Public Class frmClima

End Class
