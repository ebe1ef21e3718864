Imports System.Math
Imports it.anit.base.anitUtil

Module modConst

    Public dirAppl As String = My.Application.Info.DirectoryPath
    ''' <summary>
    ''' Per-user data folder under the user's Documents folder.
    ''' </summary>
    Public dirUte As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALVOVEX"
    Public psswd As String = "<password>"

    ''' <summary>
    ''' Maps a three-letter material category code to its drawing colour. An unlisted code reaches
    ''' End Function and returns the default Color, which is Color.Empty.
    ''' </summary>
    Public Function colore(ByVal sig As String) As System.Drawing.Color

        Select Case sig
            Case "CLS" : Return Color.FromArgb(128, 128, 128) '           'console (solaio cantina)
            Case "IMP" : Return Color.FromArgb(128, 128, 255) '           'impalcato passarella
            Case "INA" : Return Color.FromArgb(192, 255, 255) '           'strato d'aria UNI
            Case "INT" : Return Color.FromArgb(255, 255, 128) '           'intonaco o marmo
            Case "ISO" : Return Color.FromArgb(128, 255, 128) '           'isolante in fibra
            Case "LEG" : Return Color.FromArgb(128, 64, 0) '              'legno
            Case "MET" : Return Color.FromArgb(0, 128, 128) '             'metallo
            Case "MUR" : Return Color.FromArgb(255, 128, 0) '             'muratura
            Case "PLA" : Return Color.FromArgb(255, 255, 0) '             'laterizio
            Case "ROC" : Return Color.FromArgb(255, 128, 128) '           'roccia
            Case "SOL" : Return Color.FromArgb(0, 128, 0) '               'solaio o pietra
            Case "VAR" : Return Color.FromArgb(192, 0, 192) '             'materiali vari
            Case "UTE" : Return Color.FromArgb(255, 255, 255) '           'utente
            Case "PCM" : Return Color.FromArgb(166, 0, 55) '              'PCM
        End Select

    End Function

    ''' <summary>
    ''' Hex RGB without a leading '#', matching the colour colore gives for each code listed here,
    ''' so change both together. An unlisted code returns an empty string.
    ''' </summary>
    Public Function HTMcol(ByVal sig As String) As String

        Dim htmlcol As String = ""
        Select Case sig
            Case "CLS" : Return "808080" '           'console (solaio cantina)
            Case "IMP" : Return "8080FF" '           'impalcato passarella
            Case "INA" : Return "C0FFFF" '           'strato d'aria UNI
            Case "INT" : Return "FFFF80" '           'intonaco o marmo
            Case "ISO" : Return "80FF80" '           'isolante in fibra
            Case "LEG" : Return "804000" '           'legno
            Case "MET" : Return "008080" '           'metallo
            Case "MUR" : Return "FF8000" '           'muratura
            Case "PLA" : Return "FFFF00" '           'laterizio
            Case "ROC" : Return "FF8080" '           'roccia
            Case "SOL" : Return "008000" '           'solaio o pietra
            Case "VAR" : Return "C000C0" '             'materiali vari
            Case "UTE" : Return "FFFFFF" '           'utente
            Case "PCM" : Return "A60037" '           'PCM
        End Select
        Return htmlcol

    End Function

End Module
