Namespace Global.it.anit.base

    Public Module anitUtil
        Private ReadOnly nomiMesi() As String = {"Dicembre", "Gennaio", "Febbraio", "Marzo", "Aprile", "Maggio", "Giugno", "Luglio", "Agosto", "Settembre", "Ottobre", "Novembre"}

        ''' <summary>
        ''' Nome italiano del mese di calendario m (1 gennaio … 12 dicembre).
        ''' </summary>
        Public Function mese(ByVal m As Integer) As String
            Return nomiMesi(m Mod 12)
        End Function
    End Module

End Namespace
