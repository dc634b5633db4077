' Runs a five-page activation wizard on a tab control. Each page's Tag holds its caption, and
' ToStep selects a page, resets the buttons and then calls RunStep for page-specific work. CurStep
' is the state they share. On index 2 the user chooses between a registered and a new account, and
' Forward validates the new-account fields there. Entering index 3 from index 2 locks the buttons
' and starts an Auth call. The AuthError and AuthOK events then send the wizard back to index 2 or
' on to index 4.
Imports System.Text.RegularExpressions
Imports PublicLib

Public Class FrmActivate

    ''' <summary>
    ''' Holds the index of the page on screen. ToStep reads it as the previous page before
    ''' overwriting it, so RunStep can tell a forward move from a backward one.
    ''' </summary>
    Private CurStep As Integer

    Private Sub FrmActivate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The tags must be set before ToStep(0), because ToStep copies the selected tab's Tag into
        ' LblCaption. tp3 gets an empty caption since RunStep replaces it with the registered-user
        ' or new-user text.
        tp1.Tag = My.Resources.Messages.ActivateWelcome
        tp2.Tag = My.Resources.Messages.Status
        tp3.Tag = ""
        tp4.Tag = My.Resources.Messages.Wait & "..."
        tp5.Tag = My.Resources.Messages.Finish
        ToStep(0)
    End Sub


    Private Sub ToStep(ByVal StepID As Integer)
        ' Any index at or past TabCount closes the dialog with OK instead of selecting a page.
        If StepID >= TabControl1.TabCount Then
            Me.DialogResult = DialogResult.OK
            Close()
            Exit Sub
        End If


        TabControl1.SelectedIndex = StepID
        LblCaption.Text = CStr(TabControl1.SelectedTab.Tag)
        BtnBack.Enabled = True
        BtnForward.Enabled = True
        BtnCancel.Enabled = True
        BtnCancel.Text = My.Resources.Messages.Cancel
        BtnCancel.DialogResult = DialogResult.Cancel

        If StepID = 0 Then BtnBack.Enabled = False
        ' On the last page Forward is disabled and Cancel turns into a Finish button that returns
        ' OK.
        If StepID >= TabControl1.TabCount - 1 Then
            BtnForward.Enabled = False
            BtnCancel.Text = My.Resources.Messages.Finish
            BtnCancel.DialogResult = DialogResult.OK

        End If

        ' The old index must be captured before CurStep changes, or RunStep could not see where
        ' the move came from.
        Dim PrevStep As Integer = CurStep
        CurStep = StepID
        RunStep(StepID, PrevStep)

    End Sub



    Private Sub RunStep(ByVal StepID As Integer, ByVal PrevStepID As Integer)
        Select Case StepID
            Case 2
                PnlNewUser.Visible = (Not RBRegUser.Checked)
                PnlRegUser.Visible = RBRegUser.Checked
                LblCaption.Text = IIf(RBRegUser.Checked, My.Resources.Messages.RegisteredUser, My.Resources.Messages.NewUser)


            Case 3
                ' Only a move from index 2 starts a request. Pressing Back on index 4 calls
                ' ToStep(3) with previous index 4, which jumps straight to index 2. All buttons
                ' stay disabled until an Auth event calls ToStep again.
                If PrevStepID = 2 Then
                    BtnCancel.Enabled = False
                    BtnBack.Enabled = False
                    BtnForward.Enabled = False
                    PnlNewUser.Visible = False
                    PnlRegUser.Visible = False
                    If RBRegUser.Checked Then
                        Auth.BeginAuth()
                    Else
                        Auth.NewUser(TxtFIO.Text, TxtEMail.Text, TxtLogin.Text, TxtPWD1.Text, chkRememberMe.Checked, cboHowToKnow.Text, TxtCountry.Text)
                    End If

                Else ' back
                    ToStep(2)
                End If


            Case 4
                lblResult.Text = "Программа зарегистрирована на пользователя " & modCommon.UserName

        End Select

    End Sub

    Private Sub BtnForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnForward.Click
        ' Only new-user input on index 2 is checked. Every check runs before the single exit, so
        ' all bad fields are flagged at once.
        If CurStep = 2 Then
            If RBNewUser.Checked Then
                Dim err As Boolean
                ' The trimmed values are written back into the boxes, so the checks and
                ' Auth.NewUser see the same text. For example, " ab " becomes "ab", whose length
                ' of 2 fails the minimum of 3.
                TxtPWD1.Text = Trim(TxtPWD1.Text)
                TxtPWD2.Text = Trim(TxtPWD2.Text)
                TxtLogin.Text = Trim(TxtLogin.Text)
                TxtFIO.Text = Trim(TxtFIO.Text)
                TxtEMail.Text = Trim(TxtEMail.Text)

                Application.DoEvents()
                If Len(TxtFIO.Text) < 3 Then
                    ErrorProvider1.SetError(TxtFIO, My.Resources.Messages.FullNameRequired)
                    err = True
                End If
                ' The pattern is anchored, so the whole trimmed field must be one address.
                Dim r As Regex = New Regex("^\w+([-+.]\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*$", RegexOptions.IgnoreCase)
                If Not r.IsMatch(TxtEMail.Text) Then
                    ErrorProvider1.SetError(TxtEMail, My.Resources.Messages.Incorrect & " E-Mail")
                    err = True
                End If

                If Len(cboHowToKnow.Text) < 3 Then
                    ErrorProvider1.SetError(cboHowToKnow, "Укажите как Вы узнали про Dot Net Help")
                    err = True
                End If

                TxtLogin.Text = Trim(TxtLogin.Text)
                If Len(TxtLogin.Text) < 3 Then
                    ErrorProvider1.SetError(TxtLogin, My.Resources.Messages.TooShortUserName)
                    err = True
                End If

                If Len(TxtPWD1.Text) < 6 Then
                    ErrorProvider1.SetError(TxtPWD1, My.Resources.Messages.TooShortPWD)
                    err = True
                End If

                ' Both password boxes were trimmed above, so spaces at either end do not cause a
                ' mismatch.
                If TxtPWD1.Text <> TxtPWD2.Text Then
                    ErrorProvider1.SetError(TxtPWD2, My.Resources.Messages.PwdsNoMatch)
                    err = True
                End If

                If err Then Exit Sub
            Else
                Application.DoEvents()

            End If
        End If
        ' When validation passes, or on any page other than index 2, Forward simply advances one
        ' page.
        ToStep(CurStep + 1)
    End Sub

    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        ToStep(CurStep - 1)
    End Sub

    Private Sub Auth_AuthError() Handles Auth.AuthError
        ' Returning to index 2 keeps the entered values, so the user can correct them and try
        ' again.
        ToStep(2)
    End Sub

    Private Sub Auth_AuthOK(ByVal userGuid As System.Guid) Handles Auth.AuthOK
        ' The received Guid is not used here. The result page reads the user name from modCommon.
        ToStep(4)
    End Sub

    Private Sub TxtFIO_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFIO.Validated
        ' The Validated handlers repeat the Forward checks for one field at a time and clear that
        ' field's error when it passes. Except for e-mail, they do not trim. "  ab" therefore has
        ' length 4 and passes here, but it fails on Forward after trimming.
        If Len(TxtFIO.Text) < 3 Then
            ErrorProvider1.SetError(TxtFIO, My.Resources.Messages.FullNameRequired)
        Else
            ErrorProvider1.SetError(TxtFIO, "")
        End If
    End Sub


    Private Sub TxtEMail_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEMail.Validated
        Dim r As Regex = New Regex("^\w+([-+.]\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*$", RegexOptions.IgnoreCase)
        If Not r.IsMatch(Trim(TxtEMail.Text)) Then
            ErrorProvider1.SetError(TxtEMail, My.Resources.Messages.Incorrect & " E-Mail")
        Else
            ErrorProvider1.SetError(TxtEMail, "")
        End If
    End Sub

    Private Sub TxtLogin_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLogin.Validated
        If Len(TxtLogin.Text) < 3 Then
            ErrorProvider1.SetError(TxtLogin, My.Resources.Messages.TooShortUserName)
        Else
            ErrorProvider1.SetError(TxtLogin, "")
        End If
    End Sub

    Private Sub TxtPWD1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPWD1.Validated
        If Len(TxtPWD1.Text) < 6 Then
            ErrorProvider1.SetError(TxtPWD1, My.Resources.Messages.TooShortPWD)
        Else
            ErrorProvider1.SetError(TxtPWD1, "")
        End If
    End Sub

    Private Sub TxtPWD2_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPWD2.Validated
        ' The raw texts are compared here, so the result can differ from the trimmed comparison
        ' made on Forward.
        If TxtPWD1.Text <> TxtPWD2.Text Then
            ErrorProvider1.SetError(TxtPWD2, My.Resources.Messages.PwdsNoMatch)
        Else
            ErrorProvider1.SetError(TxtPWD2, "")
        End If
    End Sub

    Private Sub cboHowToKnow_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboHowToKnow.Validated
        If Len(cboHowToKnow.Text) < 3 Then
            ErrorProvider1.SetError(cboHowToKnow, "Укажите как Вы узнали про Dot Net Help")
        Else
            ErrorProvider1.SetError(cboHowToKnow, "")
        End If
    End Sub
End Class
