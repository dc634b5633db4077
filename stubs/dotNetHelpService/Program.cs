// Stand-in for the help portal's web service that DotNetHelp calls (001_DotNetHelp/src/dotNetHelpService).
// A small HttpListener server speaking SOAP 1.1 document/literal as the client declares it, doing the work
// for real: accounts, access check by client version, published rows, update packages, error reports.
// Sign-in is a plain stand-in: no mail is sent, no real accounts. Data live in memory, or in --data DIR.
// Usage: mono dotNetHelpService.exe [--prefix http://127.0.0.1:8731/] [--data DIR] [--minversion 1.0.0.0]
using System;
using System.Data;
using System.Globalization;
using System.IO;
using System.IO.Compression;
using System.Linq;
using System.Net;
using System.Text;
using System.Xml;
using System.Xml.Linq;

/// <summary>
/// Main either loads the tables from portal.xml or builds them from Schema, where each "Name=Type"
/// column takes the System type named after the equals sign and a bare name is a string. It then
/// serves requests one at a time from a single loop. A GET returns a file from pkgDir by its last
/// path segment. Any other request is read as a SOAP envelope and dispatched by the local name of
/// the first element in its Body. When --data is given, every recognised operation then rewrites
/// the whole DataSet to disk before the reply is wrapped in a NameResponse/NameResult element.
/// EditItem stamps each saved row with one more than the highest UpdateCode across Documents,
/// Keywords and Lang. WritePackage exports only the rows whose codes exceed the ones the client
/// sent.
/// </summary>
static class Program
{
    static readonly XNamespace Soap = "http://schemas.xmlsoap.org/soap/envelope/", Ru = "http://telvovan.ru/", Ex = "http://telvovan.example/";
    static readonly string[] Pub = { "Documents", "Keywords", "Lang" };
    static readonly string[] Schema = {
        "Users:Login,PWD,FIO,EMail,Guid=Guid",
        "Errors:UserName,Message,Date=DateTime",
        "Documents:ID=Guid,ParentID=Guid,Body,Files,FilesList,PubAuthor,DateCreate=DateTime,DateModify=DateTime,AllowPUB=Boolean,UpdateCode=Int32,AllowAsk=Boolean,Keywords,Type=Int32,Lang,Deleted=Boolean,WasPubed=Boolean,Name",
        "Keywords:ID=Guid,DocumentID=Guid,FullName,Name,UpdateCode=Int32,Deleted=Boolean,AllowPUB=Boolean,DateModify=DateTime,WasPubed=Boolean,DateCreate=DateTime",
        "Lang:ID=Guid,UpdateCode=Int32,Deleted=Boolean,AllowPUB=Boolean,DateModify=DateTime,WasPubed=Boolean,DateCreate=DateTime,Name" };
    static DataSet db = new DataSet("Portal");
    static string dataFile, pkgDir;
    static Version minVersion = new Version(0, 0);

    static void Main(string[] args)
    {
        string prefix = "http://127.0.0.1:8731/", dir = null;
        for (int i = 0; i + 1 < args.Length; i += 2)
            if (args[i] == "--prefix") prefix = args[i + 1];
            else if (args[i] == "--data") dir = args[i + 1];
            else if (args[i] == "--minversion") minVersion = new Version(args[i + 1]);
        pkgDir = Path.Combine(dir ?? Path.Combine(Path.GetTempPath(), "dotNetHelpService-" + Guid.NewGuid().ToString("N")), "updates");
        Directory.CreateDirectory(pkgDir);
        if (dir != null) dataFile = Path.Combine(dir, "portal.xml");
        if (dataFile != null && File.Exists(dataFile)) db.ReadXml(dataFile);
        else foreach (var t in Schema)
        {
            var dt = db.Tables.Add(t.Split(':')[0]);
            foreach (var c in t.Split(':')[1].Split(','))
                dt.Columns.Add(c.Split('=')[0], c.Contains("=") ? Type.GetType("System." + c.Split('=')[1]) : typeof(string));
            if (dt.Columns.Contains("ID")) dt.PrimaryKey = new[] { dt.Columns["ID"] };
        }
        var listener = new HttpListener();
        listener.Prefixes.Add(prefix);
        listener.Start();
        Console.WriteLine("dotNetHelpService stand-in listening on " + prefix);
        while (true)
        {
            var c = listener.GetContext();
            try { Handle(c); }
            catch (Exception e) { Console.Error.WriteLine(e); try { c.Response.StatusCode = 500; c.Response.Close(); } catch { } }
        }
    }

