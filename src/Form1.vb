' Checks the registry for four MySQL ODBC driver entries and shows each one's availability in its
' own text box. Button1 runs every check through RegKeyExists, and one shared handler recolors a
' box whenever its text changes, so the color follows the text. Loading the form clicks the
' button, so results appear at startup.
Imports Microsoft.Win32

Public Class Form1


    ''' <summary>
    ''' Any error, whether from creating the shell object or from RegRead, jumps to ErrHandler and
    ''' yields False; a successful read returns True.
    ''' </summary>
    Function RegKeyExists(ByVal i_RegKey As String) As Boolean
        Dim Reg As Object

        On Error GoTo ErrHandler

        Reg = CreateObject("WScript.Shell")
        Reg.RegRead(i_RegKey)

        Return True

ErrHandler:
        RegKeyExists = False
    End Function


    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click


        ' Without a trailing backslash, RegRead treats the last segment as a value name under the
        ' ODBC Drivers key.
        If RegKeyExists("HKEY_LOCAL_MACHINE\SOFTWARE\ODBC\ODBCINST.INI\ODBC Drivers\MySQL ODBC 5.3 Unicode Driver") Then
            txt53.Text = "Disponível"
        Else
            txt53.Text = "Não disponível"
        End If


        If RegKeyExists("HKEY_LOCAL_MACHINE\SOFTWARE\ODBC\ODBCINST.INI\ODBC Drivers\MySQL ODBC 5.2 Unicode Driver") Then
            txt52.Text = "Disponível"
        Else
            txt52.Text = "Não disponível"
        End If

        If RegKeyExists("HKEY_LOCAL_MACHINE\SOFTWARE\ODBC\ODBCINST.INI\ODBC Drivers\MySQL ODBC 5.1 Driver") Then
            txt51.Text = "Disponível"
        Else
            txt51.Text = "Não disponível"
        End If

        If RegKeyExists("HKEY_LOCAL_MACHINE\SOFTWARE\ODBC\ODBCINST.INI\ODBC Drivers\MySQL ODBC 3.51 Driver") Then
            txt351.Text = "Disponível"
        Else
            txt351.Text = "Não disponível"
        End If


    End Sub

    Private Sub TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt53.TextChanged, txt351.TextChanged, txt52.TextChanged, txt51.TextChanged
        If sender.Text = "Disponível" Then
            sender.BackColor = Color.LightGreen
        ElseIf sender.Text = "Não disponível" Then
            sender.BackColor = Color.Orange
        End If
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Button1.PerformClick()
    End Sub
End Class
