Option Explicit On

Imports System.Data.OleDb
Imports System.Math

Module modUtil

    Public Function interi(ByVal car As Char) As Char
        If Char.IsLetter(car) Or Char.IsPunctuation(car) Then
            car = ""
            Beep()
        End If
        interi = car
    End Function

    Public Function Reali(ByVal car As Char) As Char
        If Char.IsLetter(car) Then
            car = ""
            Beep()
        End If
        If Char.IsPunctuation(car) AndAlso car <> "-" Then
            car = "."
        End If
        Reali = car
    End Function

    '*** Funzione che serve a raddoppiare gli apostrofi nelle query
    Public Function Apo2(ByVal str As String) As String
        If str Is Nothing Then
            Apo2 = ""
        Else
            Apo2 = Replace(str, "'", "''")
        End If
    End Function

    '*** Funzione che serve  a sostituire le virgole nei decimali con punti decimali
    Public Function VirgPunto(ByVal str As String) As String
        If str Is Nothing Then
            VirgPunto = ""              'altrimenti genera valore null che nelle query con concatenazione di stringhe non va bene
        Else
            VirgPunto = Replace(str, ",", ".")
        End If
    End Function

    Public Function interp(ByVal x As Double, _
                           ByVal x1 As Double, _
                           ByVal x2 As Double, _
                           ByVal y1 As Double, _
                           ByVal y2 As Double) As Double

        If x1 = x2 Then
            interp = y1
        Else
            interp = y1 + (x - x1) * (y2 - y1) / (x2 - x1)
        End If
    End Function

    ''' <summary>Esito di una verifica: verde se superata, rosso se no, come nella relazione.</summary>
    Public Sub esitoVerifica(ByVal lbl As Label, ByVal superata As Boolean)
        If superata Then
            lbl.Text = "Verifica superata"
            lbl.BackColor = Color.LightGreen
            lbl.ForeColor = Color.Black
        Else
            lbl.Text = "Verifica non superata"
            lbl.BackColor = Color.Red
            lbl.ForeColor = Color.White
        End If
    End Sub

    Public Sub colForm(ByRef frm As Form)

        frm.BackColor = Color.White

        colControlli(frm.Controls)

    End Sub

    Private Sub colControlli(ByRef controlli As System.Windows.Forms.Control.ControlCollection)

        For Each ctr As Control In controlli
            If ctr.GetType.Name = "Button" Then
                CType(ctr, Button).BackColor = colGrigio
            End If

            If ctr.GetType.Name = "DataGridView" Then
                CType(ctr, DataGridView).EnableHeadersVisualStyles = False
                CType(ctr, DataGridView).BackgroundColor = Color.White
                CType(ctr, DataGridView).ColumnHeadersDefaultCellStyle.BackColor = colBlu
                CType(ctr, DataGridView).RowHeadersDefaultCellStyle.BackColor = colBlu
                CType(ctr, DataGridView).ColumnHeadersDefaultCellStyle.ForeColor = Color.White
                CType(ctr, DataGridView).RowHeadersDefaultCellStyle.ForeColor = Color.White
                CType(ctr, DataGridView).DefaultCellStyle.BackColor = Color.White
                CType(ctr, DataGridView).DefaultCellStyle.SelectionBackColor = Color.White
                CType(ctr, DataGridView).DefaultCellStyle.SelectionForeColor = Color.Black
            End If

            If ctr.GetType.Name = "Label" Then
                If CType(ctr, Label).BorderStyle = BorderStyle.None Then
                    CType(ctr, Label).BackColor = Color.Transparent
                Else
                    CType(ctr, Label).BackColor = colGrigio
                End If
            End If

            If ctr.GetType.Name = "GroupBox" Or ctr.GetType.Name = "Panel" Or ctr.GetType.Name = "TabControl" Or ctr.GetType.Name = "TabPage" Then
                If ctr.Controls.Count > 0 Then
                    colControlli(ctr.Controls)
                End If
            End If

        Next ctr

    End Sub

End Module
