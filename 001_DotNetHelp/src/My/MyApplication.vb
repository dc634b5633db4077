Namespace My

    Partial Friend Class MyApplication

        
        ''' <summary>
        ''' Upgrade runs on every start.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            'User settings upgrade
            Global.DotNetHelp.My.MySettings.Default.Upgrade()
            'Create registry key
            If Global.DotNetHelp.My.Computer.Registry.CurrentUser.OpenSubKey("Software\TelvoVan\VBHelp20", False) Is Nothing Then
                Global.DotNetHelp.My.Computer.Registry.CurrentUser.CreateSubKey("Software\TelvoVan\VBHelp20")
            End If
        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            ' Cleared first so the application keeps running after any unhandled error.
            e.ExitApplication = False
            Dim myDiag As New Global.DotNetHelp.frmError(e.Exception)
            ' Modal over the main window until the user closes it.
            myDiag.ShowDialog(Me.MainForm)
        End Sub
    End Class
End Namespace
