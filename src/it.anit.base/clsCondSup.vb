Namespace Global.it.anit.base

    ''' <summary>
    ''' Verifica della condensazione superficiale e del rischio di muffa (UNI EN ISO 13788).
    ''' </summary>
    Public Class clsCondSup
        Private mParete As clsParete
        Private mClima As clsClima
        Public IndMese100, IndMese80 As Integer
        Public TsupMin100(12), FattTemp100(12), TsupMin80(12), FattTemp80(12) As Double
        Public fRsiMax100, fRsiMax80, ResMin100, ResMin80 As Double
        Public controTerra As New clsControTerra

        Public Sub New(ByVal parete As clsParete, ByVal clima As clsClima)
            mParete = parete
            mClima = clima
        End Sub
    End Class

    Public Class clsControTerra
        Public Function U(ByVal orient As Integer) As Double
            Return 0
        End Function
    End Class

End Namespace
