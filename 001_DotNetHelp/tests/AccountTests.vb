Imports System.Windows.Forms
Imports DotNetHelp
Imports DotNetHelp.dotNetHelpService

' Account jobs through the program's forms and client against the service stand-in.
<Collection("service")>
Public Class AccountTests
    ''' <summary>
    ''' The shared fixture of the "service" collection; its DataDir is where
    ''' ErrorReportReachesService looks for what the service wrote.
    ''' </summary>
    Private ReadOnly svc As StandIn

    Public Sub New(ByVal s As StandIn)
        svc = s
    End Sub

    ''' <summary>Registers a fresh user on the stand-in through the program's client and names it in modCommon.</summary>
    Private Function NewUser() As String
        ' "u" plus the first 8 of the guid's 32 hex digits gives a 9-character login, unique
        ' across runs against the same service data.
        Dim login As String = "u" & Guid.NewGuid.ToString("N").Substring(0, 8)
        ' Registers with password secret1, which the sign-in and password tests use as the old
        ' password; a status other than OK fails the test here rather than later.
        Assert.Equal(status.OK, New dotNetHelpService.dotNetHelpService().RegUser("Тест", login & "@mail.ru", login, "secret1", True, "web", "", "1.0").status)
        ' Stored in the registry, so the forms under test pick this user up through
        ' modCommon.UserName.
        modCommon.UserName = login
        Return login
    End Function

    Private Sub Click(ByVal f As Form, ByVal name As String)
        CType(Ctl(f, name), Button).PerformClick()
    End Sub

    ''' <summary>FrmActivate at its input page for a new user (the form, and PnlNewUser holding the fields).</summary>
    Private Function Wizard(ByRef pnl As Control) As FrmActivate
        Dim f As New FrmActivate
        f.Show()
        ' Choosing the new-user option and clicking Forward twice brings the wizard to its input
        ' page; the tests depend on that page order.
        CType(Ctl(f, "RBNewUser"), RadioButton).Checked = True
        Click(f, "BtnForward")
        Click(f, "BtnForward")
        pnl = Ctl(f, "PnlNewUser")
        Return f
    End Function

    Private Sub Fill(ByVal f As Control, ByVal ParamArray nameValue() As String)
        ' Takes the arguments as name/value pairs, so the array length must be even.
        For i As Integer = 0 To nameValue.Length - 1 Step 2
            Ctl(f, nameValue(i)).Text = nameValue(i + 1)
        Next
    End Sub

    <Fact>
    Public Sub RegisterNewUserThroughWizard()
        Dim login As String = "n" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim p As Control = Nothing
        Using f = Wizard(p)
            ' Every field is valid, so the Forward click starts registration and the test waits
            ' until the result label ends with the login.
            Fill(p, "TxtFIO", "Иван Петров", "TxtEMail", login & "@mail.ru", "cboHowToKnow", "Из интернета", "TxtLogin", login, "TxtPWD1", "secret1", "TxtPWD2", "secret1")
            Click(f, "BtnForward")
            Pump(Function() Ctl(f, "lblResult").Text.EndsWith(login))
        End Using
        ' Success is checked in the registry-backed user name and sign-in flag, not only on the
        ' form.
        Assert.Equal(login, modCommon.UserName)
        Assert.True(modCommon.isAuth)
    End Sub

    <Fact>
    Public Sub WizardMarksEachBadField()
        Dim p As Control = Nothing
        Using f = Wizard(p)
            ' An e-mail without an @ and a three-character password are the two bad fields; the
            ' login and the matching second password are valid.
            Fill(p, "TxtFIO", "Иван Петров", "TxtEMail", "нет-адреса", "cboHowToKnow", "Из интернета", "TxtLogin", "ivan", "TxtPWD1", "123", "TxtPWD2", "123")
            Click(f, "BtnForward")
            ' ErrorProvider1 is a non-public instance property, so it is read by reflection.
            Dim ep As ErrorProvider = f.GetType.GetProperty("ErrorProvider1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f, Nothing)
            ' The wizard stays on tab index 2, the input page, instead of moving on.
            Assert.Equal(2, CType(Ctl(f, "TabControl1"), TabControl).SelectedIndex)
            Assert.Equal("Неверный E-Mail", ep.GetError(Ctl(p, "TxtEMail")))
            Assert.Equal("Пароль должен быть не менее 6 символов", ep.GetError(Ctl(p, "TxtPWD1")))
            ' Joining both error texts checks in one assertion that neither field is marked.
            Assert.Equal("", ep.GetError(Ctl(p, "TxtLogin")) & ep.GetError(Ctl(p, "TxtPWD2")))
        End Using
    End Sub

    <Fact>
    Public Sub SignInAsksAgainOnWrongPassword()
        Dim login As String = NewUser()
        Using f As New frmLogin
            f.Show()
            ' wrong1 differs from the secret1 registered in NewUser, so the service refuses the
            ' sign-in.
            Fill(f, "TxtLogin", login, "TxtPWD", "wrong1")
            Dim msgs = MsgBoxes(Sub(m)
                                    Click(f, "OK_Button")
                                    Pump(Function() m.Count > 0)
                                End Sub)
            Assert.Equal({"Неверное имя пользователя или пароль"}, msgs)
            Assert.Equal(DialogResult.None, f.DialogResult)
            ' The service out of reach: the error is shown and the dialog stays.
            Dim settings As Configuration.ApplicationSettingsBase = GetType(frmLogin).Assembly.GetType("DotNetHelp.My.MySettings").GetProperty("Default").GetValue(Nothing, Nothing)
            Dim url As String = settings("VBHelp_localhost_Pub")
            settings("VBHelp_localhost_Pub") = "http://127.0.0.1:9/Service.asmx"
            msgs = MsgBoxes(Sub(m)
                                Click(f, "OK_Button")
                                Pump(Function() m.Count > 0)
                            End Sub)
            settings("VBHelp_localhost_Pub") = url
            Assert.Equal(DialogResult.None, f.DialogResult)
            ' The correct password finally closes the dialog with OK and marks the user signed in.
            Fill(f, "TxtPWD", "secret1")
            Click(f, "OK_Button")
            Pump(Function() f.DialogResult = DialogResult.OK)
        End Using
        Assert.True(modCommon.isAuth)
    End Sub

    <Fact>
    Public Sub ChangePassword()
        Dim login As String = NewUser()
        Using f As New FrmChangePWD
            f.Show()
            Fill(f, "TxtOldPWD", "secret1", "TxtNewPWD1", "newpwd1", "TxtNewPWD2", "newpwd1")
            ' Exactly one message box is expected, the success one, and the dialog closes with OK.
            Assert.Equal({"Пароль изменён"}, MsgBoxes(Sub(m) Click(f, "OK_Button")))
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        Dim client As New dotNetHelpService.dotNetHelpService
        ' Checked against the service directly: the new password signs in and the old one is
        ' refused.
        Assert.Equal(status.OK, client.Authorizate(login, "newpwd1", False, "1.0").status)
        Assert.Equal(status.wrongNameOrPassword, client.Authorizate(login, "secret1", False, "1.0").status)
    End Sub

    <Fact>
    Public Sub LostPassword()
        Dim login As String = NewUser()
        Using f As New frmLostPWD
            f.Show()
            ' An unknown address is refused first; then the registered user's address is accepted
            ' and the dialog closes with OK.
            Fill(f, "TxtEMailOrLogin", "nobody@mail.ru")
            Assert.Equal({"Пользователь с таким именем или адресом не найден"}, MsgBoxes(Sub(m) Click(f, "BtnOK")))
            Fill(f, "TxtEMailOrLogin", login & "@mail.ru")
            Assert.Equal({"Пароль отправлен на Ваш адрес электронной почты"}, MsgBoxes(Sub(m) Click(f, "BtnOK")))
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub ErrorReportReachesService()
        ' A unique text lets the test find this particular report in the service's portal.xml.
        Dim text As String = "сбой-" & Guid.NewGuid.ToString("N")
        Using f As New frmError(New InvalidOperationException(text))
            f.Show()
            Fill(f, "txtEMail", "a@mail.ru")
            Assert.Equal({"Отчет успешно отправлен"}, MsgBoxes(Sub(m) Click(f, "OK_Button")))
        End Using
        Assert.Contains(text, IO.File.ReadAllText(IO.Path.Combine(svc.DataDir, "portal.xml")))
    End Sub

    <Fact>
    Public Sub CheckResultRefusesWithServiceMessage()
        ' userIsAvialable serves as any status other than OK; the exception message must be the
        ' Result's message unchanged.
        Dim ex = Assert.Throws(Of modCommon.resultException)(Sub() modCommon.checkResult(New Result With {.status = status.userIsAvialable, .message = "занято"}))
        Assert.Equal("занято", ex.Message)
    End Sub
End Class
