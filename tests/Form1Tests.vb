Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports MySQL_Connector_Version_Check
Imports Xunit

' One class, so that its tests never run at once against the one registry of the process.
Public Class Form1Tests

    ''' <summary>
    ''' Key under HKEY_LOCAL_MACHINE whose value names list the registered ODBC drivers; the tests
    ''' write their drivers here.
    ''' </summary>
    Private Const DriversKey As String = "SOFTWARE\ODBC\ODBCINST.INI\ODBC Drivers"

    Shared Sub New()
        ' Before anything reads the registry: Mono keeps it in this fresh, empty folder.
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()))
    End Sub

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with this key gone; False
    ''' keeps an already missing key from raising an error.
    ''' </summary>
    Public Sub New()
        Registry.LocalMachine.DeleteSubKeyTree(DriversKey, False)
    End Sub

    ''' <summary>
    ''' Looks the box up by its Name in the form's own Controls collection, so the box must sit
    ''' directly on the form, not inside a container.
    ''' </summary>
    Private Shared Sub AssertBox(ByVal Form As Form1, ByVal Name As String, ByVal Text As String, ByVal BackColor As Color)
        Dim Box As Control = Form.Controls(Name)
        Assert.Equal(Text, Box.Text)
        Assert.Equal(BackColor, Box.BackColor)
    End Sub

    <Fact>
    Public Sub StartUpShowsEveryDriverMissingWhenNoneIsRegistered()
        Using Form As New Form1()
            ' Showing the form raises its Load event before any box is read.
            Form.Show()
            ' With the key deleted, no driver name can be found, so all four boxes must show the
            ' missing state.
            For Each Name As String In {"txt53", "txt52", "txt51", "txt351"}
                AssertBox(Form, Name, "Não disponível", Color.Orange)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub StartUpShowsRegisteredDriversAvailableAndTheOthersMissing()
        ' Registers two of the four drivers before the form exists, so start-up must mark them
        ' available and leave 5.2 and 3.51 missing.
        Using Drivers As RegistryKey = Registry.LocalMachine.CreateSubKey(DriversKey)
            Drivers.SetValue("MySQL ODBC 5.3 Unicode Driver", "Installed")
            Drivers.SetValue("MySQL ODBC 5.1 Driver", "Installed")
        End Using
        Using Form As New Form1()
            Form.Show()
            AssertBox(Form, "txt53", "Disponível", Color.LightGreen)
            AssertBox(Form, "txt52", "Não disponível", Color.Orange)
            AssertBox(Form, "txt51", "Disponível", Color.LightGreen)
            AssertBox(Form, "txt351", "Não disponível", Color.Orange)
        End Using
    End Sub

    <Fact>
    Public Sub RefreshFollowsADriverRegisteredAndRemovedWhileTheWindowIsOpen()
        ' The key is created empty after the form is built, so only the button clicks can pick up
        ' the changes below.
        Using Form As New Form1(), Drivers As RegistryKey = Registry.LocalMachine.CreateSubKey(DriversKey)
            Form.Show()
            Dim Refresh As Button = Form.Controls("Button1")
            Drivers.SetValue("MySQL ODBC 3.51 Driver", "Installed")
            Refresh.PerformClick()
            AssertBox(Form, "txt351", "Disponível", Color.LightGreen)
            ' Removing the value must turn the box back to orange, so a refresh must also clear a
            ' box it earlier marked available.
            Drivers.DeleteValue("MySQL ODBC 3.51 Driver")
            Refresh.PerformClick()
            AssertBox(Form, "txt351", "Não disponível", Color.Orange)
        End Using
    End Sub
End Class
