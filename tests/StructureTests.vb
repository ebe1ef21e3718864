Imports System.Numerics

Public Class StructureTests

    Private Shared Function strato(cat As String, sp As Double, lambda As Double, rho As Double, c As Double) As clsMateriale
        Return New clsMateriale With {.cat = cat, .spess = sp, .lambda = lambda, .rho = rho, .C = c, .mu = 10, .epsEst = 0.9, .epsInt = 0.9}
    End Function

    <Fact>
    Public Sub AirLayerResistanceAndU_ISO6946()
        ' Tabella UNI EN ISO 6946 (ε 0,9 / 0,9): 25 mm orizzontale 0,18, ascendente 0,16; 300 mm discendente 0,23.
        Dim a = strato("INA", 0.025, 0, 1, 1004)
        a.orient = 1 : Assert.Equal(0.18, a.Res, 2)
        a.orient = 0 : Assert.Equal(0.16, a.Res, 2)
        a.spess = 0.3 : a.orient = -1 : Assert.Equal(0.23, a.Res, 2)
        Dim r = a.Res : a.vent = 1 : Assert.Equal(r / 2, a.Res, 6)
        Dim p As New clsParete(Nothing)
        p.materiali.Add(strato("MUR", 0.12, 0.4, 1000, 840))
        Dim ar = strato("INA", 0.04, 0, 1, 1004) : ar.orient = 1
        p.materiali.Add(ar)
        p.materiali.Add(strato("INT", 0.02, 0.7, 1400, 1000))
        p.calcTot()
        ' 0,13 + 0,30 + 0,183 + 0,0286 + 0,04
        Assert.Equal(1 / (0.13 + 0.3 + 0.1831 + 0.02 / 0.7 + 0.04), p.U, 3)
        Assert.Equal(120 + 0.04 + 0, p.massaSupInt, 6)
    End Sub

    <Fact>
    Public Sub SurfaceResistancesByOrientationAndSurface()
        Dim p As New clsParete(Nothing)
        p.orient = 0 : Assert.Equal({0.1, 0.04}, {p.Rsi, p.Rse})
        p.orient = -1 : Assert.Equal({0.17, 0.04}, {p.Rsi, p.Rse})
        p.Rsi = 0.2 : p.bSupE = 6 : Assert.Equal({0.17, 0.17}, {p.Rsi, p.Rse})
        p.orient = 1 : p.bSupE = 1 : Assert.Equal({0.13, 0.13}, {p.Rsi, p.Rse})
        p.bSupE = 4 : Assert.Equal({0.13, 0.04}, {p.Rsi, p.Rse})
    End Sub

    ' Lastra omogenea: θ'' = iω/a·θ, k = (1+i)/δ; matrice [ch kd, -sh kd/(λk); -λk sh kd, ch kd] tra due superfici.
    Private Shared Function Z12Z11(d As Double, l As Double, rc As Double, Ri As Double, Re As Double) As Complex()
        Dim k = New Complex(1, 1) / Math.Sqrt(l * 86400 / (Math.PI * rc))
        Dim A = Complex.Cosh(k * d), B = -Complex.Sinh(k * d) / (l * k), C = -l * k * Complex.Sinh(k * d)
        Return {B - A * Ri - Re * (A - C * Ri), A - Re * C}
    End Function

    <Fact>
    Public Sub PeriodicParametersOfSlab_ISO13786()
        Dim p As New clsParete(Nothing)
        p.orient = 0
        p.materiali.Add(strato("CLS", 0.3, 1.8, 2300, 1000))
        p.calcTot() : p.calcF()
        For Each caso In {New Object() {0.1, p.Yie, p.phi, p.Yii, p.chiInt}, New Object() {0.17, p.YieEst, p.phiEst, p.YiiEst, p.chiIntEst}}
            Dim z = Z12Z11(0.3, 1.8, 2300000.0, caso(0), 0.04)
            Dim Y = -1 / z(0)
            Assert.Equal(Y.Magnitude, caso(1), 4)
            Assert.Equal((24 - Y.Phase * 12 / Math.PI) Mod 24, caso(2), 3)
            Assert.Equal((z(1) / z(0)).Magnitude, caso(3), 4)
            Assert.Equal(86.4 / (2 * Math.PI) * ((z(1) - 1) / z(0)).Magnitude, caso(4), 3)
        Next
        Assert.Equal(p.Yie / p.U, p.f, 6)
        Assert.InRange(p.phi, 7, 10)
    End Sub

End Class
