' TEMP: stands in for frmRtfRep.vb until the MigraDoc stand-in lands (issue 9); removed then.
Partial Class frmRtfRep
    Public Sub creaDocParete()
    End Sub
    Public Sub creaDocFinestra(ByVal fin As it.anit.base.clsFinestra)
    End Sub
End Class
