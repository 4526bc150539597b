''' <summary>
''' Stand-in for the Windows Script Host's "WScript.Shell" COM object, which CreateObject cannot
''' make without COM. The program creates it but calls none of its members, so it has none.
''' </summary>
<System.Runtime.InteropServices.ProgId("WScript.Shell")>
Public Class WshShell
End Class
