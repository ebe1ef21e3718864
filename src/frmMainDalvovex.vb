' Main window of the program: it opens the SQLite and Jet databases, lets the user switch between
' the wall panel (pnlOpa) and the window panel (pnlTrasp), and opens one child form at a time. It
' saves the current wall (parete) or window (finestra) to the user database on connUte. The
' constructor fills the shared variables conn, clima, parete and finestra, which the other
' handlers then read and replace. A save first shows frmSalva, which must set the element's
' description; an empty description cancels the save. When the form closes, the remaining trial
' minutes are updated and every open connection is closed.
Imports it.anit.base

Public Class frmMainDalvovex

    Private bSalva As Byte
    Private sFile As String 'identifica il file da salvare nel registro
    Private m_ChildFormNumber As Integer

#Region "Implementazione parete"
    ''' <summary>
    ''' Order matters here: the SQLite connection must be open before clsClima is built on it, and
    ''' clima must exist before clsParete and clsFinestra, which both take it. A failing Open throws
    ''' out of the constructor, so the form is never created.
    ''' </summary>
    Public Sub New()

        ' The InitializeComponent() call is required for Windows Forms designer support.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        percorsoAppl = My.Application.Info.DirectoryPath

        conn = New SQLite.SQLiteConnection()
        ' The database file is looked up in the DATI folder under the application directory, so
        ' the program depends on that folder layout next to the executable.
        conn.ConnectionString = "Data Source=" & percorsoAppl & "\DATI\anit.db;Version=3;Password=" & anitIO.psswd & ";"
        conn.Open()
        clima = New clsClima(conn)

        connDalvovex = New OleDb.OleDbConnection
        connDalvovex.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Application.Info.DirectoryPath & "\DATI\rht.mdb; Jet OLEDB:Database Password=" & modConst.psswd
        connDalvovex.Open()
        parete = New clsParete(clima)
        finestra = New clsFinestra(clima)

    End Sub
#End Region

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitMenuItem.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Gives the size left for child forms: the form width minus pnlOpa's width, and the height
    ''' minus the menu strip and Panel1. For example, a 1200 x 800 form with a 200-wide pnlOpa, a
    ''' 24-high menu and a 40-high Panel1 gives 1000 x 736. Only pnlOpa's width is subtracted,
    ''' whichever panel is showing.
    ''' </summary>
    Function misuraInt() As Size
        misuraInt.Width = Me.Width - pnlOpa.Width
        misuraInt.Height = Me.Height - MenuStrip.Height - Panel1.Height
    End Function

    ''' <summary>
    ''' In trial mode (bTest = 1), the minutes used in this session are taken off the count kept in
    ''' table tc, row ID 1, before the connections are closed.
    ''' </summary>
    Private Sub frmMainPan_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim nMin As Integer
        Dim cmd As OleDb.OleDbCommand
        Dim dr As OleDb.OleDbDataReader

        'verifica scadenza
        If bTest = 1 Then
            ' Whole minutes since Tini, rounded down: a session of 45 min 50 s counts as 45.
            nMin = CInt(Math.Floor((Now - Tini).TotalMinutes))
            ' A negative span means the clock now reads earlier than Tini. Such a session is
            ' charged a flat 90 minutes.
            If nMin < 0 Then nMin = 90
            cmd = New OleDb.OleDbCommand("SELECT minuti FROM tc WHERE ID=1", connUte)
            dr = cmd.ExecuteReader
            dr.Read()
            ' Stored minutes minus the session's minutes. For example, 120 stored and 45 used
            ' leaves 75; 30 stored and 45 used gives -15, which the next line clamps to 0.
            nMin = CInt(dr("minuti")) - nMin
            dr.Close()
            If nMin < 0 Then nMin = 0
            cmd.CommandText = "UPDATE tc SET minuti=" & nMin & " WHERE ID=1"
            cmd.ExecuteNonQuery()
            MsgBox("Versione prova. Tempo rimanente: " & Format(nMin, "0") & " minuti.")
        End If

        ' Each connection is closed only if it is open, so closing the form also works when a
        ' connection was never opened or was already closed.
        If connDalvovex.State = ConnectionState.Open Then connDalvovex.Close()
        If connUte.State = ConnectionState.Open Then connUte.Close()
        If conn.State = ConnectionState.Open Then conn.Close()

    End Sub

    ''' <summary>
    ''' Readies the window for a new child view. Every other open form is hidden, not closed, so its
    ''' state is kept for the next Show. All buttons in both panels are reset to white, so the
    ''' caller can then highlight its own button in colGiallo. On Error Resume Next skips any
    ''' failing statement and carries on.
    ''' </summary>
    Private Sub pulisciForm()
        On Error Resume Next
        Dim frm As Form
        Dim ctl As Object

        For Each frm In My.Application.OpenForms
            If frm IsNot Me Then frm.Hide()
        Next

        For Each ctl In pnlOpa.Controls
            ' The exact type name is compared, so a control derived from Button would not be
            ' reset.
            If ctl.GetType.Name = "Button" Then
                CType(ctl, Button).BackColor = System.Drawing.Color.White
            End If
        Next

        For Each ctl In pnlTrasp.Controls
            If ctl.GetType.Name = "Button" Then
                CType(ctl, Button).BackColor = System.Drawing.Color.White
            End If
        Next

    End Sub

    Private Sub ClimaMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuItemClima.Click
        pulisciForm()
        frmClima.Show()
    End Sub

    Private Sub IntestazioneRelazioneToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        pulisciForm()
    End Sub

    Private Sub GuidaMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GuidaMenuItem.Click
        ' Process.Start on a document path opens it with the program the system associates with
        ' PDF files.
        Process.Start(My.Application.Info.DirectoryPath & "/MANUALE/PAN5.pdf")
    End Sub

    Private Sub AboutMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AboutMenuItem.Click

    End Sub

    ''' <summary>
    ''' If the current wall has layers that are not saved, the user is asked first. Cancel stops
    ''' here. Yes runs the save and returns without creating a new element, so the user has to
    ''' choose New again. No discards the wall.
    ''' </summary>
    Private Sub mnuItemNuovoOpa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuItemNuovoOpa.Click
        Dim ris As MsgBoxResult

        If parete.materiali.Count > 0 And Not parete.bSalvato Then
            'contiene dei dati non salvati
            ris = MsgBox("Salvare la struttura " & parete.descr & "?", MsgBoxStyle.YesNoCancel)
            If ris = MsgBoxResult.Cancel Then Exit Sub
            If ris = MsgBoxResult.Yes Then
                mnuItemSalvaOpa_Click(sender, e)
                Exit Sub
            End If
        End If

        ' A fresh wall bound to the current climate replaces the old one, so nothing of the
        ' previous element is carried over.
        parete = New clsParete(clima)
        pulisciForm()
        pnlTrasp.Visible = False
        pnlOpa.Visible = True

        btnStruttOpa.BackColor = colGiallo
        frmParete.Show()
        frmParete.Text = "Nuovo elemento"

    End Sub

    ''' <summary>
    ''' Saves the current wall under a description chosen in frmSalva. A row with the same
    ''' description is overwritten under its old ID; otherwise the lowest free ID is used. The wall
    ''' row goes into pareti and one row per layer into paretiMat.
    ''' </summary>
    Private Sub mnuItemSalvaOpa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuItemSalvaOpa.Click
        Dim cmd As New OleDb.OleDbCommand
        Dim dr As OleDb.OleDbDataReader
        Dim nID As Integer
        Dim ris As System.Windows.Forms.DialogResult

        If parete.materiali.Count = 0 Then
            MsgBox("Inserire almeno un strato")
            Exit Sub
        End If

        ' bFin = False puts frmSalva in wall mode. The dialog is modal, so parete.descr is read
        ' only after it closes; an empty description means the user cancelled.
        frmSalva.bFin = False
        frmSalva.ShowDialog()
        If parete.descr = "" Then Exit Sub

        cmd.Connection = connUte
        cmd.CommandText = "SELECT * FROM pareti WHERE descr = ?"
        cmd.Parameters.AddWithValue("@descr", Trim(parete.descr))

        dr = cmd.ExecuteReader
        cmd.Parameters.Clear()
        ' The description is matched whole. When several rows match, only the first one read is
        ' overwritten.
        If dr.HasRows Then        'parete già presente: sovrascrive
            ris = MessageBox.Show("Elemento già presente, sovrascrivere?", "Salva", System.Windows.Forms.MessageBoxButtons.YesNo)
            If ris = DialogResult.No Then
                dr.Close()
                Exit Sub
            End If
            ' The existing ID is kept and its pareti row is deleted, so the INSERT below can reuse
            ' that ID.
            dr.Read()
            nID = CInt(dr("ID"))
            dr.Close()
            cmd.CommandText = "DELETE FROM pareti WHERE ID = " & nID
            cmd.ExecuteNonQuery()

        Else  'nuova parete
            dr.Close()
            ' Finds the lowest free ID by reading the IDs in ascending order and stopping at the
            ' first gap. IDs 1,2,4 give 3; IDs 1,2,3 give 4; an empty table gives 1.
            cmd.CommandText = "SELECT * FROM pareti ORDER BY ID"
            dr = cmd.ExecuteReader
            Dim n As Integer = 1

            Do While dr.Read
                If CInt(dr("ID")) <> n Then Exit Do
                n = n + 1
            Loop
            nID = n
            dr.Close()
        End If

        ' Numeric fields are run through VirgPunto and joined into the SQL text; only the
        ' description is passed as a parameter.
        cmd.CommandText = "INSERT INTO pareti (ID,descr,orient,SupEst,spess,massaSup,U,alpha) VALUES (" &
                          nID & ",?," & parete.orient & "," & parete.bSupE & "," &
                          VirgPunto(parete.spess.ToString) & "," & VirgPunto(parete.massaSup.ToString) & "," &
                          VirgPunto(parete.U.ToString) & "," & VirgPunto(parete.alpha.ToString) & ")"
        cmd.Parameters.AddWithValue("@descr", parete.descr)
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()


        ' Old layer rows for this ID are removed first, so rows left from a wall that had more
        ' layers do not survive the overwrite.
        cmd.CommandText = "DELETE FROM paretiMat WHERE ID = " & nID
        cmd.ExecuteNonQuery()

        Dim n1 As Integer = 1
        ' Layers are numbered nr = 1, 2, … in list order, which keeps their order in paretiMat.
        For Each m As clsMateriale In parete.materiali
            Try
                cmd.Parameters.Clear()
                cmd.CommandText = "INSERT INTO paretiMat (ID,nr,cat,IDmat,nome,spess,massaSup,Res,C,mu,vent,epsInt,epsEst,bUte) VALUES (" &
                              nID & "," & n1 & ",?," & m.ID & ",?," & VirgPunto(m.spess.ToString) & "," & VirgPunto(m.massaSup.ToString) & "," & VirgPunto(m.Res.ToString) &
                              "," & VirgPunto(m.C.ToString) & "," & VirgPunto(m.mu.ToString) & "," & m.vent & "," & VirgPunto(m.epsInt.ToString) & "," & VirgPunto(m.epsEst.ToString) & "," & m.bUte & ")"
                ' OleDb binds '?' placeholders by position, not by name, so @cat must be added
                ' before @nome to match the order of the placeholders in the SQL text.
                cmd.Parameters.AddWithValue("@cat", If(m.cat, ""))
                cmd.Parameters.AddWithValue("@nome", If(m.descr, ""))

                cmd.ExecuteNonQuery()
            Catch ex As Exception
                ' Only a table without the IDmat column gets it added; any other error stops the save.
                If Not ex.Message Like "*IDmat*" Then MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Salva") : Exit Sub
                cmd.Parameters.Clear()
                ' Once the column exists, the same INSERT is built again and run for this layer.
                cmd.CommandText = "ALTER TABLE paretiMat ADD IDmat Integer"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "INSERT INTO paretiMat (ID,nr,cat,IDmat,nome,spess,massaSup,Res,C,mu,vent,epsInt,epsEst,bUte) VALUES (" &
                                nID & "," & n1 & ",?," & m.ID & ",?," & VirgPunto(m.spess.ToString) & "," & VirgPunto(m.massaSup.ToString) & "," & VirgPunto(m.Res.ToString) &
                                "," & VirgPunto(m.C.ToString) & "," & VirgPunto(m.mu.ToString) & "," & m.vent & "," & VirgPunto(m.epsInt.ToString) & "," & VirgPunto(m.epsEst.ToString) & "," & m.bUte & ")"
                cmd.Parameters.AddWithValue("@cat", If(m.cat, ""))
                cmd.Parameters.AddWithValue("@nome", If(m.descr, ""))

                cmd.ExecuteNonQuery()

            End Try
            cmd.Parameters.Clear()
            ' A mu of -1 also writes the material's extra data through salvaMuVar, keyed on the
            ' material ID. An error there stops the save, which then stays unsaved.
            Try
                If m.mu = -1 Then salvaMuVar(m, m.ID, connUte)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Salva") : Exit Sub
            End Try

            n1 = n1 + 1
        Next

        ' bSalvato is set only when every layer is written. An early exit leaves the pareti row
        ' and the layers already inserted in the database while the wall still counts as unsaved.
        parete.bSalvato = True
        Me.Text = parete.descr

    End Sub


    ''' <summary>
    ''' Same unsaved-data prompt as for a new wall. Afterwards the wall panel and frmParete are
    ''' shown, and frmApriPar opens modally so the user can pick the stored element to load.
    ''' </summary>
    Private Sub mnuItemApriOpa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuItemApriOpa.Click
        Dim ris As MsgBoxResult

        If parete.materiali.Count > 0 And Not parete.bSalvato Then
            'contiene dei dati non salvati
            ris = MsgBox("Salvare la struttura " & parete.descr & "?", MsgBoxStyle.YesNoCancel)
            If ris = MsgBoxResult.Cancel Then Exit Sub
            If ris = MsgBoxResult.Yes Then
                mnuItemSalvaOpa_Click(sender, e)
                Exit Sub
            End If
        End If
        pulisciForm()
        pnlTrasp.Visible = False
        pnlOpa.Visible = True

        btnStruttOpa.BackColor = colGiallo
        frmParete.Show()
        frmApriPar.ShowDialog()
    End Sub

    ''' <summary>
    ''' The button is highlighted before the locality check, so it stays yellow even when the user
    ''' is sent to frmClima instead.
    ''' </summary>
    Private Sub btnVapSup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnVapSup.Click
        pulisciForm()
        pnlOpa.Visible = True

        btnVapSup.BackColor = colGiallo

        ' An empty clima.sigla means no locality has been chosen yet. frmClima is opened and the
        ' vapour view is not shown.
        If clima.sigla = "" Then
            MsgBox("Selezionare la località")
            frmClima.Show()
            Exit Sub
        End If

        ' btnVapInterst becomes enabled only after this view has opened with a locality set.
        btnVapInterst.Enabled = True
        frmFattTemp.Show()
        frmFattTemp.WindowState = FormWindowState.Maximized

    End Sub

    Private Sub btnStruttOpa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStruttOpa.Click
        pulisciForm()
        pnlOpa.Visible = True

        btnStruttOpa.BackColor = colGiallo
        frmParete.Show()

    End Sub

    Private Sub btnVapInterst_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnVapInterst.Click
        pulisciForm()
        pnlOpa.Visible = True

        btnVapInterst.BackColor = colGiallo
        frmPress.Show()
        frmPress.WindowState = FormWindowState.Maximized

    End Sub


    ''' <summary>
    ''' Wired to btnVerU. Like btnVapSup, it needs a locality before frmUlim can open.
    ''' </summary>
    Private Sub btnVerEst_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnVerU.Click
        pulisciForm()
        pnlOpa.Visible = True

        btnVerU.BackColor = colGiallo
        If clima.sigla = "" Then
            MsgBox("Selezionare la località")
            frmClima.Show()
            Exit Sub
        End If

        frmUlim.Show()

    End Sub

    Private Sub btnRelOpa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRelPar.Click
        ' When config = 1 the report is refused. The check comes before pulisciForm, so the forms
        ' on screen stay as they are.
        If config = 1 Then
            MessageBox.Show("Funzione disponibile nella versione completa", "Versione EDU")
            Exit Sub
        End If
        pulisciForm()

        btnRelPar.BackColor = colGiallo
        frmRtfRep.Show()
        frmRtfRep.creaDocParete()
    End Sub

