Imports it.anit.base

Public Class frmFattTemp

    Public Sub New()
        InitializeComponent()
        Me.MdiParent = frmMainDalvovex
        Me.Size = frmMainDalvovex.misuraInt
        colForm(Me)
        With Me.grdRis
            ' Column 0 holds the 100 % (condensation) criterion and column 1 the 80 % (mould) one,
            ' as filled in the Activated handler.
            .Rows.Add(4)
            .Rows(0).HeaderCell.Value = "Mese critico"
            .Rows(1).HeaderCell.Value = "Fattore di temperatura"
            .Rows(2).HeaderCell.Value = "Resistenza minima accettabile"
            .Rows(3).HeaderCell.Value = "Resistenza dell'elemento"
        End With
    End Sub

    ''' <summary>
    ''' Ricalcola la verifica a ogni attivazione: mesi della verifica da ottobre, mese critico di
    ''' ciascun criterio in giallo; esito secondo il criterio della muffa.
    ''' </summary>
    Private Sub frmFattTemp_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated, Me.VisibleChanged
        ' anche VisibleChanged: sotto Mono un figlio MDI rimostrato non sempre riceve Activated
        If Not Me.Visible Then Return
        Dim cs As clsCondSup = parete.condSup
        ' Recomputed on each activation from the current wall and climate.
        cs.calcola()
        Me.lblLoc.Text = clima.comune & " (" & clima.sigla & ")"
        With Me.grdMesi
            .Rows.Clear()
            For i As Integer = 0 To 11
                ' Maps i = 0 … 11 to October … September. For example, i = 0 gives 9 Mod 12 + 1 =
                ' 10 and i = 3 gives 12 Mod 12 + 1 = 1.
                Dim m As Integer = (i + 9) Mod 12 + 1
                If cs.meseVerifica(m) Then
                    ' Only months accepted by meseVerifica get a row, so the row count varies.
                    ' Rows.Add returns the new row's index.
                    Dim r As DataGridViewRow = .Rows(.Rows.Add(cs.TsupMin100(m).ToString("0.0"), cs.FattTemp100(m).ToString("0.000"), cs.TsupMin80(m).ToString("0.0"), cs.FattTemp80(m).ToString("0.000")))
                    r.HeaderCell.Value = mese(m)
                    For c As Integer = 0 To 3
                        ' Columns 0-1 belong to the 100 % criterion and 2-3 to the 80 % one. Each
                        ' pair is highlighted only in its own critical month.
                        If m = IIf(c < 2, cs.IndMese100, cs.IndMese80) Then r.Cells(c).Style.BackColor = Color.LightYellow
                    Next
                End If
            Next
        End With
        With Me.grdRis
            ' IndMese 0 means no month qualified. calcola then also zeroes fRsiMax and ResMin.
            .Rows(0).Cells(0).Value = IIf(cs.IndMese100 > 0, mese(cs.IndMese100), "")
            .Rows(0).Cells(1).Value = IIf(cs.IndMese80 > 0, mese(cs.IndMese80), "")
            .Rows(1).Cells(0).Value = cs.fRsiMax100.ToString("0.000")
            .Rows(1).Cells(1).Value = cs.fRsiMax80.ToString("0.000")
            ' A ResMin that is zero or negative (fRsiMax of 1 or above) prints "---" instead of a
            ' resistance.
            .Rows(2).Cells(0).Value = IIf(cs.ResMin100 > 0, cs.ResMin100.ToString("0.00") & " m²K/W", "---")
            .Rows(2).Cells(1).Value = IIf(cs.ResMin80 > 0, cs.ResMin80.ToString("0.00") & " m²K/W", "---")
            .Rows(3).Cells(0).Value = (1 / parete.U).ToString("0.00") & " m²K/W"
            .Rows(3).Cells(1).Value = .Rows(3).Cells(0).Value
        End With
        ' Passes when 0 <= ResMin80 <= 1/U. For example, ResMin80 = 0.85 with U = 0.5 passes
        ' because 0.85 is not above 2. A negative ResMin80 fails.
        esitoVerifica(lblVerifica, Not (cs.ResMin80 > 1 / parete.U Or cs.ResMin80 < 0))
    End Sub

End Class
