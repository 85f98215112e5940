' Stand-in for Windows' COM scripting runtime (Scripting.FileSystemObject), which does not exist
' off Windows. It holds only the members this program calls and does their work with System.IO.
Namespace Scripting
    Public Class FileSystemObject
        Public Function FileExists(ByVal FileSpec As String) As Boolean
            Return IO.File.Exists(FileSpec)
        End Function

        Public Sub CopyFile(ByVal Source As String, ByVal Destination As String, Optional ByVal OverWriteFiles As Boolean = True)
            IO.File.Copy(Source, Destination, OverWriteFiles)
        End Sub
    End Class
End Namespace
