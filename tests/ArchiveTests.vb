Imports System.Windows.Forms
Imports EvsaLin

Public Class ArchiveTests

    ''' <summary>
    ''' Folder of the program's assembly; the shipped databases are read from its DATI subfolder.
    ''' </summary>
    Private Shared ReadOnly dirProg As String = IO.Path.GetDirectoryName(GetType(frmArch).Assembly.Location)

    ''' <summary>
    ''' An object of the program's OleDb stand-in (System.Data's OleDb has the same names, so they
    ''' are used late-bound here).
    ''' </summary>
    Private Shared Function ole(ByVal classe As String) As Object
        Return GetType(frmArch).Assembly.CreateInstance("System.Data.OleDb." & classe)
    End Function

    ''' <summary>A fresh copy of a shipped database, opened as the program opens it.</summary>
    Private Shared Function apri(ByVal nome As String) As Object
        ' A new GUID-named file in the temp folder gives each test its own copy, so saves and
        ' deletes never touch the shipped database or another test's data.
        Dim f As String = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString & ".mdb")
        IO.File.Copy(IO.Path.Combine(dirProg, "DATI", nome), f)
        Dim c As Object = ole("OleDbConnection")
        ' The connection opens the copy through the Jet 4.0 provider with the same database
        ' password the program uses, so the program's own queries run against it unchanged.
        c.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & f & "; Jet OLEDB:Database Password=" & modConst.psswd
        c.Open()
        Return c
    End Function

    ''' <summary>
    ''' Fills the material fields with fixed density, lambda, mu and c values, then saves through
    ''' the form's own button so its validation and grid refresh run.
    ''' </summary>
    Private Shared Sub salva(ByVal f As frmArch, ByVal descr As String, ByVal spess As String)
        f.txtDescr.Text = descr : f.txtSpess.Text = spess : f.txtRho.Text = "30"
        f.txtLambda.Text = "0.04" : f.txtMu.Text = "2" : f.txtC.Text = "0.4"
        f.btnSalva.PerformClick()
    End Sub

    <Fact>
    Public Sub ArchivioUtente_SalvaConverteRiapreSovrascriveElimina()
        ' frmArch works on modPan.connUte, so this points the form at the temp copy before the
        ' form is created.
        modPan.connUte = apri("modUte.mdb")
        Dim f As New frmArch
        f.Show()
        f.cboCat.SelectedIndex = 4 ' ISO
        salva(f, "Canapa", "0.05")
        salva(f, "Lana di pecora", "0.06")
        f.txtDescr.Text = "Sughero" : f.txtSpess.Text = "0.04" : f.txtRho.Text = "120"
        ' Registered before the click because frmConvLambda is modal: PerformClick blocks until
        ' that form closes, and only the timer's Tick can fill it in and press its insert button.
        alProssimo("frmConvLambda", Sub(x)
                                        Dim c As frmConvLambda = DirectCast(x, frmConvLambda)
                                        c.txtLambdaD.Text = "0.04" : c.cboMat.SelectedIndex = 17 : c.txtT.Text = "20"
                                        c.btnIns.PerformClick()
                                    End Sub)
        f.btnLambda.PerformClick()
        ' The converted lambda follows lambdaD·exp(fT·(Tprog − 10)): at 20 °C and fT 0.0025 this
        ' gives 0.04·exp(0.025) ≈ 0.0410.
        Assert.Equal(Format(0.04 * Math.Exp(0.0025 * 10), "0.0000"), f.txtLambda.Text)
        f.txtMu.Text = "10" : f.txtC.Text = "0.45"
        f.btnSalva.PerformClick()
        ' Row headers number the saved materials from 1, so the third material saved shows "3".
        Assert.Equal(3, f.grdMat.Rows.Count)
        Assert.Equal("3", f.grdMat.Rows(2).HeaderCell.Value)

        ' Calls the private grid handler as a click on row 2; the thickness comes back formatted
        ' with three decimals.
        evento(f, "grdMat_CellClick", 2)
        Assert.Equal("Sughero", f.txtDescr.Text)
        Assert.Equal("0.040", f.txtSpess.Text)
        ' Saving a name that already exists asks before overwriting; answering Yes keeps three
        ' rows and replaces the thickness of row 1.
        alProssimo("MessageBoxForm", Sub(m) m.DialogResult = DialogResult.Yes)
        salva(f, "Lana di pecora", "0.10")
        Assert.Equal(3, f.grdMat.Rows.Count)
        Assert.Equal("0.100", f.grdMat.Rows(1).Cells(2).Value)

        ' Deleting row 0 (Canapa) renumbers the remaining rows, so Lana di pecora becomes 1 and
        ' Sughero 2.
        evento(f, "grdMat_CellClick", 0)
        alProssimo("MessageBoxForm", Sub(m) m.DialogResult = DialogResult.Yes)
        f.btnElim.PerformClick()
        Assert.Equal({"1 Lana di pecora", "2 Sughero"},
                     f.grdMat.Rows.Cast(Of DataGridViewRow).Select(Function(g) g.HeaderCell.Value & " " & g.Cells(1).Value))
        ' The query is built late-bound on the program's own connection; the "?" marks bind by
        ' position, so the parameters are added in the same order as they appear in the SQL.
        Dim cmd As Object = ole("OleDbCommand")
        cmd.Connection = modPan.connUte
        cmd.CommandText = "SELECT * FROM materiali WHERE nome = ? AND ind = ?"
        cmd.Parameters.AddWithValue("@nome", "Sughero")
        cmd.Parameters.AddWithValue("@ind", 2)
        Dim r As Object = cmd.ExecuteReader
        r.Read()
        ' The material was inserted after choosing list index 17 in frmConvLambda, and the stored
        ' tipo is expected to be 18; Tprog keeps the 20 °C typed there.
        Assert.Equal(18L, r("tipo"))
        Assert.Equal(20.0, r("Tprog"))
        r.Close()

        ' OK hands the choice to frmParete: it switches to the user archive, keeps the same
        ' category and lists the saved materials.
        f.btnOK.PerformClick()
        Dim p As frmParete = Global.EvsaLin.My.MyProject.Forms.frmParete
        Assert.True(p.chkUte.Checked)
        Assert.Equal("ISO", p.cboCat.Text.Substring(0, 3))
        Assert.Equal("Sughero", p.grdMat.Rows(1).Cells(0).Value)
    End Sub

    <Fact>
    Public Sub Parete_ElencaArchivioPrincipale()
        ' Uses the default form instance; unticking chkUte lists the main archive rather than the
        ' user one.
        Dim p As frmParete = Global.EvsaLin.My.MyProject.Forms.frmParete
        p.chkUte.Checked = False
        p.cboCat.SelectedIndex = 1 ' IMP
        Dim righe = p.grdMat.Rows.Cast(Of DataGridViewRow).ToList
        Assert.Equal("var", righe.Single(Function(g) g.Cells(0).Value.ToString.Contains("igrovariabile")).Cells(6).Value)
        Assert.Contains(righe, Function(g) g.Cells(0).Value.ToString.Contains("REFLEX"))
        ' A click on grid row 3 copies that material's thickness into txtSpess.
        evento(p, "grdMat_CellClick", 3)
        Assert.Equal("0.0005", p.txtSpess.Text)
        p.cboCat.SelectedIndex = 6 ' MUR
        ' The header of the last row gives the number of the last listed material of that
        ' category.
        Assert.Equal("97", p.grdMat.Rows(p.grdMat.Rows.Count - 1).HeaderCell.Value)
    End Sub

    ''' <summary>"?" marks bind in the order the values were added (IDmat, ur, sd).</summary>
    <Fact>
    Public Sub SdVariabile_SalvaERilegge()
        Dim cnn As Object = apri("modUte.mdb")
        Dim m As New clsMateriale With {.mu = -1, .ur = {30.0, 60.0, 90.0}, .sd = {5.0, 1.0, 0.1}}
        ' Saves the variable-sd table for material 7 and reads it back into a new object; the
        ' arrays must match value by value and in the same order.
        modIO.salvaMuVar(m, 7, cnn)
        Dim l As New clsMateriale
        modIO.apriMuVar(l, 7, cnn)
        Assert.Equal(m.ur, l.ur)
        Assert.Equal(m.sd, l.sd)
    End Sub

    <Fact>
    Public Sub ConvLambda_TipoEFTDigitato()
        Dim c As New clsConvLambda With {.lambdaD = 0.035, .Tprog = 30}
        c.tipo = 6 ' EPS 40-100 mm
        ' With Tprog 30 the exponent uses 30 − 10 = 20: 0.035·exp(0.066) ≈ 0.03739.
        Assert.Equal(0.035 * Math.Exp(0.0033 * 20), c.lambdaP, 10)
        c.fT = 0.004
        ' Setting tipo again after a typed fT keeps the typed factor, so the result uses 0.004.
        c.tipo = 6
        Assert.Equal(0.035 * Math.Exp(0.004 * 20), c.lambdaP, 10)
        c.Tprog = 10
        ' At 10 °C the exponent is zero, so lambdaP equals lambdaD.
        Assert.Equal(0.035, c.lambdaP, 10)
    End Sub

End Class
