Imports System.Data.SQLite

Namespace Global.it.anit.base

    Public Class clsClima
        Private mConn As SQLiteConnection
        Private mLat, mEscurs As Double
        Public sigla As String = ""
        Public prov As String = ""
        Public comune As String = ""
        Public regione As String = ""
        Public GG As Integer
        Public zc As String = ""
        Public Ims As Double
        ''' <summary>Giorni di riscaldamento del mese (1 … 12), DPR 412/93 art. 9.</summary>
        Public risc(12) As Integer
        ''' <summary>Temperatura media esterna [°C] e pressione di vapore esterna [Pa] del mese (1 … 12).</summary>
        Public Te(12), Pe(12) As Double
        Public tempOraEst(24) As Double
        Public irrOra(24, 8) As Double

        ' Frazione dell'escursione giornaliera sotto la massima, ore 0 … 24 (ASHRAE Fundamentals,
        ' "percentage of daily range").
        Private Shared ReadOnly fEsc() As Double = {0.82, 0.87, 0.92, 0.96, 0.99, 1, 0.98, 0.93, 0.84, 0.71, 0.56, 0.39,
            0.23, 0.11, 0.03, 0, 0.03, 0.1, 0.21, 0.34, 0.47, 0.58, 0.68, 0.76, 0.82}

        Public Sub New(ByVal conn As SQLiteConnection)
            mConn = conn
        End Sub

        ''' <summary>Carica da anit.db il comune scelto della provincia di sigla sig.</summary>
        Public Sub carica(ByVal sig As String, ByVal nomeComune As String)
            Dim cmd As New SQLiteCommand("SELECT p.prov, p.regione, p.lat, p.Ims, p.escursione, c.GG, c.zc FROM province p " &
                                         "JOIN comuni c ON c.sigla = p.sigla WHERE p.sigla = @s AND c.comune = @c", mConn)
            cmd.Parameters.AddWithValue("@s", sig)
            cmd.Parameters.AddWithValue("@c", nomeComune)
            Using dr As SQLiteDataReader = cmd.ExecuteReader()
                If Not dr.Read() Then Exit Sub
                prov = dr("prov") : regione = dr("regione") : mLat = dr("lat") : Ims = dr("Ims")
                mEscurs = dr("escursione") : GG = dr("GG") : zc = dr("zc")
            End Using
            cmd.CommandText = "SELECT mese, Te, Pe FROM mesi WHERE sigla = @s"
            Using dr As SQLiteDataReader = cmd.ExecuteReader()
                While dr.Read()
                    Te(dr("mese")) = dr("Te") : Pe(dr("mese")) = dr("Pe")
                End While
            End Using
            sigla = sig : comune = nomeComune
            calcRisc()
            calcOra()
        End Sub

        ' Periodo di accensione per zona (DPR 412/93 art. 9); la zona F non ha limitazioni.
        Private Sub calcRisc()
            Dim d0, d1 As Date
            Select Case zc
                Case "A" : d0 = #12/1/2001# : d1 = #3/15/2002#
                Case "B" : d0 = #12/1/2001# : d1 = #3/31/2002#
                Case "C" : d0 = #11/15/2001# : d1 = #3/31/2002#
                Case "D" : d0 = #11/1/2001# : d1 = #4/15/2002#
                Case "E" : d0 = #10/15/2001# : d1 = #4/15/2002#
                Case Else : d0 = #7/1/2001# : d1 = #6/30/2002#
            End Select
            Array.Clear(risc, 0, risc.Length)
            Do While d0 <= d1
                risc(d0.Month) += 1
                d0 = d0.AddDays(1)
            Loop
        End Sub

        ' Giornata estiva di progetto (giorno medio di luglio, 17/7), ore solari 0 … 24.
        ' Temperatura: massima Te(7) + escursione/2, ripartita con le frazioni ASHRAE fEsc.
        ' Irradianza: dalla media giornaliera Ims con i rapporti orari di Collares-Pereira e Rabl
        ' (globale) e di Liu e Jordan (diffusa), frazione diffusa giornaliera di Erbs, piani verticali
        ' con cielo isotropo (Liu e Jordan) e albedo 0,2 (Duffie e Beckman, cap. 2).
        ' Orientamenti: 0 orizzontale, 1 … 8 verticale S, SE, E, NE, N, NO, O, SO (azimut -45° a passo).
        Private Sub calcOra()
            Const rad As Double = Math.PI / 180
            Const n As Integer = 198
            Dim dec As Double = 23.45 * rad * Math.Sin(2 * Math.PI * (284 + n) / 365)
            Dim fi As Double = mLat * rad
            Dim ws As Double = Math.Acos(-Math.Tan(fi) * Math.Tan(dec))
            Dim H0 As Double = 86400 / Math.PI * 1367 * (1 + 0.033 * Math.Cos(2 * Math.PI * n / 365)) *
                               (Math.Cos(fi) * Math.Cos(dec) * Math.Sin(ws) + ws * Math.Sin(fi) * Math.Sin(dec))
            Dim Hg As Double = Ims * 86400
            Dim Kt As Double = Hg / H0
            Dim Hd As Double = Hg * (1.311 - 3.022 * Kt + 3.427 * Kt ^ 2 - 1.821 * Kt ^ 3)
            Dim a As Double = 0.409 + 0.5016 * Math.Sin(ws - Math.PI / 3)
            Dim b As Double = 0.6609 - 0.4767 * Math.Sin(ws - Math.PI / 3)
            Dim den As Double = Math.Sin(ws) - ws * Math.Cos(ws)
            For h As Integer = 0 To 24
                tempOraEst(h) = Te(7) + mEscurs * (0.5 - fEsc(h))
                Dim w As Double = (h - 12) * 15 * rad
                Dim cw As Double = Math.Max(Math.Cos(w) - Math.Cos(ws), 0)
                Dim I As Double = Math.PI / 24 * (a + b * Math.Cos(w)) * cw / den * Hg / 3600
                Dim Id As Double = Math.PI / 24 * cw / den * Hd / 3600
                Dim cz As Double = Math.Cos(fi) * Math.Cos(dec) * Math.Cos(w) + Math.Sin(fi) * Math.Sin(dec)
                irrOra(h, 0) = I
                For k As Integer = 1 To 8
                    Dim g As Double = -45 * (k - 1) * rad
                    Dim ct As Double = Math.Cos(dec) * (Math.Sin(fi) * Math.Cos(g) * Math.Cos(w) + Math.Sin(g) * Math.Sin(w)) -
                                       Math.Sin(dec) * Math.Cos(fi) * Math.Cos(g)
                    irrOra(h, k) = If(cw > 0, (I - Id) * Math.Max(ct, 0) / cz, 0) + (Id + 0.2 * I) / 2
                Next
            Next
        End Sub
    End Class

End Namespace
