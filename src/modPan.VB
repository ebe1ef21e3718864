Option Strict Off
Option Explicit On

Imports MigraDoc.Extensibility
Imports MigraDoc.DocumentObjectModel.Tables
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.DocumentObjectModel.Styles
Imports MigraDoc.RtfRendering
Imports MigraDoc.Rendering


Imports System.Data.OleDb
Imports MigraDoc.DocumentObjectModel.Shapes
Imports System.Security.Cryptography
Imports Color = System.Drawing.Color

Module modPan
    Public sDoc As String
    Public parete As it.anit.base.clsParete
    Public clima As it.anit.base.clsClima

    Public connDalvovex As OleDb.OleDbConnection
    Public connUte As OleDb.OleDbConnection
    Public connImport As OleDb.OleDbConnection
    Public TE As clsTempEst
    Public nrDoc As Integer
    Public PW As Long
    Public SN As String
    Public bTest As Byte
    Public Tini As Date


Sub scriviCond(ByRef grd As DataGridView, ByRef vap As clsGlaser)

    Dim Inizio As Integer
    Dim i As Integer
    Dim col, col1 As Integer
    Dim intf As clsInterfaccia

    With grd

        'Elimina colonne vecchie:
        For i = .Columns.Count To 2 Step -1
            .Columns.RemoveAt(i - 1)
        Next

        For i = 1 To vap.interfacce.Count - 2
            intf = vap.interfacce(i)

            If intf.bCond Then
                .Columns.Add("Interfaccia" & i, "Interf." & i & vbCrLf & "Flusso Vap. [kg/m²s]")
                .Columns.Add("CondAcc" & i, vbCrLf & "Cond.Acc. [kg/m²]")
                .Columns.Add("Giorni" & i, vbCrLf & "Giorni")

                For j As Integer = 0 To 11
                    'Ripiazza i valori del g a gennaio a sin della tabella:
                    col = IIf(j < 3, j + 10, j - 2)

                    .Rows(j).Cells("Interfaccia" & i).Value = intf.Gc(j + 1)
                    If intf.Gc(j + 1) <> 0 Then
                        If intf.Gc(j + 1) > 0 Then
                            .Rows(j).Cells("Interfaccia" & i).Style.BackColor = Color.Yellow
                        Else
                            .Rows(j).Cells("Interfaccia" & i).Style.BackColor = Color.Cyan
                        End If
                    Else
                        .Rows(j).Cells("Interfaccia" & i).Style.BackColor = grd.DefaultCellStyle.BackColor
                    End If

                    .Rows(j).Cells("CondAcc" & i).Value = intf.Ma(j + 1)
                    If intf.Ma(j + 1) > 0 Then
                        If intf.Ma(j + 1) > 0.5 Then
                            .Rows(j).Cells("CondAcc" & i).Style.BackColor = Color.Red
                        Else
                            .Rows(j).Cells("CondAcc" & i).Style.BackColor = Color.Yellow
                        End If
                    Else
                        .Rows(j).Cells("CondAcc" & i).Style.BackColor = grd.DefaultCellStyle.BackColor
                    End If

                    If intf.Ma(j + 1) = 0 And intf.Ma(j) > 0 Then
                        .Rows(j).Cells("Giorni" & i).Value = intf.t1
                    Else
                        .Rows(j).Cells("Giorni" & i).Value = ""
                    End If
                Next

                If intf.Ma(12) > 0 Then
                    .Rows(11).Cells("CondAcc" & i).Style.BackColor = Color.Red
                End If

            End If
        Next

        For i = 1 To .Columns.Count - 1
            .Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(i).Width = 60
            If i Mod 3 = 0 Then
                .Columns(i).DefaultCellStyle.Format = "0.0"
            Else
                .Columns(i).DefaultCellStyle.Format = "0.0000"
            End If
        Next
    End With
End Sub

Public Function password(ByVal SN As String) As Long
    On Error Resume Next

    Dim i As Int32
    Dim curr As Int64

    For i = 1 To Len(SN)
        curr += (Val(Mid(SN, i, 1)) + 3) * 11 ^ (i - 1)
    Next

    password = curr
End Function

End Module
