Public Class frmFattTemp

End Class
