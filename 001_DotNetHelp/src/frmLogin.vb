''' <summary>
''' Sign-in asked for by the service; closes with OK once Auth signs the user in.
''' </summary>
Public Class frmLogin

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Auth.BeginAuth()
    End Sub

    Private Sub Auth_AuthOK(ByVal userGuid As System.Guid) Handles Auth.AuthOK
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
