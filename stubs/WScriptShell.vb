' Stand-in for the Windows shell object WScript.Shell, which Mono has no COM for: CreateObject("WScript.Shell")
' finds this class by its ProgId. Only SpecialFolders, the member the dialogs call, is here.
<System.Runtime.InteropServices.ProgId("WScript.Shell")>
Public Class WScriptShell
    Public Function SpecialFolders(name As String) As String
        If name = "Desktop" Then Return Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        Return ""
    End Function
End Class