#Region "Serramenti"

    ''' <summary>
    ''' Starts a new window element: the window panel is shown, finestra is rebuilt on the current
    ''' climate, and frmTipoSerr opens modally to choose the type.
    ''' </summary>
    Private Sub mnuItemNuovoTrasp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuItemNuovoTrasp.Click

        pulisciForm()
        pnlOpa.Visible = False
        pnlTrasp.Visible = True
        pnlOpa.Visible = False
        finestra = New clsFinestra(clima)

        Dim f As frmTipoSerr
        f = New frmTipoSerr
        f.ShowDialog()

    End Sub

    Private Sub mnuTrasp_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTrasp.DoubleClick
        pulisciForm()
        pnlOpa.Visible = False
        pnlTrasp.Visible = True

        frmGeom.Show()

    End Sub

    ''' <summary>
    ''' Writes the current window with the same ID rule as the wall save: an existing description is
    ''' overwritten under its ID, otherwise the lowest free ID is used. Each dependent table
    ''' (finTelai, finTrasp, finVetri, finInterc, finGiunti, pannelli, pannMat) is first cleared for
    ''' that ID and then refilled. No step catches exceptions, so an error stops the save part-way
    ''' and the confirmation message is not shown.
    ''' </summary>
    Private Sub salvaFin()
        Dim cmd As New OleDb.OleDbCommand
        Dim dr As OleDb.OleDbDataReader
        Dim nID As Integer
        Dim ris As System.Windows.Forms.DialogResult

        cmd.Connection = connUte
        cmd.CommandText = "SELECT * FROM finestre WHERE descr = ?"
        cmd.Parameters.AddWithValue("@descr", Trim(finestra.descr))

        dr = cmd.ExecuteReader
        cmd.Parameters.Clear()
        If dr.HasRows Then        'elemento già presente: sovrascrive
            ris = MessageBox.Show("Elemento già presente, sovrascrivere?", "Salva", System.Windows.Forms.MessageBoxButtons.YesNo)
            If ris = DialogResult.No Then
                dr.Close()
                Exit Sub
            End If
            dr.Read()
            nID = CInt(dr("ID"))
            dr.Close()
            cmd.CommandText = "DELETE FROM finestre WHERE ID = " & nID
            cmd.ExecuteNonQuery()

        Else  'nuovo elemento
            dr.Close()
            cmd.CommandText = "SELECT * FROM finestre ORDER BY ID"
            dr = cmd.ExecuteReader
            Dim n As Integer = 1
            Do While dr.Read
                If CInt(dr("ID")) <> n Then Exit Do
                n = n + 1
            Loop
            nID = n
            dr.Close()
        End If

        With finestra
            cmd.CommandText = "INSERT INTO finestre (ID,descr,tipo,opa,Lw,Hw,Lg,Hg,Hg2,Aw,U) VALUES (" &
                          nID & ",?," & .tipo & "," & .bOpa & "," &
                          VirgPunto(.Lw.ToString) & "," & VirgPunto(.Hw.ToString) & "," & VirgPunto(.Lg.ToString) & "," &
                          VirgPunto(.Hg.ToString) & "," & VirgPunto(.Hg2.ToString) & "," & VirgPunto(.area.ToString) & "," & VirgPunto(.U.ToString) & ")"
            cmd.Parameters.AddWithValue("@descr", If(.descr, ""))
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
        End With

        cmd.CommandText = "DELETE FROM finTelai WHERE ID = " & nID
        cmd.ExecuteNonQuery()
        ' An empty frame row is inserted for the ID, and the UPDATE below then fills in its
        ' fields.
        cmd.CommandText = "INSERT INTO finTelai (ID) VALUES (" & nID & ")"
        cmd.ExecuteNonQuery()

        With finestra.telaio
            cmd.CommandText = "UPDATE finTelai SET mat = " & .indMat & ", spess = " & VirgPunto(.spess.ToString) &
            ", AprE = " & VirgPunto(.Afe.ToString) & ", AprI = " & VirgPunto(.Afi.ToString) & ", AsvE = " & VirgPunto(.Afde.ToString) & ", AsvI = " & VirgPunto(.Afdi.ToString) &
            ", Af= " & VirgPunto(.area.ToString) & ", Uf = " & VirgPunto(.U.ToString) & " WHERE ID = " & nID
            cmd.ExecuteNonQuery()
        End With

        cmd.CommandText = "DELETE FROM finTrasp WHERE ID = " & nID
        cmd.ExecuteNonQuery()
        With finestra.trasp
            cmd.CommandText = "INSERT INTO finTrasp (ID,nrVetri,incl,Ag,Ug) VALUES (" & nID & "," & .nrVetri & "," & VirgPunto(.incl.ToString) & "," & VirgPunto(.area.ToString) & "," & VirgPunto(.U.ToString) & ")"
            cmd.ExecuteNonQuery()
        End With

        cmd.CommandText = "DELETE FROM finVetri WHERE ID = " & nID
        cmd.ExecuteNonQuery()
        With finestra.trasp
            ' Panes are stored from 1 to nrVetri, with nr equal to the pane index.
            For n As Integer = 1 To .nrVetri
                With .vetro(n)
                    cmd.CommandText = "INSERT INTO finVetri (ID,nr,descr,spess,lambda,eps,tau,rho) VALUES (" & nID & "," & n & ",?," &
                    VirgPunto(.spess.ToString) & "," & VirgPunto(.lambda.ToString) & "," & VirgPunto(.epsEst.ToString) & "," & VirgPunto(.tau.ToString) &
                    "," & VirgPunto(.rho.ToString) & ")"
                    cmd.Parameters.AddWithValue("@descr", If(.descr, ""))
                    cmd.ExecuteNonQuery()
                    cmd.Parameters.Clear()
                End With
            Next
        End With

        cmd.CommandText = "DELETE FROM finInterc WHERE ID = " & nID
        cmd.ExecuteNonQuery()
        With finestra.trasp
            ' There is one gas gap between each pair of panes: 3 panes give gaps 1 and 2. With 0
            ' or 1 pane, no finInterc rows are written.
            For n As Integer = 1 To .nrVetri - 1
                With .intGas(n)
                    cmd.CommandText = "INSERT INTO finInterc (ID,nr,gas,spess,R) VALUES (" & nID & "," & n & "," & .IDgas & "," & VirgPunto(.spess.ToString) & "," & VirgPunto(.R.ToString) & ")"
                    cmd.ExecuteNonQuery()
                End With
            Next
        End With

        cmd.CommandText = "DELETE FROM finGiunti WHERE ID = " & nID
        cmd.ExecuteNonQuery()

        ' bOpa selects which joints are stored. 0 writes only the glazing joint (tipo 1), 2 writes
        ' only the panel joint (tipo 2), and 1 writes both.
        If finestra.bOpa < 2 Then
            With finestra.giuntoTrasp
                cmd.CommandText = "INSERT INTO finGiunti (ID,tipo,psi,lungh,bMiglio) VALUES (" & nID & ",1," &
                                  VirgPunto(.psi.ToString) & "," & VirgPunto(.lungh.ToString) & "," & .bMiglio & ")"
                cmd.ExecuteNonQuery()
            End With

        End If

        If finestra.bOpa > 0 Then
            With finestra.giuntoPann
                cmd.CommandText = "INSERT INTO finGiunti (ID,tipo,psi,lungh) VALUES (" & nID & ",2," &
                                  VirgPunto(.psi.ToString) & "," & VirgPunto(.lungh.ToString) & ")"
                cmd.ExecuteNonQuery()
            End With
        End If

        cmd.CommandText = "DELETE FROM pannelli WHERE ID = " & nID
        cmd.ExecuteNonQuery()
        With finestra.pann
            cmd.CommandText = "INSERT INTO pannelli (ID,descr,spess,massaSup,U) VALUES (" & nID & ",?," & VirgPunto(.spess.ToString) &
            "," & VirgPunto(.massaSup.ToString) & "," & VirgPunto(.U.ToString) & ")"
            cmd.Parameters.AddWithValue("@descr", If(.descr, ""))
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()

        End With

        cmd.CommandText = "DELETE FROM pannMat WHERE ID = " & nID
        cmd.ExecuteNonQuery()

        With finestra.pann
            Dim m As clsMateriale
            ' The materials list is zero-based, while nr in pannMat starts at 1, hence Item(n -
            ' 1).
            For n As Integer = 1 To finestra.pann.materiali.Count
                m = finestra.pann.materiali.Item(n - 1)
                cmd.CommandText = "INSERT INTO pannMat (ID,nr,cat,nome,spess,massaSup,res,vent,epsInt,epsEst,bUte) VALUES (" & nID & "," & n & ",?,?," &
                    VirgPunto(m.spess.ToString) & "," & VirgPunto(m.massaSup.ToString) & "," & VirgPunto(m.Res.ToString) & "," & m.vent & "," & VirgPunto(m.epsInt.ToString) & "," &
                    VirgPunto(m.epsEst.ToString) & "," & m.bUte & ")"
                cmd.Parameters.AddWithValue("@cat", If(m.cat, ""))
                cmd.Parameters.AddWithValue("@nome", If(m.descr, ""))
                cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()
            Next

        End With

        MsgBox("Salvataggio effettuato", , "Salva")

    End Sub

    ''' <summary>
    ''' bFin = True puts frmSalva in window mode. An empty description after the dialog means the
    ''' user cancelled.
    ''' </summary>
    Private Sub mnuItemSalvaTrasp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuItemSalvaTrasp.Click
        frmSalva.bFin = True
        frmSalva.ShowDialog()
        If finestra.descr = "" Then Exit Sub

        salvaFin()
    End Sub

    Private Sub mnuItemApriTrasp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuItemApriTrasp.Click

        ' A window type above 0 is taken to mean a window is in progress. There is no saved flag,
        ' so the user is asked even if it was already saved. Yes saves and returns without opening
        ' the picker.
        If finestra.tipo > 0 Then
            Dim ris As MsgBoxResult
            'contiene dei dati non salvati
            ris = MsgBox("Salvare il serramento " & finestra.descr & "?", MsgBoxStyle.YesNoCancel)
            If ris = MsgBoxResult.Cancel Then Exit Sub

            If ris = MsgBoxResult.Yes Then
                frmSalva.bFin = True
                frmSalva.ShowDialog()
                If finestra.descr = "" Then Exit Sub

                salvaFin()
                Exit Sub

            End If


        End If
        ' The window panel is shown and frmApriFin opens modally to load a stored window.
        pnlTrasp.Visible = True
        pnlOpa.Visible = False
        frmApriFin.ShowDialog()

    End Sub

    Private Sub btnTelaio_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTelaio.Click
        pulisciForm()

        btnTelaio.BackColor = colGiallo
        frmTelai.Show()
    End Sub

    Private Sub btnGeom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGeom.Click

        pulisciForm()

        btnGeom.BackColor = colGiallo
        frmGeom.Show()

    End Sub

    Private Sub btnTrasp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTrasp.Click
        pulisciForm()

        btnTrasp.BackColor = colGiallo
        frmVetri.Show()
    End Sub

    Private Sub btnGiunti_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGiunti.Click
        pulisciForm()

        btnGiunti.BackColor = colGiallo
        frmGiunti.Show()
    End Sub

#End Region

    ''' <summary>
    ''' Double-clicking the wall menu shows the wall panel and frmParete without creating a new
    ''' wall, so the current parete stays as it is.
    ''' </summary>
    Private Sub mnuOpa_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles mnuOpa.DoubleClick
        pulisciForm()
        pnlOpa.Visible = True
        pnlTrasp.Visible = False

        frmParete.Show()
    End Sub

    Private Sub btnPann_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPann.Click

        pulisciForm()

        btnPann.BackColor = colGiallo
        frmPannello.Show()
    End Sub

    Private Sub btnRisFin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRisFin.Click

        pulisciForm()
        btnRisFin.BackColor = colGiallo
        frmRisFin.Show()
    End Sub

    ''' <summary>
    ''' Same EDU check as the wall report. Here the current finestra is passed to the report
    ''' builder.
    ''' </summary>
    Private Sub btnRel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRel.Click
        If config = 1 Then
            MessageBox.Show("Funzione disponibile nella versione completa", "Versione EDU")
            Exit Sub
        End If

        pulisciForm()

        btnRel.BackColor = colGiallo
        frmRtfRep.Show()
        frmRtfRep.creaDocFinestra(finestra)

    End Sub

    ''' <summary>
    ''' Like the other panel buttons: the forms are cleared, this button is highlighted, and frmDina
    ''' is shown.
    ''' </summary>
    Private Sub btnDina_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDina.Click
        pulisciForm()
        btnDina.BackColor = colGiallo
        frmDina.Show()
    End Sub

    Private Sub frmMainPan_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
    End Sub


    Private Sub mnuOpa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuOpa.Click

    End Sub

    Private Sub mnuGen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuGen.Click

    End Sub
End Class
