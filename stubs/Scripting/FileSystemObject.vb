' Stand-in for the COM Scripting runtime's FileSystemObject (scrrun.dll), which does not exist
' here. Only what frmSplash calls: GetDriveName, GetDrive and Drive.SerialNumber. The serial
' number is read from the file system that holds the given path (its file-system id).
Namespace Global.Scripting

    Public Class FileSystemObject
        ''' <summary>The root of the path (its drive on Windows, "/" here).</summary>
        Public Function GetDriveName(ByVal path As String) As String
            Return System.IO.Path.GetPathRoot(System.IO.Path.GetFullPath(path))
        End Function

        Public Function GetDrive(ByVal nome As String) As Drive
            Return New Drive(nome)
        End Function
    End Class

    Public Class Drive
        Private mPath As String

        Public Sub New(ByVal path As String)
            mPath = path
        End Sub

        ''' <summary>The id of the file system holding the path (stat -f), as a positive number.</summary>
        Public ReadOnly Property SerialNumber() As Integer
            Get
                Dim psi As New ProcessStartInfo("stat", "-f -c %i """ & mPath & """")
                psi.UseShellExecute = False
                psi.RedirectStandardOutput = True
                Using p As Process = Process.Start(psi)
                    Dim id As String = p.StandardOutput.ReadToEnd().Trim()
                    p.WaitForExit()
                    Return CInt(Convert.ToUInt64(id, 16) And &H7FFFFFFFUL)
                End Using
            End Get
        End Property
    End Class

End Namespace
