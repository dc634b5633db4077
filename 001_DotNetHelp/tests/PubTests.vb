Imports System.Windows.Forms
Imports DotNetHelp
Imports TelvoVan.DotNetHelp

' Publish and update through FrmPub's steps against the service stand-in.
<Collection("service")>
Public Class PubTests
    Private ReadOnly svc As StandIn

    Public Sub New(ByVal s As StandIn)
        svc = s
    End Sub

    ''' <summary>FrmPub on ds walked to step 2 (publish when rows are marked), pumped until the run ends; its journal.</summary>
    Private Function RunPub(ByVal ds As DSLocal, Optional ByVal url As String = Nothing) As ListView
        ' Each run gets a new form over the given data set. Show is needed because PerformClick
        ' does nothing on a button that is not visible.
        Dim f As New FrmPub(ds)
        f.Show()
        If url IsNot Nothing Then CType(GetType(FrmPub).GetField("DNHService", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), Web.Services.Protocols.SoapHttpClientProtocol).Url = url
        ' The two forward clicks move the form from its start page to step 2, which starts the
        ' run.
        CType(Ctl(f, "BtnForward"), Button).PerformClick()
        CType(Ctl(f, "BtnForward"), Button).PerformClick()
        ' Waits for the process label to read "Завершено". Pump fails the test after 20 seconds,
        ' so a run that never finishes fails instead of hanging.
        Pump(Function() Ctl(f, "LblProcess").Text.StartsWith("Завершено"))
        Return Ctl(f, "LVJournal")
    End Function

    Private Function Log(ByVal lv As ListView) As String
        ' Joins each journal item as "text:first subitem" with "|", for example "Публикация:1 из
        ' 1|Загрузка обновлений:Обновления загружены". The tests then check one pair with
        ' Contains. Every journal item needs a second column for SubItems(1).
        Return String.Join("|", lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & ":" & i.SubItems(1).Text))
    End Function

    ''' <summary>A service on a free port: CheckAccess answers "", GetUpdatesTable answers path, GET serves pkg.</summary>
    Private Function Fake(ByVal path As String, ByVal pkg As Byte(), Optional ByVal chunked As Boolean = False) As String
        ' Binding port 0 lets the system pick a free loopback port. The listener is stopped at
        ' once so HttpListener can take that port.
        Dim tl As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        tl.Start()
        Dim url As String = String.Format("http://127.0.0.1:{0}/", CType(tl.LocalEndpoint, Net.IPEndPoint).Port)
        tl.Stop()
        Dim l As New Net.HttpListener
        l.Prefixes.Add(url)
        l.Start()
        Dim t As New Threading.Thread(Sub()
                                          While True
                                              ' A single background thread serves requests one at
                                              ' a time for the rest of the process. Being a
                                              ' background thread, it does not keep the test
                                              ' process alive.
                                              Dim c = l.GetContext()
                                              Dim op As String = If(c.Request.Headers("SOAPAction"), "").Trim(""""c).Split("/"c).Last
                                              ' A SOAP call gets an envelope with an {op}Result
                                              ' element. CheckAccess answers empty and any other
                                              ' operation answers path. A non-SOAP request gets
                                              ' the pkg bytes as they are.
                                              Dim b As Byte() = If(op = "", pkg, Text.Encoding.UTF8.GetBytes(String.Format("<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body><{0}Response xmlns=""http://telvovan.ru/""><{0}Result>{1}</{0}Result></{0}Response></soap:Body></soap:Envelope>", op, If(op = "CheckAccess", "", path))))
                                              c.Response.ContentType = "text/xml; charset=utf-8"
                                              ' Only the package response, and only when chunked
                                              ' is set, is sent without Content-Length. The client
                                              ' must then read to the end of the stream.
                                              If op <> "" OrElse Not chunked Then c.Response.ContentLength64 = b.Length Else c.Response.SendChunked = True
                                              c.Response.OutputStream.Write(b, 0, b.Length)
                                              c.Response.Close()
                                          End While
                                      End Sub) With {.IsBackground = True}
        t.Start()
        Return url & "Service.asmx"
    End Function

    <Fact>
    Public Sub PublishedRowReachesFreshBase()
        Dim login As String = "p" & Guid.NewGuid.ToString("N").Substring(0, 8)
        modCommon.UserGuid = New dotNetHelpService.dotNetHelpService().RegUser("Автор", login & "@mail.ru", login, "secret1", True, "web", "", "1.0").userGuid
        modCommon.UserName = login
        Dim dsA As New DSLocal
        Dim id As Guid = Guid.NewGuid
        Dim r = dsA.Documents.NewDocumentsRow
        ' Setting AllowPUB and clearing WasPubed marks this type-3 row for publishing.
        r.ID = id : r.Name = "Статья " & login : r.Body = "<p>текст</p>" : r.Type = 3 : r.PubAuthor = login
        r.AllowPUB = True : r.Deleted = False : r.WasPubed = False : r.DateCreate = Now : r.DateModify = Now
        dsA.Documents.AddDocumentsRow(r)
        Dim logA As String = Log(RunPub(dsA))
        Assert.Contains("Публикация:1 из 1", logA)
        ' After publishing, the row is flagged as published and no longer allowed for publishing.
        Assert.True(r.WasPubed And Not r.AllowPUB, logA)
        ' An empty data set stands for a fresh base. Its run downloads the updates, which must now
        ' include the row published above.
        Dim dsB As New DSLocal
        Dim logB As String = Log(RunPub(dsB))
        Assert.Equal("Статья " & login, dsB.Documents.FindByID(id).Name)
        Assert.Contains("Обновления загружены", logB)
    End Sub

    <Fact>
    Public Sub ComputeUpdateCodeOfEmptyTableIsZero()
        Dim m = GetType(FrmPub).GetMethod("ComputeUpdateCode", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' ComputeUpdateCode is private, so it is called through reflection with a table name. On a
        ' table with no rows it gives 0.
        Assert.Equal(0, m.Invoke(New FrmPub(New DSLocal), {"Documents"}))
    End Sub

    <Fact>
    Public Sub DownloadFromAnotherHostIsRefused()
        Dim pkg As String = New dotNetHelpService.dotNetHelpService().GetUpdatesTable(0, 0, 0, modCommon.GetUserTicket)
        Dim lv = RunPub(New DSLocal, Fake(New Uri(New Uri(New dotNetHelpService.dotNetHelpService().Url), pkg).AbsoluteUri, Nothing))
        Assert.Contains("Загрузка обновлений:Нет связи с сервером", Log(lv))
    End Sub

    <Fact>
    Public Sub PackageWithoutLengthIsMerged()
        Dim svcUrl As New Uri(New dotNetHelpService.dotNetHelpService().Url)
        ' The real package is fetched first so the fake can serve the same bytes chunked.
        Dim pkg As Byte() = New Net.WebClient().DownloadData(New Uri(svcUrl, New dotNetHelpService.dotNetHelpService().GetUpdatesTable(0, 0, 0, modCommon.GetUserTicket)))
        ' The relative "pkg.gz" resolves against the fake's own URL, so the download also comes
        ' from the fake.
        Assert.Contains("Загрузка обновлений:Обновления загружены", Log(RunPub(New DSLocal, Fake("pkg.gz", pkg, True))))
    End Sub

    <Fact>
    Public Sub BadPackageIsLogged()
        ' Three bytes are not a valid package. The run must log the error rather than merge
        ' anything.
        Assert.Contains("Загрузка обновлений:Неверный пакет обновлений", Log(RunPub(New DSLocal, Fake("pkg.gz", {1, 2, 3}))))
    End Sub
End Class
