' Stand-in for the Windows Script Host's WScript.Shell COM object, for machines with no COM (Mono).
' CreateObject("WScript.Shell") finds it by its ProgId. It holds only RegRead, the member that
' Form1 calls, and reads through Microsoft.Win32.Registry (on Mono, the registry kept in the
' folder that MONO_REGISTRY_PATH names).
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

<ProgId("WScript.Shell")>
Public Class WScriptShell

    ' Name is a root key, a key path and a last segment that names the value; a trailing
    ' backslash names the key's default value. A missing key or value raises an error.
    Public Function RegRead(ByVal Name As String) As Object
        Dim LastSlash As Integer = Name.LastIndexOf("\"c)
        Dim Value As Object = Registry.GetValue(Name.Substring(0, LastSlash), Name.Substring(LastSlash + 1), Nothing)
        If Value Is Nothing Then
            Throw New COMException("Unable to open registry key """ & Name & """ for reading.", &H80070002)
        End If
        Return Value
    End Function
End Class
