Namespace My

    Partial Friend Class MyApplication

        
        ''' <summary>
        ''' Upgrade runs on every start.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            'User settings upgrade
            Global.DotNetHelp.My.MySettings.Default.Upgrade()
            'Create registry key
            Dim key As Microsoft.Win32.RegistryKey = Global.DotNetHelp.My.Computer.Registry.CurrentUser.OpenSubKey("Software\TelvoVan\VBHelp20", False)
            If key Is Nothing Then
                key = Global.DotNetHelp.My.Computer.Registry.CurrentUser.CreateSubKey("Software\TelvoVan\VBHelp20")
            End If
            key.Close()
        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            ' Cleared first so the application keeps running after any unhandled error.
            e.ExitApplication = False
            Dim myDiag As New Global.DotNetHelp.frmError(e.Exception)
            ' Modal over the main window until the user closes it.
            myDiag.ShowDialog(Me.MainForm)
            ' A ticked "Завершить приложение" ends the program however the dialog was closed. Exit runs
            ' once the dialog is closed: from its own FormClosing it would raise that event again, and
            ' the dialog's message loop would take the quit message.
            If myDiag.chkClose.Checked Then Global.System.Windows.Forms.Application.Exit()
            myDiag.Dispose()
        End Sub
    End Class
End Namespace
