' Stand-in for Windows' Scripting.FileSystemObject, which clsSplit reaches through CreateObject:
' there is no COM here, so CreateObject finds this class by its ProgId. Only the members that
' clsSplit calls, over System.IO.
Namespace Scripting
    <System.Runtime.InteropServices.ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject
        Public Function FileExists(ByVal FileSpec As String) As Boolean
            Return System.IO.File.Exists(FileSpec)
        End Function

        Public Sub DeleteFile(ByVal FileSpec As String, Optional ByVal Force As Boolean = False)
            System.IO.File.Delete(FileSpec)
        End Sub
    End Class
End Namespace
