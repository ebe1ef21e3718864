Namespace Global.it.anit.base

    ''' <summary>
    ''' Uno strato di una struttura.
    ''' </summary>
    Public Class clsMateriale
        Public cat As String = ""
        Public ID As Integer
        Public descr As String = ""
        Public spess As Double
        Public rho As Double
        Public C As Double
        Public mu As Double
        Public lambda As Double
        Public orient As Integer
        Public epsEst As Double
        Public epsInt As Double
        Public vent As Integer
        Public bUte As Integer
        Public ur() As Double
        Public sd() As Double
        Public convLambda As New clsConvLambda
        Public nX As Integer
        Public deltaX As Double
        Public Tcp() As Double
        Public Cp() As Double
        Public CpDec() As Double
        Public dimVett As Integer

        Public ReadOnly Property massaSup() As Double
            Get
                Return rho * spess
            End Get
        End Property

        Public ReadOnly Property Res() As Double
            Get
                Return 0
            End Get
        End Property

        Public ReadOnly Property spEq() As Double
            Get
                Return mu * spess
            End Get
        End Property

        Public ReadOnly Property diff() As Double
            Get
                Return 0
            End Get
        End Property

        Public Sub caricaCp()
        End Sub

        Public Function clone() As clsMateriale
            Return CType(Me.MemberwiseClone, clsMateriale)
        End Function

    End Class

End Namespace
