Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports MySQL_Connector_Version_Check
Imports Xunit

' One class, so that its tests never run at once against the one registry of the process.
Public Class Form1Tests

    Private Const DriversKey As String = "SOFTWARE\ODBC\ODBCINST.INI\ODBC Drivers"

    Shared Sub New()
        ' Before anything reads the registry: Mono keeps it in this fresh, empty folder.
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()))
    End Sub

    Public Sub New()
        Registry.LocalMachine.DeleteSubKeyTree(DriversKey, False)
    End Sub

    Private Shared Sub AssertBox(ByVal Form As Form1, ByVal Name As String, ByVal Text As String, ByVal BackColor As Color)
        Dim Box As Control = Form.Controls(Name)
        Assert.Equal(Text, Box.Text)
        Assert.Equal(BackColor, Box.BackColor)
    End Sub

    <Fact>
    Public Sub StartUpShowsEveryDriverMissingWhenNoneIsRegistered()
        Using Form As New Form1()
            Form.Show()
            For Each Name As String In {"txt53", "txt52", "txt51", "txt351"}
                AssertBox(Form, Name, "Não disponível", Color.Orange)
            Next
        End Using
    End Sub
End Class
