Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Form1's default instance becomes the main form, shown at start-up.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.MySQL_Connector_Version_Check.Form1
        End Sub
    End Class
End Namespace
