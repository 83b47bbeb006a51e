' Stand-in for Scripting.FileSystemObject, the Windows scripting runtime's COM class, which
' can't be had here. CreateObject finds it by its ProgId; the file work is done by System.IO.
Namespace Scripting

    <System.Runtime.InteropServices.ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject
        Public Function FileExists(ByVal path As String) As Boolean
            Return System.IO.File.Exists(path)
        End Function

        Public Sub DeleteFile(ByVal path As String, ByVal force As Boolean)
            System.IO.File.Delete(path)
        End Sub
    End Class

End Namespace
