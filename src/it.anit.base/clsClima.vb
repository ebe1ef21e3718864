Namespace Global.it.anit.base

    Public Class clsClima
        Private mConn As System.Data.SQLite.SQLiteConnection
        Public sigla As String = ""
        Public prov As String = ""
        Public comune As String = ""
        Public regione As String = ""
        Public GG As Integer
        Public zc As String = ""
        Public Ims As Double
        Public risc(12) As Integer
        ''' <summary>Temperatura media esterna [°C] e pressione di vapore esterna [Pa] del mese (1 … 12).</summary>
        Public Te(12), Pe(12) As Double
        Public tempOraEst(24) As Double
        Public irrOra(24, 8) As Double

        Public Sub New(ByVal conn As System.Data.SQLite.SQLiteConnection)
            mConn = conn
        End Sub
    End Class

End Namespace
