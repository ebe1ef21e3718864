''' <summary>
''' Holds three shared RGB colors and the config selector, starting at 0, that configurazione
''' switches on between cases 0 and 1.
''' </summary>
Module modConfig

    Public config As Integer = 0
    Public colBlu As Color = Color.FromArgb(11, 75, 150)
    Public colGiallo As Color = Color.FromArgb(250, 203, 0)
    Public colGrigio As Color = Color.FromArgb(193, 193, 193)

    Public Sub configurazione()

        Select Case config

            Case 0

            Case 1

        End Select

    End Sub

End Module
