Imports it.anit.base

Public Class frmCond

    Public Sub New()
        InitializeComponent()
        Me.MdiParent = frmMainDalvovex
        Me.Size = frmMainDalvovex.misuraInt
        colForm(Me)
        ' dodici righe, da ottobre a settembre, come le legge scriviCond
        With Me.grdCond
            .Rows.Add(12)
            For j As Integer = 0 To 11
                .Rows(j).Cells(0).Value = mese((j + 9) Mod 12 + 1)
            Next
        End With
    End Sub

    Private Sub frmCond_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated, Me.VisibleChanged
        ' anche VisibleChanged: sotto Mono un figlio MDI rimostrato non sempre riceve Activated
        If Not Me.Visible Then Return
        Dim VAP As New clsGlaser(parete)
        VAP.calcCond()
        scriviCond(Me.grdCond, VAP)
        graficoCond(Me.picCond, VAP)
        ' condensa non evaporata entro settembre: verifica non superata, come nella relazione
        esitoVerifica(lblVerifica, Not parete.bCond)
    End Sub

End Class
