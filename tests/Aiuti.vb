Imports System.Reflection
Imports System.Windows.Forms

''' <summary>Helpers the form tests share.</summary>
Module Aiuti

    ''' <summary>Runs a form's private event handler as Windows Forms would (riga: a click on a grid row).</summary>
    Sub evento(o As Object, nome As String, Optional riga As Integer = -1)
        Dim m = o.GetType().GetMethod(nome, BindingFlags.NonPublic Or BindingFlags.Instance)
        m.Invoke(o, If(m.GetParameters().Length = 0, {}, {o, If(riga < 0, EventArgs.Empty, New DataGridViewCellEventArgs(0, riga))}))
    End Sub

    ''' <summary>Acts on the next form of that type shown (a modal one blocks the caller).</summary>
    Sub alProssimo(tipo As String, azione As Action(Of Form))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.GetType.Name = tipo AndAlso f.Visible Then t.Stop() : azione(f) : Exit Sub
                               Next
                           End Sub
        t.Start()
    End Sub

End Module