    static void Handle(HttpListenerContext c)
    {
        if (c.Request.HttpMethod == "GET")
        {
            string f = Path.Combine(pkgDir, Path.GetFileName(c.Request.Url.AbsolutePath));
            if (File.Exists(f)) Send(c.Response, 200, File.ReadAllBytes(f), "application/octet-stream");
            else Send(c.Response, 404, new byte[0], "text/plain");
            return;
        }
        var op = XDocument.Load(c.Request.InputStream).Root.Element(Soap + "Body").Elements().First();
        string name = op.Name.LocalName;
        Func<string, string> a = n => (string)Child(op, n);
        Console.WriteLine(name);
        object result;
        var users = db.Tables["Users"].Rows.Cast<DataRow>();
        var user = users.FirstOrDefault(r => Same(r["Login"], a("Login") ?? a("UserName")));
        switch (name)
        {
            case "RegUser":
                if (new[] { "FIO", "EMail", "Login", "PWD" }.Any(n => string.IsNullOrEmpty(a(n))))
                    result = Status("requaredFieldEmpty", "Заполните все обязательные поля");
                else if (user != null)
                    result = Status("userIsAvialable", "Пользователь с таким логином уже зарегистрирован");
                else
                {
                    var g = Guid.NewGuid();
                    db.Tables["Users"].Rows.Add(a("Login"), a("PWD"), a("FIO"), a("EMail"), g);
                    result = Status("OK", "", g);
                }
                break;
            case "Authorizate":
                result = user != null && (string)user["PWD"] == a("UserPWD")
                    ? Status("OK", "", (Guid)user["Guid"]) : Status("wrongNameOrPassword", "Неверное имя пользователя или пароль");
                break;
            case "RemPWD":
                result = users.Any(r => Same(r["Login"], a("EMailOrLogin")) || Same(r["EMail"], a("EMailOrLogin")));
                break;
            case "ChangePWD":
                result = user != null && (string)user["PWD"] == a("PWD");
                if ((bool)result) user["PWD"] = a("NewPWD");
                break;
            case "CheckAccess":
                Version v;
                result = Version.TryParse(a("version"), out v) && v >= minVersion ? ""
                    : string.Format("Версия программы {0} устарела: нужна {1} или выше", a("version"), minVersion);
                break;
            case "EditItem":
                result = EditItem(a("TableName"), Child(op, "Fields"), Child(op, "userTicket"));
                break;
            case "GetUpdatesTable":
                result = "updates/" + WritePackage(new[] { a("DocumentsUpdCode"), a("KeywordsUpdCode"), a("LangUpdCode") });
                break;
            case "SendError":
                db.Tables["Errors"].Rows.Add(a("userName"), a("message"), DateTime.Now);
                result = true;
                break;
            default:
                var fault = new XElement("faultstring", "Unknown operation " + name);
                Send(c.Response, 500, Envelope(new XElement(Soap + "Fault", new XElement("faultcode", "soap:Client"), fault)), "text/xml; charset=utf-8");
                return;
        }
        if (dataFile != null) db.WriteXml(dataFile, XmlWriteMode.WriteSchema);
        if (result is bool) result = (bool)result ? "true" : "false";
        var body = new XElement(Ru + (name + "Response"), new XElement(Ru + (name + "Result"), result));
        Send(c.Response, 200, Envelope(body), "text/xml; charset=utf-8");
    }

    static object EditItem(string table, XElement fields, XElement ticket)
    {
        var user = db.Tables["Users"].Rows.Cast<DataRow>().FirstOrDefault(r =>
            Same(r["Login"], (string)Child(ticket, "userName")) && r["Guid"].ToString() == (string)Child(ticket, "userGUID"));
        if (user == null) return Status("authorizationRequaried", "Требуется авторизация");
        if (!Pub.Contains(table)) return Status("documentUpdateException", "Неизвестная таблица " + table);
        try
        {
            var dt = db.Tables[table];
            var values = fields.Elements().ToDictionary(f => (string)Child(f, "Name"), f => (string)Child(f, "Value"));
            var id = new Guid(values["ID"]);
            var row = dt.Rows.Find(id) ?? dt.Rows.Add(id);
            foreach (var kv in values.Where(kv => dt.Columns.Contains(kv.Key)))
            {
                var t = dt.Columns[kv.Key].DataType;
                row[kv.Key] = t == typeof(Guid) ? new Guid(kv.Value)
                    : t == typeof(DateTime) ? XmlConvert.ToDateTime(kv.Value, XmlDateTimeSerializationMode.RoundtripKind)
                    : Convert.ChangeType(kv.Value, t, CultureInfo.InvariantCulture);
            }
            row["AllowPUB"] = false;
            row["WasPubed"] = true;
            row["UpdateCode"] = Pub.Select(n => db.Tables[n].Compute("max(UpdateCode)", "")).Max(o => o is int ? (int)o : 0) + 1;
            return Status("OK", "");
        }
        catch (Exception e) { return Status("documentUpdateException", e.Message); }
    }

    // The rows above the client's code of each table (Documents, Keywords, Lang), as gzip UTF-8 DataSet XML.
    static string WritePackage(string[] codes)
    {
        var pkg = new DataSet("DSLocal");
        for (int i = 0; i < Pub.Length; i++)
        {
            var dt = db.Tables[Pub[i]];
            var copy = dt.Clone();
            pkg.Tables.Add(copy);
            foreach (var r in dt.Select("UpdateCode > " + int.Parse(codes[i]))) copy.ImportRow(r);
        }
        string file = Guid.NewGuid().ToString("N") + ".xml.gz";
        using (var gz = new GZipStream(File.Create(Path.Combine(pkgDir, file)), CompressionMode.Compress))
        using (var w = new StreamWriter(gz, new UTF8Encoding(false)))
            pkg.WriteXml(w, XmlWriteMode.WriteSchema);
        return file;
    }

    static XElement Child(XElement e, string n) => e?.Elements().FirstOrDefault(x => x.Name.LocalName == n);

    static bool Same(object a, string b) => b != null && string.Equals(a as string, b, StringComparison.OrdinalIgnoreCase);

    static XElement[] Status(string status, string message, Guid? g = null) =>
        new[] { new XElement(Ex + "message", message), new XElement(Ex + "status", status), g == null ? null : new XElement(Ex + "userGuid", g) };

    static byte[] Envelope(XElement body) => Encoding.UTF8.GetBytes("<?xml version=\"1.0\" encoding=\"utf-8\"?>" +
        new XElement(Soap + "Envelope", new XAttribute(XNamespace.Xmlns + "soap", Soap), new XElement(Soap + "Body", body)).ToString(SaveOptions.DisableFormatting));

    static void Send(HttpListenerResponse r, int code, byte[] data, string type)
    {
        r.StatusCode = code;
        r.ContentType = type;
        r.ContentLength64 = data.Length;
        r.OutputStream.Write(data, 0, data.Length);
        r.Close();
    }
}
