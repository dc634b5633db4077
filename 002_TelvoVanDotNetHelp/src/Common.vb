''' <summary>
''' Shared helpers built on per-user registry values under UserRegKey. A stored user name and auth
''' flag decide item icon indices, and a semicolon-delimited language list becomes a row filter
''' expression. The module also lazily holds one image list and a DSLocal reference for other code.
''' Registry getters return their defaults when a value is absent, and GetItemIcon's results index
''' into the list from GetCommonImageList.
''' </summary>
Public Module Common
  Public Const RegKey As String = "Software\TelvoVan\VBHelp20"
  Public Const UserRegKey As String = "HKEY_CURRENT_USER\" & RegKey

  Private Property UserName() As String
    Get
      Return My.Computer.Registry.GetValue(UserRegKey, "userName", "")
    End Get
    Set(ByVal Value As String)
      My.Computer.Registry.SetValue(UserRegKey, "userName", Value)
    End Set
  End Property

  Private Property isAuth() As Boolean
    Get
      ' The flag is stored as the string "1" or "0"; anything but "1", including a missing value,
      ' reads as False.
      Return CStr(My.Computer.Registry.GetValue(UserRegKey, "isAuth", "0")) = "1"
    End Get
    Set(ByVal Value As Boolean)
      My.Computer.Registry.SetValue(UserRegKey, "isAuth", IIf(Value, "1", "0"))
    End Set
  End Property

  ''' <summary>
  ''' Type 1 maps to icon 0 and type 2 to icon 1; other types add offset P to a base of 5 (own), 2
  ''' (other) or 8 (unpublished). For example, a published, deleted item whose author matches the
  ''' user, ignoring case, while authenticated gives 5 + 2 = 7.
  ''' </summary>
  Public Function GetItemIcon(ByVal PubAuthor As String, _
                               ByVal AllowPub As Boolean, _
                               ByVal Delete As Boolean, _
                               ByVal WasPubed As Boolean, _
                               ByVal Type As Integer) As Integer
    Dim P As Integer

    If Type = 1 Then
      Return 0
    ElseIf Type = 2 Then
      Return 1
    Else
      Dim Own = 5
      Dim Other = 2
      Dim Unpub = 8
      If AllowPub Then P = 1
      ' Delete is tested after AllowPub, so it wins when both are set and P ends at 2.
      If Delete Then P = 2
      If WasPubed Then
        If String.Compare(PubAuthor, UserName, True) = 0 And isAuth Then
          Return Own + P
        Else
          Return Other + P
        End If
      Else
        ' Unpublished deleted items fall back to Unpub, so AllowPub alone gives 9 and Delete gives
        ' 8.
        Return IIf(P < 2, Unpub + P, Unpub)
      End If
    End If

  End Function


  Public Function GenerateFilter() As String
    Dim List() As String
    Dim Item As String

    List = Split(WithoutPar(UserLangs), ";")
    ' The seed term keeps Fl non-empty, so every language is joined with " or "; ";A;B;" yields
    ' "lang like ';;' or lang like '*;A;*' or lang like '*;B;*'".
    Dim Fl As String = "lang like ';;'"
    For Each Item In List
      If Len(Item) > 0 Then
        If Len(Fl) > 0 Then Fl += " or "
        Fl += "lang like '*;" & Item & ";*'"
      End If
    Next
    Return Fl

  End Function

  Public Property UserLangs() As String
    Get
      Return My.Computer.Registry.GetValue(UserRegKey, "langFilter", ";Visual C#;ASP.Net;Visual Basic 6;Visual Basic.Net;")
    End Get
    Set(ByVal Value As String)
      My.Computer.Registry.SetValue(UserRegKey, "langFilter", Value)
    End Set
  End Property

  Public Function WithoutPar(ByVal text As String) As String
    ' Strips at most one leading and one trailing semicolon, so the split list has no empty first
    ' or last entry.
    If text.StartsWith(";") Then text = text.Substring(1)
    If text.EndsWith(";") Then text = text.Substring(0, text.Length - 1)
    WithoutPar = text
  End Function

  Public Sub FillGradient(ByVal P As Bitmap, ByVal FromColor As Color, _
                              ByVal ToColor As Color, _
                              ByVal Mode As Drawing2D.LinearGradientMode)
    ' The gradient spans the graphics' visible bounds, which for a fresh bitmap cover the whole
    ' image.
    Dim xGraph As Graphics = Graphics.FromImage(P)
    Dim xBrush As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush( _
      New Rectangle(0, 0, xGraph.VisibleClipBounds.Width, _
      xGraph.VisibleClipBounds.Height), FromColor, _
      ToColor, Mode)
    xGraph.FillRectangle(xBrush, New Rectangle(0, 0, _
    xGraph.VisibleClipBounds.Width, xGraph.VisibleClipBounds.Height))
    xGraph.Flush()
    xBrush.Dispose()
    xGraph.Dispose()
    xGraph = Nothing
  End Sub

  Private _IL As ImageList
  Function GetCommonImageList() As ImageList
    ' Created on the first call and reused afterwards, so every caller shares one ImageList
    ' instance.
    If _IL Is Nothing Then
      _IL = New ContentImages().ILContent
    End If
    Return _IL
  End Function

  Private _DSLocal As DSLocal

  Public Property DSLocal() As DSLocal
    Get
      Return _DSLocal
    End Get
    Set(ByVal Value As DSLocal)
      _DSLocal = Value
    End Set
  End Property

End Module
