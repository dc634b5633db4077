''' <summary>
''' Shows the application's assembly version on the splash label when the form loads.
''' </summary>
Public Class FrmSplash

    Private Sub FrmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LblVersion.Text = "Версия " & My.Application.Info.Version.ToString & ". Загрузка..."
    End Sub
End Class
