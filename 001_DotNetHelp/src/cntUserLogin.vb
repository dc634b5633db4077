''' <summary>
''' Logs a user in through a web service, or registers a new one, after checking the input lengths,
''' and runs the service calls asynchronously. BeginAuth and NewUser start the calls and pass the
''' service proxy as the async state. The callbacks move back to the UI thread, check the result and
''' hand the returned Guid to AuthorizateOK. AuthorizateOK stores the save-me choice in the current
''' user's registry, updates the shared UserName, UserGuid and isAuth values, and raises AuthOK.
''' Each failure raises AuthError instead.
''' </summary>
Public Class cntUserLogin
    Public Event AuthOK(ByVal userGuid As Guid)
    Public Event AuthError()
    Public Property Login() As String
        Get
            Return TxtLogin.Text
        End Get
        Set(ByVal value As String)
            TxtLogin.Text = value
        End Set
    End Property
    Public Property Password() As String
        Get
            Return TxtPWD.Text
        End Get
        Set(ByVal value As String)
            TxtPWD.Text = value
        End Set
    End Property
    Public Sub BeginAuth()
        ' Runs both validators directly so the error texts match the current fields even if the
        ' user never left them; neither handler reads its arguments.
        TxtLogin_Validated(Me, Nothing)
        TxtPWD_Validated(Me, Nothing)
        ' Concatenating both error texts and testing the length checks that both are empty. For
        ' example, a two-letter login leaves a message, so no call is made.
        If Len(ErrorProvider1.GetError(TxtPWD) + ErrorProvider1.GetError(TxtLogin)) = 0 Then
            Dim proxy As New dotNetHelpService.dotNetHelpService
            ' The proxy itself is the async state, so the callback gets back the same instance to
            ' call EndAuthorizate on.
            proxy.BeginAuthorizate(TxtLogin.Text, TxtPWD.Text, ChkSaveMe.Checked, My.Application.Info.Version.ToString, AddressOf AuthCallback, proxy)
        Else
            RaiseEvent AuthError()
        End If
    End Sub
    Private Sub AuthCallback(ByVal r As IAsyncResult)
        ' The callback may run on a worker thread. Invoke re-enters this method on the UI thread
        ' with the same IAsyncResult, where InvokeRequired is False.
        If Me.InvokeRequired Then
            Me.Invoke(New AsyncCallback(AddressOf AuthCallback), New Object() {r})
        Else
            Dim proxy As dotNetHelpService.dotNetHelpService = DirectCast(r.AsyncState, dotNetHelpService.dotNetHelpService)
            Try
                Dim res As dotNetHelpService.AuthorizateResult = proxy.EndAuthorizate(r)
                checkResult(res)
                AuthorizateOK(res.userGuid)
            Catch ex As Exception
                ' Any exception from EndAuthorizate, checkResult or AuthorizateOK is shown to the
                ' user and turned into AuthError.
                MsgBox(ex.Message, MsgBoxStyle.Information)
                RaiseEvent AuthError()
            End Try
        End If
    End Sub
    Private Sub cntUserLogin_Load(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles MyBase.Load
        TxtLogin.Text = UserName
        ' A missing value defaults to 0, so the box is ticked only when the stored flag equals 1.
        ChkSaveMe.Checked = CInt(My.Computer.Registry.GetValue( _
              "HKEY_CURRENT_USER\Software\TelvoVan\VBHelp20", _
               "savePWD", 0)) = 1
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        BackColor = Color.Transparent
    End Sub

    Private Sub TxtLogin_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLogin.Validated
        ' Validated only sets or clears the message; it does not stop focus from moving.
        If TxtLogin.Text.Length < 3 Then
            ErrorProvider1.SetError(TxtLogin, "Имя должно быть не менее 3 символов")
        Else
            ErrorProvider1.SetError(TxtLogin, "")
        End If
    End Sub

    Private Sub TxtPWD_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPWD.Validated
        If TxtPWD.Text.Length < 6 Then
            ErrorProvider1.SetError(TxtPWD, "Слишком короткий пароль")
        Else
            ErrorProvider1.SetError(TxtPWD, "")
        End If
    End Sub
    Public Sub NewUser(ByVal FIO As String, _
                          ByVal eMail As String, _
                          ByVal userName As String, _
                          ByVal pwd As String, _
                          ByVal Save As Boolean, _
                          ByVal howKnow As String, _
                          ByVal country As String)
        ' Only the full name is checked here. The login and password are copied into the text
        ' boxes so AuthorizateOK later saves the registered name.
        If Len(FIO) < 1 Then
            RaiseEvent AuthError()
            Exit Sub
        End If
        Application.DoEvents()
        ChkSaveMe.Checked = Save
        TxtLogin.Text = userName
        TxtPWD.Text = pwd
        Dim proxy As New dotNetHelpService.dotNetHelpService
        proxy.BeginRegUser(FIO, eMail, userName, pwd, Save, howKnow, country, My.Application.Info.Version.ToString, AddressOf NewUserCallback, proxy)
    End Sub

    Private Sub NewUserCallback(ByVal r As IAsyncResult)
        If InvokeRequired Then
            Me.Invoke(New AsyncCallback(AddressOf NewUserCallback), New Object() {r})
        Else
            Try
                ' AsyncState is an Object and is assigned here without a cast, unlike in
                ' AuthCallback.
                Dim proxy As dotNetHelpService.dotNetHelpService = r.AsyncState
                Dim res As dotNetHelpService.AuthorizateResult = proxy.EndRegUser(r)
                checkResult(res)
                AuthorizateOK(res.userGuid)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Information)
                RaiseEvent AuthError()
            End Try
        End If

    End Sub

    Private Sub AuthorizateOK(ByVal g As System.Guid)
        ' Both IIf branches are constants, so the stored flag is always 1 or 0, which is what the
        ' load handler compares against.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TelvoVan\VBHelp20", "savePWD", IIf(ChkSaveMe.Checked, 1, 0))
        If ChkSaveMe.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TelvoVan\VBHelp20", "ticketGuid", g.ToString)
        Else
            ' When the user did not choose to be remembered, the stored value is replaced by a
            ' fresh random Guid instead of the one the service returned.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TelvoVan\VBHelp20", "ticketGuid", Guid.NewGuid)
        End If
        ' These shared values, not the events alone, are how the rest of the program sees the
        ' logged-in user.
        UserGuid = g
        UserName = TxtLogin.Text
        isAuth = True
        RaiseEvent AuthOK(g)
    End Sub

    ''' <summary>
    ''' Overloads hides the base Enabled. It toggles only the three inputs, and the getter reports
    ''' the login box alone.
    ''' </summary>
    Public Overloads Property Enabled() As Boolean
        Get
            Return TxtLogin.Enabled
        End Get
        Set(ByVal value As Boolean)
            TxtLogin.Enabled = value
            TxtPWD.Enabled = value
            ChkSaveMe.Enabled = value
        End Set
    End Property

End Class
