Public Class frmCond

End Class
