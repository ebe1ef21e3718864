Imports System.Numerics
Imports System.Reflection
Imports System.Windows.Forms
Imports EvsaLin

Public Class StructureTests

    ''' <summary>
    ''' Returns the project's default form instances, so every test works on the same form objects
    ''' until they are disposed.
    ''' </summary>
    Private Shared ReadOnly Property F As EvsaLin.My.MyProject.MyForms
        Get
            Return EvsaLin.My.MyProject.Forms
        End Get
    End Property

    ' Definisci struttura: mattoni semipieni 12 cm, intercapedine non ventilata 5 cm, forati 8 cm, con
    ' l'archivio utente in una copia nuova del modello.
    Private Shared Function componi() As frmParete
        ' Each call gets its own copy of the model database under a new GUID name, so saves and
        ' deletions in one test never reach another.
        Dim db = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString & ".mdb")
        F.frmMainDalvovex.Show()
        IO.File.Copy(IO.Path.Combine(percorsoAppl, "DATI", "modUte.mdb"), db)
        ' The connection is built by type name through the application's assembly and stored in
        ' the shared connUte, which the forms use for the user archive.
        connUte = GetType(frmParete).Assembly.CreateInstance("System.Data.OleDb.OleDbConnection")
        connUte.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & db & "; Jet OLEDB:Database Password=" & psswd
        connUte.Open()
        ' parete is the shared element that the forms edit; a fresh one starts with no layers.
        parete = New clsParete(clima)
        Dim p = F.frmParete
        p.Show()
        ' Each triple is category index, material row and thickness in millimetres: 120 mm, a 50
        ' mm air layer (row 0 of category 11), then 80 mm.
        For Each s In {({6, 2, 120}), ({11, 0, 50}), ({6, 0, 80})}
            p.cboCat.SelectedIndex = s(0)
            evento(p, "grdMat_CellClick", s(1))
            ' Millimetres become metres written with an invariant-culture point, e.g. 120 →
            ' "0.12".
            p.txtSpess.Text = (s(2) / 1000).ToString(Globalization.CultureInfo.InvariantCulture)
            ' Position Count + 1 appends the new layer after the current last one.
            p.updNr.Value = parete.materiali.Count + 1
            p.btnAgg.PerformClick()
        Next
        Return p
    End Function

    <Fact>
    Public Sub ComponiParete()
        Dim p = componi()
        Assert.Equal({"MUR", "INA", "MUR"}, parete.materiali.Select(Function(m) m.cat))
        Assert.Equal({"0.250", "260.06", "260.06", "0.77", "1.294"}, p.grdRis.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value))
        Assert.Equal("0.183", p.grdStrati.Rows(2).Cells(8).Value)
        ' Skip(1) leaves out the first row of the dynamic grid; one of the five values is a time
        ' shift written as hours and minutes.
        Assert.Equal({"0.751", "0.581", "6h 20'", "46.46", "93.46"}, p.grdDin.Rows.Cast(Of DataGridViewRow).Skip(1).Take(5).Select(Function(r) r.Cells(0).Value))
        ' the internal surface row is no layer to move up
        evento(p, "grdStrati_RowEnter", 4)
        Assert.False(p.btnSu.Enabled)
        ' a reflective membrane typed past the end brings its air layer along
        p.cboCat.SelectedIndex = p.cboCat.FindString("IMP")
        evento(p, "grdMat_CellClick", p.grdMat.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString.Contains("REFLEX")).Index)
        ' Position 9 lies past the three layers. The assertion expects the membrane and an INA
        ' layer to be appended together, as layers 4 and 5.
        p.updNr.Value = 9 : p.btnAgg.PerformClick()
        Assert.Equal({"IMP", "INA"}, parete.materiali.Skip(3).Select(Function(m) m.cat))
    End Sub

    <Fact>
    Public Sub SalvaRiapriElimina_ElementoInterno()
        Dim p = componi()
        ' chkInt marks the element as internal; after reopening, bSupE reads back as 1.
        p.chkInt.Checked = True
        Dim U = parete.U
        alProssimo("frmSalva", Sub(s)
                                   DirectCast(s, frmSalva).txtDescr.Text = "Interna"
                                   DirectCast(s, frmSalva).btnOK.PerformClick()
                               End Sub)
        ' The save menu handler is private, so it is invoked by reflection, while alProssimo fills
        ' in and confirms the save dialog when it appears.
        F.frmMainDalvovex.GetType.GetMethod("mnuItemSalvaOpa_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F.frmMainDalvovex, {Nothing, EventArgs.Empty})
        ' Replacing parete before opening proves that the description, U and layers come back from
        ' the database and not from memory.
        parete = New clsParete(clima)
        Dim a = F.frmApriPar
        a.GetType.GetMethod("aggiornaPar", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(a, Nothing)
        evento(a, "grdPar_CellClick", 0)
        evento(a, "btnApri_Click")
        Assert.Equal({"Interna", "1"}, {parete.descr, parete.bSupE.ToString})
        Assert.Equal(U, parete.U, 9)
        Assert.Equal(3, parete.materiali.Count)
        ' a stored layer that cannot be read: the element open stays
        Dim cmd As Object = GetType(frmParete).Assembly.CreateInstance("System.Data.OleDb.OleDbCommand")
        cmd.Connection = connUte
        ' Clearing bUte on every stored layer makes the next open fail while reading the layers.
        cmd.CommandText = "UPDATE paretiMat SET bUte = NULL" : cmd.ExecuteNonQuery()
        Dim aperta = parete
        ' OK acknowledges the error message; the Same assertion then shows that the element opened
        ' before is still the current one.
        alProssimo("MessageBoxForm", Sub(m) m.DialogResult = DialogResult.OK)
        evento(a, "btnApri_Click")
        Assert.Same(aperta, parete)
        alProssimo("MessageBoxForm", Sub(m) m.DialogResult = DialogResult.Yes)
        ' Yes confirms the deletion. The list ends empty because this database copy holds only
        ' this element.
        evento(a, "btnElim_Click")
        Assert.Equal(0, a.grdPar.Rows.Count)
    End Sub

    <Fact>
    Public Sub ModificaDopoSalva_NuovoChiedeDiSalvare()
        Dim p = componi()
        alProssimo("frmSalva", Sub(s)
                                   DirectCast(s, frmSalva).txtDescr.Text = "Parete"
                                   DirectCast(s, frmSalva).btnOK.PerformClick()
                               End Sub)
        evento(F.frmMainDalvovex, "mnuItemSalvaOpa_Click")
        Assert.True(parete.bSalvato)
        ' Selecting layer 2 and deleting it with Yes is an edit after saving, so bSalvato turns
        ' false.
        p.updNr.Value = 2
        alProssimo("MessageBoxForm", Sub(m) m.DialogResult = DialogResult.Yes)
        p.btnElim.PerformClick()
        Assert.False(parete.bSalvato)
        ' Nuovo asks to save the edit; Annulla keeps it
        Dim modificata = parete
        ' Cancel on the save prompt stops Nuovo, so the edited two-layer element stays current.
        alProssimo("MessageBoxForm", Sub(m) m.DialogResult = DialogResult.Cancel)
        evento(F.frmMainDalvovex, "mnuItemNuovoOpa_Click")
        Assert.Same(modificata, parete)
        Assert.Equal(2, parete.materiali.Count)
    End Sub

    <Fact>
    Public Sub SimulazioneGiornalieraEsporta()
        componi()
        Dim d = F.frmDina
        d.Show()
        d.btnCalc.PerformClick()
        Assert.Equal(parete.Yie, CDbl(d.lblYieA.Text), 2)
        Assert.Equal("6h 20'", d.lblPhiA.Text)
        ' The export writes to a fixed file under the user's documents. Deleting it first means
        ' the first line read below can only come from this export.
        Dim ris = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "/Software ANIT/PAN5/ris.txt"
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(ris))
        IO.File.Delete(ris)
        alProssimo("MessageBoxForm", Sub(m) m.DialogResult = DialogResult.OK)
        d.btnExp.PerformClick()
        Assert.Equal("Temperatura", IO.File.ReadLines(ris).First)
    End Sub

    Private Shared Function strato(cat As String, sp As Double, lambda As Double, rho As Double, c As Double) As clsMateriale
        ' mu is fixed at 10 and both emissivities at 0.9, so air-layer resistances come from the
        ' 0.9/0.9 case quoted below.
        Return New clsMateriale With {.cat = cat, .spess = sp, .lambda = lambda, .rho = rho, .C = c, .mu = 10, .epsEst = 0.9, .epsInt = 0.9}
    End Function

    <Fact>
    Public Sub AirLayerResistanceAndU_ISO6946()
        ' Tabella UNI EN ISO 6946 (ε 0,9 / 0,9): 25 mm orizzontale 0,18, ascendente 0,16; 300 mm discendente 0,23.
        Dim a = strato("INA", 0.025, 0, 1, 1004)
        ' orient 1, 0 and −1 are the horizontal, upward and downward cases of that comment: 0.18,
        ' 0.16 and, at 300 mm, 0.23.
        a.orient = 1 : Assert.Equal(0.18, a.Res, 2)
        a.orient = 0 : Assert.Equal(0.16, a.Res, 2)
        a.spess = 0.3 : a.orient = -1 : Assert.Equal(0.23, a.Res, 2)
        ' Setting vent to 1 halves the resistance of the same layer.
        Dim r = a.Res : a.vent = 1 : Assert.Equal(r / 2, a.Res, 6)
        Dim p As New clsParete(Nothing)
        p.materiali.Add(strato("MUR", 0.12, 0.4, 1000, 840))
        Dim ar = strato("INA", 0.04, 0, 1, 1004) : ar.orient = 1
        p.materiali.Add(ar)
        p.materiali.Add(strato("INT", 0.02, 0.7, 1400, 1000))
        p.calcTot()
        ' 0,13 + 0,30 + 0,183 + 0,0286 + 0,04
        Assert.Equal(1 / (0.13 + 0.3 + 0.1831 + 0.02 / 0.7 + 0.04), p.U, 3)
        ' Per the assertion, the masonry gives 0.12 × 1000 = 120 kg/m², the air gives 0.04 × 1 =
        ' 0.04, and the third layer adds nothing.
        Assert.Equal(120 + 0.04 + 0, p.massaSupInt, 6)
    End Sub

    <Fact>
    Public Sub SurfaceResistancesByOrientationAndSurface()
        Dim p As New clsParete(Nothing)
        ' orient 0 gives Rsi 0.10 and orient −1 gives 0.17, both with an external 0.04.
        p.orient = 0 : Assert.Equal({0.1, 0.04}, {p.Rsi, p.Rse})
        p.orient = -1 : Assert.Equal({0.17, 0.04}, {p.Rsi, p.Rse})
        ' Writing 0.2 into Rsi still reads back 0.17, and bSupE 6 makes Rse equal that internal
        ' value.
        p.Rsi = 0.2 : p.bSupE = 6 : Assert.Equal({0.17, 0.17}, {p.Rsi, p.Rse})
        p.orient = 1 : p.bSupE = 1 : Assert.Equal({0.13, 0.13}, {p.Rsi, p.Rse})
        ' bSupE 1 gives the external side the internal 0.13, while bSupE 4 gives 0.04.
        p.bSupE = 4 : Assert.Equal({0.13, 0.04}, {p.Rsi, p.Rse})
    End Sub

    ' Lastra omogenea: θ'' = iω/a·θ, k = (1+i)/δ; matrice [ch kd, -sh kd/(λk); -λk sh kd, ch kd] tra due superfici.
    Private Shared Function Z12Z11(d As Double, l As Double, rc As Double, Ri As Double, Re As Double) As Complex()
        ' k = (1+i)/δ with δ = √(λ·T/(π·ρc)) and a period T of 86400 s, one day.
        Dim k = New Complex(1, 1) / Math.Sqrt(l * 86400 / (Math.PI * rc))
        Dim A = Complex.Cosh(k * d), B = -Complex.Sinh(k * d) / (l * k), C = -l * k * Complex.Sinh(k * d)
        ' The first element folds both surface resistances into the transfer term. The second is
        ' the term used for the internal admittance.
        Return {B - A * Ri - Re * (A - C * Ri), A - Re * C}
    End Function

    <Fact>
    Public Sub PeriodicParametersOfSlab_ISO13786()
        Dim p As New clsParete(Nothing)
        p.orient = 0
        p.materiali.Add(strato("CLS", 0.3, 1.8, 2300, 1000))
        p.calcTot() : p.calcF()
        ' Each case pairs an internal resistance (0.10, then 0.17) with the transmittance, phase,
        ' internal admittance and capacity that the element stored for it.
        For Each caso In {New Object() {0.1, p.Yie, p.phi, p.Yii, p.chiInt}, New Object() {0.17, p.YieEst, p.phiEst, p.YiiEst, p.chiIntEst}}
            Dim z = Z12Z11(0.3, 1.8, 2300000.0, caso(0), 0.04)
            ' The periodic transmittance is Y = −1/Z12.
            Dim Y = -1 / z(0)
            Assert.Equal(Y.Magnitude, caso(1), 4)
            ' The phase in radians becomes hours with 2π = 24 h, so −π/2 gives 6 h; Mod 24 keeps
            ' the result within 0–24.
            Assert.Equal((24 - Y.Phase * 12 / Math.PI) Mod 24, caso(2), 3)
            Assert.Equal((z(1) / z(0)).Magnitude, caso(3), 4)
            Assert.Equal(86.4 / (2 * Math.PI) * ((z(1) - 1) / z(0)).Magnitude, caso(4), 3)
        Next
        ' The decrement factor f is Yie divided by the steady-state U.
        Assert.Equal(p.Yie / p.U, p.f, 6)
        Assert.InRange(p.phi, 7, 10)
    End Sub

End Class
