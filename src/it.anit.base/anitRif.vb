Namespace Global.it.anit.base

    Public Module anitRif
        Public Urif(1, 3) As Double
        Public Ulim(1, 3) As Double

        ' DM 26/06/2015 "Requisiti minimi", tabelle 1-4: Appendice A (edificio di riferimento) e
        ' Appendice B (edifici esistenti). Per zona A-B, C, D, E, F: riga dal 1/10/2015, riga dal
        ' 1/1/2019-2021; colonne coperture, pareti verticali, pavimenti, chiusure trasparenti.
        Private ReadOnly tabRif() As Double = {
            0.38, 0.45, 0.46, 3.2, 0.35, 0.43, 0.44, 3.0,
            0.36, 0.38, 0.4, 2.4, 0.33, 0.34, 0.38, 2.2,
            0.3, 0.34, 0.32, 2.0, 0.26, 0.29, 0.29, 1.8,
            0.25, 0.3, 0.3, 1.8, 0.22, 0.26, 0.26, 1.4,
            0.23, 0.28, 0.28, 1.5, 0.2, 0.24, 0.24, 1.1}
        Private ReadOnly tabLim() As Double = {
            0.34, 0.45, 0.48, 3.2, 0.32, 0.4, 0.42, 3.0,
            0.34, 0.4, 0.42, 2.4, 0.32, 0.36, 0.38, 2.0,
            0.28, 0.36, 0.36, 2.1, 0.26, 0.32, 0.32, 1.8,
            0.26, 0.3, 0.31, 1.9, 0.24, 0.28, 0.29, 1.4,
            0.24, 0.28, 0.3, 1.7, 0.22, 0.26, 0.28, 1.0}

        Private Sub riempi(ByVal tab() As Double, ByVal U(,) As Double, ByVal zc As String)
            Dim z As Integer = Math.Max(InStr("BCDEF", zc) - 1, 0)
            For r As Integer = 0 To 1
                For c As Integer = 0 To 3
                    U(r, c) = tab(z * 8 + r * 4 + c)
                Next
            Next
        End Sub

        Public Sub defUrif(ByVal zc As String)
            riempi(tabRif, Urif, zc)
        End Sub

        ''' <summary>
        ''' Called after defUrif, so the regional rule applies to both tables: LOMBARDIA (DGR
        ''' X/3868/2015) requires the 2019/2021 values from 1 January 2016; EMILIA (DGR 967/2015)
        ''' keeps the national values and brings the second row forward to 1 January 2017.
        ''' </summary>
        Public Sub defUlim(ByVal zc As String, ByVal regione As String)
            riempi(tabLim, Ulim, zc)
            If regione = "LOMBARDIA" Then
                For c As Integer = 0 To 3
                    Urif(0, c) = Urif(1, c)
                    Ulim(0, c) = Ulim(1, c)
                Next
            End If
        End Sub
    End Module

End Namespace
