''' <summary>
''' Arithmetic on complex numbers held as Re/Im pairs, and on 2x2 matrices of them. ProdMat builds
''' each entry of the matrix product as the sum of two ProdCompl products, calling ProdCompl once
''' for the real part and once for the imaginary part. ModCompl gives the magnitude.
''' </summary>
Module modComplessi


    Public Structure compl
        Dim Re As Double
        Dim Im As Double
    End Structure

    Public Structure MatrCompl
        Dim Z11 As compl
        Dim Z12 As compl
        Dim Z21 As compl
        Dim Z22 As compl
    End Structure

    ''' <summary>
    ''' Example: (1 + 2i) times (3 + 4i) gives Re 3 - 8 = -5 and Im 4 + 6 = 10.
    ''' </summary>
    Public Function ProdCompl(ByVal x As compl, ByVal Y As compl) As compl

        ProdCompl.Re = x.Re * Y.Re - x.Im * Y.Im
        ProdCompl.Im = x.Re * Y.Im + x.Im * Y.Re

    End Function

    ''' <summary>
    ''' For 3 + 4i the result is 5.
    ''' </summary>
    Public Function ModCompl(ByVal x As compl) As Double

        ModCompl = Math.Sqrt(x.Re * x.Re + x.Im * x.Im)

    End Function

    ''' <summary>
    ''' Each entry is a row of a times a column of B, so Z12 is a.Z11*B.Z12 + a.Z12*B.Z22 and
    ''' swapping a and B changes the result.
    ''' </summary>
    Public Function ProdMat(ByVal a As MatrCompl, ByVal B As MatrCompl) As MatrCompl

        ProdMat.Z11.Re = ProdCompl(a.Z11, B.Z11).Re + ProdCompl(a.Z12, B.Z21).Re
        ProdMat.Z11.Im = ProdCompl(a.Z11, B.Z11).Im + ProdCompl(a.Z12, B.Z21).Im
        ProdMat.Z12.Re = ProdCompl(a.Z11, B.Z12).Re + ProdCompl(a.Z12, B.Z22).Re
        ProdMat.Z12.Im = ProdCompl(a.Z11, B.Z12).Im + ProdCompl(a.Z12, B.Z22).Im
        ProdMat.Z21.Re = ProdCompl(a.Z21, B.Z11).Re + ProdCompl(a.Z22, B.Z21).Re
        ProdMat.Z21.Im = ProdCompl(a.Z21, B.Z11).Im + ProdCompl(a.Z22, B.Z21).Im
        ProdMat.Z22.Re = ProdCompl(a.Z21, B.Z12).Re + ProdCompl(a.Z22, B.Z22).Re
        ProdMat.Z22.Im = ProdCompl(a.Z21, B.Z12).Im + ProdCompl(a.Z22, B.Z22).Im

    End Function

End Module
