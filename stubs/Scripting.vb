' Stand-in for the Windows Scripting Runtime's FileSystemObject (COM, not on this machine).
' Only the members the program calls, doing the real file work through System.IO.
Namespace Scripting

    Public Class FileSystemObject

        Public Function FileExists(ByVal FileSpec As String) As Boolean
            Return System.IO.File.Exists(FileSpec)
        End Function

        Public Sub CopyFile(ByVal Source As String, ByVal Destination As String)
            System.IO.File.Copy(Source, Destination, True)
        End Sub

    End Class

End Namespace
