''' <summary>
''' Changes the signed-in user's password on the service.
''' </summary>
Public Class FrmChangePWD

    ''' <summary>
    ''' Checks run locally before any network call: length first, then the match. Only a True from
    ''' ChangePWD sets DialogResult to OK, so a wrong old password or an exception leaves the dialog
    ''' open.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' A five-character password gives Len 5 and is refused; six characters pass.
        If Len(TxtNewPWD1.Text) < 6 Then
            MsgBox(My.Resources.Messages.TooShortPWD, MsgBoxStyle.Exclamation)
        ElseIf TxtNewPWD1.Text <> TxtNewPWD2.Text Then
            MsgBox(My.Resources.Messages.PwdsNoMatch, MsgBoxStyle.Exclamation)
        Else
            Dim proxy As New dotNetHelpService.dotNetHelpService
            Try
                If proxy.ChangePWD(modCommon.UserName, TxtOldPWD.Text, TxtNewPWD1.Text) Then
                    MsgBox("Пароль изменён", MsgBoxStyle.Information)
                    Me.DialogResult = DialogResult.OK
                Else
                    MsgBox("Пароль не изменён: неверный старый пароль", MsgBoxStyle.Exclamation)
                End If
            Catch
                MsgBox(My.Resources.Messages.NoConnect, MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub

End Class
