' Shows the splash screen, and on acceptance decides which form opens next. It reads the serial
' number of the drive holding the application and opens the per-user Jet database, creating it
' from a template if it is missing. With config 1 it opens the main and climate forms directly.
' Otherwise it reads the trial minutes and the stored PW from table tc, creating the table or its
' row with 90 minutes and PW 0 when absent. A PW equal to password(SN) opens the main form with
' bTest 0; any other value sets bTest 1 and shows frmPW modally.
Imports System.Data.OleDb
Imports Scripting

Public Class frmSplash

    Private Sub btnAcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAcc.Click
        Dim fs As New FileSystemObject
        Dim d As Drive

        Dim comm As OleDbCommand
        Dim reader As OleDbDataReader
        Dim minutiTrasc As Integer

        d = fs.GetDrive(fs.GetDriveName(My.Application.Info.DirectoryPath))
        SN = d.SerialNumber.ToString

        connUte = New OleDbConnection

        ' ----------------Apre connessione al file utenti------- 
        If Not My.Computer.FileSystem.DirectoryExists(dirUte) Then My.Computer.FileSystem.CreateDirectory(dirUte)
        ' The template is copied only when the user file is absent, so an existing user database
        ' is never overwritten.
        If Not My.Computer.FileSystem.FileExists(dirUte & "\RHTu.mdb") Then _
                                My.Computer.FileSystem.CopyFile(dirAppl & "\DATI\modUte.mdb", dirUte & "\RHTu.mdb")
        connUte.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dirUte & "\RHTu.mdb" & _
                                   "; Jet OLEDB:Database Password=" & psswd
        connUte.Open()

        'Config EDU
        If config = 1 Then
            bTest = 0
            frmMainDalvovex.Show()
            frmClima.Show()
            Me.Close()
            Exit Sub
        End If

        ' -------------- visualizza finstra di inserimento PW-----------------
        comm = New OleDbCommand("SELECT * FROM tc", connUte)
        ' Any exception while reading tc, such as the table not existing, leads to creating tc and
        ' seeding its single row.
        Try
            reader = comm.ExecuteReader()
            If reader.HasRows Then
                reader.Read()
                minutiTrasc = reader.Item("minuti")
                PW = reader.Item("PW")
                reader.Close()
            Else
                reader.Close()
                minutiTrasc = 90
                PW = 0
                comm.CommandText = "INSERT INTO tc (ID, minuti, PW) VALUES (1,90,0)"
                comm.ExecuteNonQuery()
            End If
        Catch ex As Exception
            minutiTrasc = 90
            PW = 0
            comm.CommandText = "CREATE TABLE tc (ID Integer, minuti Integer, PW Double)"
            comm.ExecuteNonQuery()
            comm.CommandText = "INSERT INTO tc (ID, minuti, PW) VALUES (1,90,0)"
            comm.ExecuteNonQuery()
        End Try
        Tini = Now

        ' The stored PW must equal password applied to this drive's serial number, or the program
        ' runs as a trial.
        If PW = password(SN) Then
            bTest = 0
            frmMainDalvovex.Show()
        Else
            bTest = 1
            ' At zero or fewer minutes, Avanti is disabled, so frmPW cannot be passed.
            If minutiTrasc > 0 Then
                frmPW.lblTempo.Text = "Versione prova. Tempo rimanente: " & minutiTrasc & " minuti."
                frmPW.btnAvanti.Enabled = True
            Else
                frmPW.lblTempo.Text = "Versione prova. Tempo scaduto."
                frmPW.btnAvanti.Enabled = False
            End If
            frmPW.ShowDialog()
        End If
        Me.Close()
    End Sub

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Digitare i dettagli del costruttore nella parte sotto la chiamata a InitializeComponent().

    End Sub

    Private Sub frmSplash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If config = 1 Then
            lblVers.Text = "Versione EDU"
        Else
            lblVers.Text = "Versione " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build
        End If
        lblData.Text = My.Application.Info.Description
    End Sub

    Private Sub btnNacc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNacc.Click
        Me.Close()
        End
    End Sub
End Class
