Imports System.Windows.Forms
Imports MigraDoc.DocumentObjectModel.IO

Public Class ReportTests

    ' Clicks btn and answers the save dialog it opens with the file name given.
    Private Shared Sub SalvaCome(btn As Button, file As String)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick,
            Sub()
                For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                    Dim sv = Trova(Of Button)(frm, Function(b) b.Text.Replace("&", "") = "Save")
                    If sv IsNot Nothing Then
                        t.Stop()
                        Trova(Of ComboBox)(frm, Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                        sv.PerformClick()
                    End If
                Next
            End Sub
        t.Start()
        btn.PerformClick()
    End Sub

    Private Shared Function Trova(Of T As Control)(c As Control, Optional cond As Func(Of T, Boolean) = Nothing) As T
        For Each x As Control In c.Controls
            If TypeOf x Is T AndAlso (cond Is Nothing OrElse cond(DirectCast(x, T))) Then Return DirectCast(x, T)
            Dim r = Trova(Of T)(x, cond)
            If r IsNot Nothing Then Return r
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub RelazioneFinestra_MostraAreeUeVerificaLimite_EsportaRtf()
        Dim f = EvsaLin.My.MyProject.Forms
        f.frmMainDalvovex.Show()
        Dim fin = EvsaLin.modFin.finestra
        fin.descr = "Finestra prova" : fin.tipo = 1 : fin.bOpa = 0
        fin.Lw = 1.2 : fin.Hw = 1.5 : fin.Lg = 1.0 : fin.Hg = 1.3
        fin.telaio.area = 0.5 : fin.telaio.U = 1.8 : fin.trasp.area = 1.3 : fin.trasp.U = 1.1
        fin.giuntoTrasp.lungh = 4.6 : fin.giuntoTrasp.psi = 0.06 : fin.area = 1.8 : fin.U = 1.456
        EvsaLin.modPan.clima.sigla = "TO"
        anitRif.Ulim(0, 3) = 2.0
        f.frmGeom.imgFin.Image = New Drawing.Bitmap(120, 150)
        Dim rep = f.frmRtfRep
        rep.Show()
        rep.creaDocFinestra(fin)

        Dim ddl = DdlWriter.WriteToString(rep.view.Document)
        Assert.Contains("Serramento: Finestra prova", ddl)
        Assert.Contains(" = 1.46 W/m²K", ddl)
        Assert.Contains("Limite verificato", ddl)
        Dim rtf = IO.Path.Combine(IO.Path.GetTempPath(), "fin" & Guid.NewGuid().ToString("N") & ".rtf")
        SalvaCome(rep.btnRTF, rtf)
        Dim testo = IO.File.ReadAllText(rtf)
        Assert.StartsWith("{\rtf1", testo)
        Assert.Contains(" = 1.46 W/m\u178?K", testo)
        Assert.Contains("\clvmgf", testo)
        rep.Close()
    End Sub

End Class
