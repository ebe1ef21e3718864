Imports System.Windows.Forms

Public Class StartTests

    ''' <summary>Minutes and PW stored in table tc of the user database.</summary>
    Private Shared Function leggiTc() As Double()
        ' Opens the user database inside the folder the test assigned to dirUte, so each run reads
        ' the file that its own start-up just created.
        Using cn As New System.Data.SQLite.SQLiteConnection("Data Source=" & EvsaLin.modConst.dirUte & "/RHTu.mdb;Password=" & EvsaLin.modConst.psswd)
            cn.Open()
            ' Only the row with ID 1 is read, and the result of Read is not checked, so a missing
            ' row fails at the field access instead of returning defaults.
            Using rd = New System.Data.SQLite.SQLiteCommand("SELECT minuti, PW FROM tc WHERE ID=1", cn).ExecuteReader()
                rd.Read()
                ' Index 0 is the remaining minutes and index 1 is the PW column.
                Return {CDbl(rd("minuti")), CDbl(rd("PW"))}
            End Using
        End Using
    End Function

    <Fact>
    Public Sub TrialGate_FreshUserDatabaseGives90Minutes_WrongCodeRefused_SessionCharged()
        ' A new GUID-named folder gives the application a user database that has never been used,
        ' which is what sends start-up down the first-run trial path.
        EvsaLin.modConst.dirUte = IO.Path.Combine(IO.Path.GetTempPath(), "dalvovex" & Guid.NewGuid().ToString("N"))
        Dim f = EvsaLin.My.MyProject.Forms
        Dim tempo As String = "", rifiutato As Boolean, passo As Integer
        ' PerformClick on the splash button blocks until the main form runs, so this timer drives
        ' the modal dialogs from inside their message loops.
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick,
            Sub()
                For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                    ' Message boxes are closed first and the tick ends there, so no dialog can
                    ' stall the steps below.
                    If frm.GetType().Name = "MessageBoxForm" Then frm.Close() : Exit Sub
                Next
                If Not f.frmPW.Visible Then Exit Sub
                ' passo goes 0 → 1 → 2. First a code is typed and stored, then the trial
                ' continues, and at 2 the timer does nothing more.
                If passo = 0 Then
                    tempo = f.frmPW.lblTempo.Text
                    f.frmPW.txtPW.Text = "12345"
                    passo = 1
                    ' BeginInvoke lets this tick return before the click runs, so a message box
                    ' the click opens is closed by a later tick.
                    f.frmPW.BeginInvoke(New Action(AddressOf f.frmPW.btnMem.PerformClick))
                ElseIf passo = 1 Then
                    ' Reaching step 1 while the password form is still visible is what shows the
                    ' code was refused.
                    rifiutato = True
                    passo = 2
                    f.frmPW.BeginInvoke(New Action(AddressOf f.frmPW.btnAvanti.PerformClick))
                End If
            End Sub
        t.Start()
        f.frmSplash.Show()
        f.frmSplash.btnAcc.PerformClick()

        Assert.Equal("Versione prova. Tempo rimanente: 90 minuti.", tempo)
        Assert.True(rifiutato)
        Assert.Equal(0.0, leggiTc()(1))
        Assert.True(f.frmMainDalvovex.Visible)
        Assert.Equal(CByte(1), EvsaLin.modPan.bTest)

        ' Backdating Tini by 35.5 minutes makes closing the main form charge that session. The
        ' assertion expects 55 left out of the 90 minutes.
        EvsaLin.modPan.Tini = Now.AddMinutes(-35.5)
        f.frmMainDalvovex.Close()
        t.Stop()
        Assert.Equal(55.0, leggiTc()(0))
        f.frmPW.Dispose()
        f.frmSplash.Dispose()
    End Sub

End Class
