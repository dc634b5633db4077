Imports TelvoVan.DotNetHelp.Common

Public Module modCommon

  ''' <summary>
  ''' Read and written through the registry at UserRegKey on each access, with an empty string when
  ''' the value is absent.
  ''' </summary>
  Public Property UserName() As String
    Get
      Return My.Computer.Registry.GetValue(UserRegKey, "userName", "")
    End Get
    Set(ByVal Value As String)
      My.Computer.Registry.SetValue(UserRegKey, "userName", Value)
    End Set
  End Property

  ''' <summary>
  ''' Stored as the string "1" or "0"; any other stored value, or none, reads as False.
  ''' </summary>
  Public Property isAuth() As Boolean
    Get
      Return CStr(My.Computer.Registry.GetValue(UserRegKey, "isAuth", "0")) = "1"
    End Get
    Set(ByVal Value As Boolean)
      My.Computer.Registry.SetValue(UserRegKey, "isAuth", IIf(Value, "1", "0"))
    End Set
  End Property

  ''' <summary>
  ''' In-memory cache for UserGuid; Guid.Empty means it is not yet loaded or not set.
  ''' </summary>
  Private _UserGuid As Guid

  ''' <summary>
  ''' Set on sign-in; until then the ticket guid stored by cntUserLogin.
  ''' </summary>
  Public Property UserGuid() As Guid
    Get
      ' Falls back to the registry only while the cache is empty. An empty stored string leaves it
      ' Empty, and a string that is not a guid makes New Guid throw.
      If _UserGuid = Guid.Empty Then
        Dim s As String = My.Computer.Registry.GetValue(UserRegKey, "ticketGuid", "")
        If Len(s) > 0 Then _UserGuid = New Guid(s)
      End If
      Return _UserGuid
    End Get
    Set(ByVal Value As Guid)
      _UserGuid = Value
    End Set
  End Property

  Public ReadOnly Property userRole() As String
    Get
      Return My.Computer.Registry.GetValue(UserRegKey, "userRole", "")
    End Get
  End Property

  ''' <summary>
  ''' True only when the stored role equals "admin"; a missing role reads as an empty string and
  ''' gives False.
  ''' </summary>
  Public ReadOnly Property isAdmin() As Boolean
    Get
      Return userRole = "admin"
    End Get
  End Property

  ''' <summary>
  ''' Both template paths are built from the application's base directory, not the current working
  ''' directory.
  ''' </summary>
  Public ReadOnly Property TemplatesPath() As String
    Get
      Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Templates")
    End Get
  End Property

  Public ReadOnly Property TemplatesPathAdmin() As String
    Get
      Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Templates\Admin")
    End Get
  End Property

  Public Const DefaultTemplate As String = "Статья"

  ''' <summary>
  ''' These layout and proxy properties wrap My.Settings, so their values live in the application
  ''' settings rather than in the registry like the user values above.
  ''' </summary>
  Public Property ContentVisible() As Boolean
    Get
      Return My.Settings.ContentVisible
    End Get
    Set(ByVal Value As Boolean)
      My.Settings.ContentVisible = Value
    End Set
  End Property

  Public Property ContentTitleWidth() As Integer
    Get
      Return My.Settings.ContentTitleWidth
    End Get
    Set(ByVal Value As Integer)
      My.Settings.ContentTitleWidth = Value
    End Set
  End Property

  Public Property SplitterDistance() As Integer
    Get
      Return My.Settings.SplitterDistance
    End Get
    Set(ByVal Value As Integer)
      My.Settings.SplitterDistance = Value
    End Set
  End Property

  Public Property useProxy() As Boolean
    Get
      Return My.Settings.useProxy
    End Get
    Set(ByVal Value As Boolean)
      My.Settings.useProxy = Value
    End Set
  End Property

  Public Property proxyHost() As String
    Get
      Return My.Settings.proxyHost
    End Get
    Set(ByVal Value As String)
      My.Settings.proxyHost = Value
    End Set
  End Property

  Public Property proxyPort() As Integer
    Get
      Return My.Settings.proxyPort
    End Get
    Set(ByVal Value As Integer)
      My.Settings.proxyPort = Value
    End Set
  End Property

  ''' <summary>
  ''' Builds a new ticket on each call from the current UserName and UserGuid, so a ticket made
  ''' before a sign-in keeps the old values.
  ''' </summary>
  Public Function GetUserTicket() As dotNetHelpService.Ticket
    GetUserTicket = New dotNetHelpService.Ticket
    GetUserTicket.userName = UserName
    GetUserTicket.userGUID = UserGuid
  End Function

  ''' <summary>
  ''' Any status other than OK becomes a resultException carrying the service's message, so a caller
  ''' can treat the call as succeeded once this returns.
  ''' </summary>
  Public Sub checkResult(ByVal Result As dotNetHelpService.Result)
    If Result.status <> dotNetHelpService.status.OK Then
      Throw New resultException(Result.message)
    End If
  End Sub

  Public Class resultException
    Inherits Exception

    Public Sub New(ByVal message As String)
      MyBase.New(message)
    End Sub
  End Class

  ''' <summary>
  ''' Runs the registration wizard; True when it ends with the user signed in.
  ''' </summary>
  Public Function Authorize() As Boolean
    Dim frm As New FrmActivate
    ' And, not AndAlso, so isAuth is read from the registry even after a cancelled dialog; both
    ' must hold for True.
    Authorize = frm.ShowDialog() = DialogResult.OK And isAuth
    frm.Dispose()
  End Function

  ''' <summary>
  ''' At the first start asks for the language (CBLangs: Russian, English) and stores it.
  ''' </summary>
  Public Sub SetLang()
    ' An empty stored value means no language has been chosen yet, and only then is the dialog
    ' shown, with index 0 preselected.
    Dim Lang As String = My.Computer.Registry.GetValue(UserRegKey, "lang", "")
    If Len(Lang) = 0 Then
      Dim frm As New FrmSelectLang
      frm.CBLangs.SelectedIndex = 0
      If frm.ShowDialog() = DialogResult.OK Then
        ' Index 1 maps to en-US and every other index to ru-RU.
        Lang = IIf(frm.CBLangs.SelectedIndex = 1, "en-US", "ru-RU")
        My.Computer.Registry.SetValue(UserRegKey, "lang", Lang)
      End If
      frm.Dispose()
    End If
    ' If the first-start dialog is cancelled, Lang stays empty and the thread's UI culture is left
    ' as it was, so the dialog appears again on the next call.
    If Len(Lang) > 0 Then
      Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(Lang)
    End If
  End Sub

End Module
