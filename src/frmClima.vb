Imports System.Data.SQLite

Public Class frmClima
    ''' <summary>
    ''' Province codes, filled in the same loop and order as cboProv's items, so an item's index
    ''' finds its code. Queries filter by code, not by the displayed text.
    ''' </summary>
    Private mSigle As New List(Of String)

    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        Me.MdiParent = frmMainDalvovex
        colForm(Me)
        Me.Size = frmMainDalvovex.misuraInt
        ' Twelve rows in calendar order, so row m - 1 holds month m, January first.
        grdMesi.Rows.Add(12)
        For m As Integer = 1 To 12
            grdMesi.Rows(m - 1).HeaderCell.Value = mese(m)
        Next
        Dim cmd As New SQLiteCommand("SELECT sigla, prov FROM province ORDER BY prov", conn)
        Using dr As SQLiteDataReader = cmd.ExecuteReader()
            While dr.Read()
                mSigle.Add(dr("sigla"))
                cboProv.Items.Add(dr("prov") & " (" & dr("sigla") & ")")
            End While
        End Using
    End Sub

    ' The comuni of the province, its capoluogo first and chosen at once.
    Private Sub cboProv_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboProv.SelectedIndexChanged
        Dim cmd As New SQLiteCommand("SELECT c.comune FROM comuni c JOIN province p ON p.sigla = c.sigla " &
                                     "WHERE c.sigla = @s ORDER BY c.comune <> p.prov, c.comune", conn)
        cmd.Parameters.AddWithValue("@s", mSigle(cboProv.SelectedIndex))
        cboCom.Items.Clear()
        Using dr As SQLiteDataReader = cmd.ExecuteReader()
            While dr.Read()
                cboCom.Items.Add(dr("comune"))
            End While
        End Using
        ' Selecting index 0 raises cboCom_SelectedIndexChanged and loads the capoluogo's climate.
        ' If the province has no comuni, this assignment throws.
        cboCom.SelectedIndex = 0
    End Sub

    Private Sub cboCom_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboCom.SelectedIndexChanged
        ' No selection, as after the list is cleared: there is nothing to load.
        If cboCom.SelectedIndex < 0 Then Exit Sub
        ' Fills the shared clima object first, because the limit tables and every label below read
        ' from it.
        clima.carica(mSigle(cboProv.SelectedIndex), cboCom.Text)
        ' i limiti della zona e della regione, per tutti i moduli e le relazioni
        defUrif(clima.zc)
        ' Must follow defUrif: for LOMBARDIA it copies row 1 over row 0 in both tables.
        defUlim(clima.zc, clima.regione)
        lblReg.Text = clima.regione
        lblGG.Text = clima.GG.ToString("0")
        lblZC.Text = clima.zc
        lblIms.Text = clima.Ims.ToString("0.0")
        For m As Integer = 1 To 12
            With grdMesi.Rows(m - 1)
                .Cells(0).Value = clima.Te(m).ToString("0.0")
                .Cells(1).Value = clima.Pe(m).ToString("0")
                ' Heating days of month m, zero outside the zone's heating period.
                .Cells(2).Value = clima.risc(m)
            End With
        Next
    End Sub
End Class
