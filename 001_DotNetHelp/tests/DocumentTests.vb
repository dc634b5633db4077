Imports System.Reflection
Imports System.Windows.Forms
Imports DotNetHelp
Imports TelvoVan.DotNetHelp
Imports TelvoVan.DotNetHelp.DSLocalTableAdapters

' Document jobs of FrmMain (create, delete, edit rights, admin tab, language filter) on a base of their own.
<Collection("service")>
Public Class DocumentTests
    Implements IDisposable
    ''' <summary>
    ''' Flags for reaching the form's non-public instance members by reflection.
    ''' </summary>
    Private Const BF As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    ''' <summary>
    ''' Fixed ids of the seeded documents the tests move to: ivan's published article, his draft,
    ''' and petr's catalog.
    ''' </summary>
    Private ReadOnly Pubed As Guid = Guid.NewGuid, Draft As Guid = Guid.NewGuid, Cat As Guid = Guid.NewGuid
    Private f As FrmMain

    Public Sub New()
        ' Each test instance gets a new temp folder as DataDirectory, so the tests work on a base
        ' of their own.
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "dnhd-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(dir)
        AppDomain.CurrentDomain.SetData("DataDirectory", dir)
        ' A stored language means SetLang finds one and shows no language dialog.
        Microsoft.Win32.Registry.SetValue(Common.UserRegKey, "lang", "ru-RU")
        ' Only Visual C# documents pass the language filter, which with these rows leaves
        ' Опубликованная and Черновик in the contents list.
        Common.UserLangs = ";Visual C#;"
        modCommon.ContentVisible = True
        SignIn("ivan", True, "")
        Dim t As New DSLocal.DocumentsDataTable
        Doc(t, Pubed, "Опубликованная", "ivan", 3, ";Visual C#;", True)
        Doc(t, Draft, "Черновик", "ivan", 3, ";Visual C#;", False)
        ' Type 2 is what TSMCreateCatalog gives and type 1 what TSMCreateRoot gives, as the create
        ' test asserts.
        Doc(t, Cat, "Каталог", "petr", 2, ";;", True)
        Doc(t, Guid.NewGuid, "Про XML", "petr", 3, ";XML;", True)
        ' Written to the base once here; each test then opens FrmMain over these rows.
        Call New DocumentsTableAdapter().Update(t)
    End Sub

    Private Shared Sub Doc(t As DSLocal.DocumentsDataTable, id As Guid, name As String, author As String, type As Integer, lang As String, pubed As Boolean)
        Dim r = t.NewDocumentsRow
        r.ID = id : r.Name = name : r.PubAuthor = author : r.Type = type : r.Lang = lang : r.WasPubed = pubed
        r.Deleted = False : r.AllowPUB = False : r.DateCreate = Now : r.DateModify = Now
        t.Rows.Add(r)
    End Sub

    Private Shared Sub SignIn(name As String, auth As Boolean, role As String)
        modCommon.UserName = name
        modCommon.isAuth = auth
        Microsoft.Win32.Registry.SetValue(Common.UserRegKey, "userRole", role)
    End Sub

    Private Sub Main()
        f = New FrmMain
        f.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If f IsNot Nothing Then f.Dispose()
    End Sub

    Private Function Field(Of T)(name As String) As T
        ' Reads the underscore-prefixed backing field of a WithEvents member of the form.
        Return f.GetType.GetField("_" & name, BF).GetValue(f)
    End Function

    Private Sub Run(name As String, ParamArray args() As Object)
        ' The method is found by the runtime types of the arguments, so they must match the
        ' parameter types exactly, e.g. a Guid for MoveTo, and none may be Nothing.
        f.GetType.GetMethod(name, BF, Nothing, Array.ConvertAll(args, Function(a) a.GetType), Nothing).Invoke(f, args)
    End Sub

    ' Clicks item as its strip reports it (Mono's PerformClick does not raise the strip's ItemClicked).
    Private Sub Click(strip As String, item As String)
        Run(strip & "_ItemClicked", Field(Of ToolStrip)(strip), New ToolStripItemClickedEventArgs(Field(Of ToolStripItem)(item)))
    End Sub

    ' The base as a restart reads it.
    Private Shared Function Base() As DSLocal
        ' Fills a new DataSet from the database, so assertions see what was saved, not the form's
        ' in-memory rows.
        Dim ds As New DSLocal
        Call New DocumentsTableAdapter().Fill(ds.Documents)
        Call New KeywordsTableAdapter().Fill(ds.Keywords)
        Return ds
    End Function

    Private Sub Perform(item As String)
        Field(Of ToolStripItem)(item).PerformClick()
    End Sub

    Private Function Current() As DSLocal.DocumentsRow
        Return CType(Field(Of BindingSource)("BSDocument").Current, DataRowView).Row
    End Function

    Private Function Contents() As String()
        Return Field(Of BindingSource)("BSDMain").Cast(Of DataRowView).Select(Function(v) CStr(v("Name"))).ToArray
    End Function

    ' Runs act; each modal dialog shown meanwhile goes to reply (until it closes). Returns the message box texts.
    Private Shared Function Answer(act As Action, reply As Action(Of Form)) As List(Of String)
        Dim texts As New List(Of String), seen As New HashSet(Of Form)
        ' The timer ticks on the UI thread even while act runs a modal dialog's message loop,
        ' which is how the dialogs act opens get answered.
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick,
            Sub()
                ' ToArray takes a snapshot of the open forms because reply may close one and
                ' change the collection.
                For Each d As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible).ToArray
                    ' seen records each message box's text once, even though the handler runs
                    ' every 50 ms until the box closes; the text comes from the private field
                    ' msgbox_text.
                    If seen.Add(d) AndAlso d.GetType.Name = "MessageBoxForm" Then texts.Add(d.GetType.GetField("msgbox_text", BF).GetValue(d))
                    reply(d)
                Next
            End Sub
        tm.Start()
        act()
        tm.Stop()
        Return texts
    End Function

    ' Presses the button giving r (for OK else the accept button), or sets r (message boxes).
    Private Shared Sub Press(d As Form, r As DialogResult)
        ' Searches the dialog's buttons at any depth for one whose DialogResult is r; e.g. with r
        ' = Yes on a Yes/No box it presses Yes.
        Dim b As IButtonControl = Buttons(d).FirstOrDefault(Function(x) x.DialogResult = r)
        ' For OK, when no button carries that result, the dialog's accept button is pressed
        ' instead.
        If b Is Nothing AndAlso r = DialogResult.OK Then b = d.AcceptButton
        ' With no matching button, setting DialogResult on the form closes the modal dialog
        ' directly.
        If b Is Nothing Then d.DialogResult = r Else b.PerformClick()
    End Sub

    Private Shared Function Buttons(c As Control) As IEnumerable(Of Button)
        ' Recurses into each child that is not a button, so buttons nested in panels are found
        ' too.
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) If(TypeOf x Is Button, {CType(x, Button)}, Buttons(x)))
    End Function

    ''' <summary>
    ''' Runs a setup step, then presses OK, for dialogs whose fields must be filled first.
    ''' </summary>
    Private Shared Function OK(setup As Action(Of Form)) As Action(Of Form)
        Return Sub(d)
                   setup(d)
                   Press(d, DialogResult.OK)
               End Sub
    End Function

    <Fact>
    Public Sub CreateFromTemplatesFileCreateAndAdminEntries()
        ' Signed in as admin, so the catalog and root entries are available, as
        ' EditRightsFollowAuthorAdminAndSignIn shows.
        SignIn("ivan", True, "admin")
        Main()
        ' Creating from the template Пример кода makes the new document current; its body is
        ' checked against that template file below.
        Field(Of ToolStripDropDownButton)("TBBCreate").DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = "Пример кода").PerformClick()
        Dim id As Guid = Current.ID
        ' The new article is listed as Новая статья, first in the contents list.
        Assert.Equal({"Новая статья", "Опубликованная", "Черновик"}, Contents)
        Assert.True(Field(Of ToolStripButton)("TBBrowseMode").Checked)
        Perform("TSMCreate")
        Dim tpl = Function(p As String) IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Templates", p), Text.Encoding.Unicode)
        ' Bodies are compared with the template files read as UTF-16 text; TSMCreate with no
        ' template choice uses Статья, the DefaultTemplate.
        Assert.Equal(tpl("Пример кода.htm"), Base.Documents.FindByID(id).Body)
        Assert.Equal(tpl("Статья.htm"), Base.Documents.FindByID(Current.ID).Body)
        Perform("TSMCreateCatalog")
        Dim c = Base.Documents.FindByID(Current.ID)
        Perform("TSMCreateRoot")
        ' The catalog gets type 2 and the root type 1; the catalog's body comes from
        ' Templates/Admin/node.htm and its author is the signed-in user.
        Assert.Equal({2, 1}, {c.Type, Base.Documents.FindByID(Current.ID).Type})
        Assert.Equal({tpl("Admin/node.htm"), "ivan"}, {c.Body, c.PubAuthor})
    End Sub

    <Fact>
    Public Sub CreateNotSignedInOffersRegistrationAndDecliningCreatesNothing()
        SignIn("ivan", False, "")
        Main()
        Dim create As Action = Sub() Perform("TSMCreate")
        ' Declining the offer shows exactly one message box, ending with the question, and creates
        ' nothing.
        Assert.EndsWith("Зарегистрироваться сейчас?", Answer(create, Sub(d) Press(d, DialogResult.No)).Single)
        ' Yes, then the registration wizard cancelled.
        Answer(create, Sub(d) Press(d, If(TypeOf d Is FrmActivate, DialogResult.Cancel, DialogResult.Yes)))
        ' Five rows, the four seeded and the welcome article, both in the base and in the form's
        ' binding source, so neither answer created a document.
        Assert.Equal(5, Base.Documents.Count)
        Assert.Equal(5, Field(Of BindingSource)("BSDocument").Count)
    End Sub

    <Fact>
    Public Sub DeleteRemovesDraftAndMarksPublished()
        Main()
        ' The draft first, then the published article, each delete confirmed with Yes.
        For Each id In {Draft, Pubed}
            Run("MoveTo", id)
            Answer(Sub() Click("TBMain", "TBBDelete"), Sub(d) Press(d, DialogResult.Yes))
        Next
        Run("SaveChanges") ' as closing does
        ' A never-published draft is gone from the base, while the published one stays as a row
        ' flagged both Deleted and AllowPUB.
        Assert.Null(Base.Documents.FindByID(Draft))
        Assert.True(Base.Documents.FindByID(Pubed).Deleted And Base.Documents.FindByID(Pubed).AllowPUB)
        Assert.Empty(Contents)
        ' Reads the journal's private Hash collection and each entry's JRN_HID field to check that
        ' neither deleted id stays in the history.
        Dim hist = CType(GetType(Journal).GetField("Hash", BF).GetValue(Field(Of Journal)("Jrnal")), IEnumerable).Cast(Of Object)
        Assert.Empty(hist.Select(Function(h) h.GetType.GetField("JRN_HID").GetValue(h)).Intersect({Draft, Pubed}.Cast(Of Object)))
    End Sub

    <Fact>
    Public Sub EditRightsFollowAuthorAdminAndSignIn()
        Main()
        Dim rights =
            Function(name As String, auth As Boolean, role As String) As String
                SignIn(name, auth, role)
                ' CheckBrowse recomputes the enabled states for the current document after each
                ' simulated sign-in.
                Run("CheckBrowse")
                ' The result reads as edit mode enabled / delete enabled / catalog creation
                ' available, e.g. "True/True/False".
                Return Field(Of ToolStripButton)("TBBrowseMode").Enabled & "/" & Field(Of ToolStripButton)("TBBDelete").Enabled & "/" & Field(Of ToolStripItem)("TSMCreateCatalog").Available
            End Function
        Run("MoveTo", Pubed)
        ' IVAN in capitals still counts as the author ivan, so the author comparison ignores case.
        Assert.Equal("True/True/False", rights("IVAN", True, ""))
        Assert.Equal("False/False/False", rights("petr", True, ""))
        Assert.Equal("False/False/False", rights("ivan", False, ""))
        Assert.Equal("True/True/True", rights("admin", True, "admin"))
        Run("MoveTo", Cat)
        ' On his own catalog petr may switch to edit mode but not delete it.
        Assert.Equal("True/False/False", rights("petr", True, ""))
        Assert.Equal("True/True/True", rights("admin", True, "admin"))
        Current.SetPubAuthorNull() ' no author: nobody's but the admin's
        Assert.Equal("False/False/False", rights("petr", True, ""))
        Assert.Equal("True/True/True", rights("admin", True, "admin"))
    End Sub

    <Fact>
    Public Sub AdminTabDocTypeSubDocumentsAndKeywords()
        SignIn("ivan", True, "admin")
        Main()
        Run("MoveTo", Pubed)
        Field(Of TabControl)("TabContent").SelectedTab = Field(Of TabPage)("TPAdmin")
        ' Lets the messages queued by the tab switch run before the admin tab's controls are used.
        Application.DoEvents()
        Dim cb = Field(Of ComboBox)("CBDoctype"), lb = Field(Of ListBox)("LBSubDocs")
        ' Focus goes to the type box before its value changes and moves away afterwards, as in a
        ' user edit; type 2 is then saved for Pubed, as checked below.
        cb.Focus()
        cb.SelectedValue = 2
        lb.Focus()
        ' The document picker returns Cat, which becomes a sub-document of Pubed, so its ParentID
        ' becomes Pubed.
        Answer(Sub() Click("TSEditSubDocs", "ToolStripButton3"), OK(Sub(d) CType(d, FrmSelectDoc).ReturnValue = Cat))
        Dim kw = Function(full As String, name As String) OK(
            Sub(d)
                d.Controls.Find("TxtFullName", True)(0).Text = full
                d.Controls.Find("Txtname", True)(0).Text = name
            End Sub)
        ' The keyword dialog takes a full name and a short name.
        Answer(Sub() Click("TSKeywords", "ToolStripButton2"), kw("Строки/Формат", "Формат"))
        ' After both buttons only one keyword row exists, holding Строки/Длина, so
        ' ToolStripButton5 changes the keyword that ToolStripButton2 added rather than adding
        ' another.
        Answer(Sub() Click("TSKeywords", "ToolStripButton5"), kw("Строки/Длина", "Длина"))
        ' After the move to Draft the base holds the edits made on Pubed.
        Run("MoveTo", Draft)
        Dim b = Base()
        Assert.Equal({Pubed, Pubed}, {b.Documents.FindByID(Cat).ParentID, b.Keywords(0).DocumentID})
        Assert.Equal({"2", "Строки/Длина", "Длина"}, {CStr(b.Documents.FindByID(Pubed).Type), b.Keywords(0).FullName, b.Keywords(0).Name})
        Run("MoveTo", Pubed)
        Assert.Equal(Cat, lb.SelectedValue)
        ' Removal clears Cat's ParentID, and the keyword stays as a row marked Deleted and
        ' AllowPUB.
        Click("TSEditSubDocs", "ToolStripButton1")
        Click("TSKeywords", "ToolStripButton4")
        Run("MoveTo", Draft)
        b = Base()
        Assert.True(b.Documents.FindByID(Cat).IsParentIDNull And b.Keywords.Count = 1 And b.Keywords(0).Deleted And b.Keywords(0).AllowPUB)
        ' The deleted keyword is no longer listed for Pubed.
        Assert.Equal(0, Field(Of ListBox)("LBKeywords").Items.Count)
        ' Remove with nothing selected does nothing.
        Click("TSEditSubDocs", "ToolStripButton1")
        Click("TSKeywords", "ToolStripButton4")
        ' Update's reload with the type box focused keeps the type of the article it then shows.
        Run("MoveTo", Pubed)
        cb.Focus()
        ' The reload runs while the type box has focus; moving focus away afterwards must not
        ' write that box's value into the article the reload made current.
        Run("LoadBase")
        lb.Focus()
        Run("SaveChanges")
        ' That article keeps type 3.
        Assert.Equal(3, Base.Documents.FindByID(Current.ID).Type)
    End Sub

    <Fact>
    Public Sub LanguageFilterNarrowsContents()
        Main()
        ' At start only the Visual C# documents are listed.
        Assert.Equal({"Опубликованная", "Черновик"}, Contents)
        Answer(Sub() Perform("TSMFilter"),
            OK(Sub(d)
                   Dim l = CType(d.Controls.Find("CLBLang", True)(0), CheckedListBox)
                   For i As Integer = 0 To l.Items.Count - 1
                       ' Checks XML alone, so UserLangs becomes ;XML; and only Про XML is listed.
                       l.SetItemChecked(i, CStr(l.Items(i)) = "XML")
                   Next
               End Sub))
        Assert.Equal(";XML;", Common.UserLangs)
        Assert.Equal({"Про XML"}, Contents)
        Assert.False(Field(Of ToolStripButton)("TBBrowseMode").Enabled) ' the current welcome article is not ivan's
    End Sub
End Class
