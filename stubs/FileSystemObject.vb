''' <summary>
''' Stand-in for the Windows Scripting Runtime's "Scripting.FileSystemObject" COM object, which
''' CreateObject cannot make without COM. It holds only the members this program calls, doing
''' the real file operations.
''' </summary>
<System.Runtime.InteropServices.ProgId("Scripting.FileSystemObject")>
Public Class FileSystemObject
    Public Sub DeleteFile(ByVal FileSpec As String)
        System.IO.File.Delete(FileSpec)
    End Sub

    Public Sub MoveFile(ByVal Source As String, ByVal Destination As String)
        System.IO.File.Move(Source, Destination)
    End Sub
End Class
