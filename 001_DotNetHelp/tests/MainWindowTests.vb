Imports System.Reflection
Imports System.Windows.Forms
Imports DotNetHelp
Imports TelvoVan.DotNetHelp
Imports TelvoVan.DotNetHelp.DSLocalTableAdapters

' Browsing jobs of the main window (start, contents, history, search, panel layout, About) on a base of their own.
<Collection("service")>
Public Class MainWindowTests
    Implements IDisposable
    ''' <summary>
    ''' Flags for reaching the form's non-public instance members by reflection.
    ''' </summary>
    Private Const BF As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private f As FrmMain

    ''' <summary>A fresh base (the welcome article plus Альфа, Бета, Гамма and the deleted Дельта) and user tester, signed in.</summary>
    Public Sub New()
        ' A new temp folder per test instance as DataDirectory gives each test a fresh base.
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "dnhm-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(dir)
        AppDomain.CurrentDomain.SetData("DataDirectory", dir)
        Microsoft.Win32.Registry.SetValue(Common.UserRegKey, "lang", "ru-RU")
        ' An empty role, so tester is not an admin.
        Microsoft.Win32.Registry.SetValue(Common.UserRegKey, "userRole", "")
        Common.UserLangs = ";Visual Basic.Net;"
        modCommon.UserName = "tester"
        modCommon.isAuth = True
        modCommon.ContentVisible = True ' whatever an earlier run stored
        Dim t As New DSLocal.DocumentsDataTable
        ' Each entry is name|author|body, and a fourth part marks the row deleted; Дельта shares
        ' Гамма's body so the search test can show that deleted rows are skipped.
        For Each d As String In {"Альфа|tester|<p>один</p>", "Бета|ivan|<pre>code</pre>", "Гамма|tester|<p>три</p>", "Дельта|tester|<p>три</p>|deleted"}
            Dim v() As String = d.Split("|"c), r = t.NewDocumentsRow
            r.ID = Guid.NewGuid : r.Name = v(0) : r.PubAuthor = v(1) : r.Body = v(2) : r.Type = 3 : r.Lang = ";;"
            ' Deleted is True only for the four-part entry.
            r.Deleted = v.Length > 3 : r.AllowPUB = False : r.WasPubed = False : r.DateCreate = Now : r.DateModify = Now
            t.Rows.Add(r)
        Next
        Call New DocumentsTableAdapter().Update(t)
    End Sub

    Private Sub Main()
        f = New FrmMain
        f.Show()
    End Sub

    Private Function M(Of T)(ByVal name As String) As T
        ' Reads the underscore-prefixed backing field of a WithEvents member of the form.
        Return f.GetType.GetField("_" & name, BF).GetValue(f)
    End Function

    Private Function Cur() As String
        Return CType(M(Of BindingSource)("BSDocument").Current, DataRowView)("Name")
    End Function

    Private Function Names(ByVal list As String) As String()
        ' Each MFHContent list holds its rows in an inner ListView named LB.
        Return CType(Ctl(Ctl(f, list), "LB"), ListView).Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray
    End Function

    Private Function Items(ByVal b As String) As String()
        Return M(Of ToolStripSplitButton)(b).DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToArray
    End Function

    ''' <summary>A left click on the row named name of an MFHContent list.</summary>
    Private Sub ClickRow(ByVal list As String, ByVal name As String)
        Dim lb As ListView = Ctl(Ctl(f, list), "LB")
        ' Clicks 5 px right of and 2 px below the row's top-left corner, inside its bounds;
        ' OnMouseDown is protected, so it is invoked by reflection.
        Dim r As Drawing.Rectangle = lb.Items.Cast(Of ListViewItem).First(Function(i) i.Text = name).Bounds
        GetType(Control).GetMethod("OnMouseDown", BF).Invoke(lb, {New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + 2, 0)})
    End Sub

    ''' <summary>A click on a toolbar button, as its ToolStrip reports it.</summary>
    Private Sub Press(ByVal b As String)
        Dim it As ToolStripItem = M(Of ToolStripItem)(b)
        ' OnItemClicked is invoked on the owning strip, so the strip's ItemClicked handlers run as
        ' for a real click.
        GetType(ToolStrip).GetMethod("OnItemClicked", BF).Invoke(it.Owner, {New ToolStripItemClickedEventArgs(it)})
    End Sub

    ''' <summary>The Search tab, shown.</summary>
    Private Sub Search()
        Main()
        ' TabPage3 is the search tab.
        CType(Ctl(f, "TabContent"), TabControl).SelectedTab = Ctl(f, "TabPage3")
    End Sub

    ''' <summary>Runs act; each dialog of type T shown meanwhile goes to handle.</summary>
    Private Shared Sub OnDialog(Of T As Form)(ByVal act As Action, ByVal handle As Action(Of T))
        Dim tm As New Timer With {.Interval = 50}
        ' Ticks every 50 ms on the UI thread, even inside a modal dialog's loop, and hands each
        ' open form of type T to handle, so handle must close it or it is handed over again.
        AddHandler tm.Tick, Sub() Array.ForEach(Application.OpenForms.OfType(Of T).ToArray, handle)
        tm.Start()
        act()
        tm.Stop()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If f IsNot Nothing Then f.Dispose()
    End Sub

    <Fact>
    Public Sub FirstStartAsksLanguageAndStoresIt()
        ' With the stored language deleted, SetLang sees a first start and shows its dialog.
        Microsoft.Win32.Registry.CurrentUser.OpenSubKey(Common.RegKey, True).DeleteValue("lang")
        OnDialog(Of FrmSelectLang)(AddressOf modCommon.SetLang, Sub(d)
            ' Index 1 makes SetLang store en-US.
            CType(Ctl(d, "CBLangs"), ComboBox).SelectedIndex = 1
            CType(Ctl(d, "BtnOK"), Button).PerformClick()
        End Sub)
        Assert.Equal("en-US", Threading.Thread.CurrentThread.CurrentUICulture.Name)
        ' Puts the thread back to Russian so later tests see the Russian texts they assert.
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("ru-RU")
        Assert.Equal("en-US", Microsoft.Win32.Registry.GetValue(Common.UserRegKey, "lang", ""))
    End Sub

    <Fact>
    Public Sub StartListsBaseWithFirstArticleCurrent()
        Main()
        ' Дельта, marked deleted, is not listed, and STCount shows the four rows listed.
        Assert.Equal({"Альфа", "Бета", "Гамма", "Добро пожаловать"}, Names("MfhContent1"))
        Assert.Equal("Добро пожаловать", Cur)
        Assert.Equal("4", M(Of ToolStripStatusLabel)("STCount").Text)
    End Sub

    <Fact>
    Public Sub QuickFilterAndClickInContents()
        Main()
        Dim q As Control = Ctl(Ctl(f, "MfhContent1"), "TxtQuickSearch")
        Assert.True(q.Visible)
        ' The quick filter matches by substring: "ет" occurs only in Бета.
        q.Text = "ет"
        Assert.Equal({"Бета"}, Names("MfhContent1"))
        ClickRow("MfhContent1", "Бета")
        Assert.Equal("Бета", Cur)
    End Sub

    <Fact>
    Public Sub BackForwardTheirListsAndHome()
        Main()
        ' Visits three articles after the start page, building the history welcome, Альфа, Бета,
        ' Гамма.
        For Each n As String In {"Альфа", "Бета", "Гамма"}
            ClickRow("MfhContent1", n)
        Next
        M(Of ToolStripSplitButton)("TBBBackward").PerformButtonClick()
        Assert.Equal("Бета", Cur)
        ' The back list shows the most recent first: Альфа, then the welcome article.
        Assert.Equal({"Альфа", "Добро пожаловать"}, Items("TBBBackward"))
        Assert.Equal({"Гамма"}, Items("TBBForward"))
        ' Item 1 of the back list is the welcome article, two steps back; from there the forward
        ' list is Альфа, Бета, Гамма, so item 2 is Гамма.
        M(Of ToolStripSplitButton)("TBBBackward").DropDownItems(1).PerformClick()
        Assert.Equal("Добро пожаловать", Cur)
        M(Of ToolStripSplitButton)("TBBForward").DropDownItems(2).PerformClick()
        Assert.Equal("Гамма", Cur)
        Press("TBBHome")
        Assert.Equal("Добро пожаловать", Cur)
        ' Home adds the welcome article as a new history entry, so Гамма heads the back list.
        Assert.Equal("Гамма", Items("TBBBackward")(0))
    End Sub

    <Fact>
    Public Sub SearchByTitleBodyAndAuthor()
        Search()
        Dim go As Button = Ctl(f, "BtnSearch"), body As CheckBox = Ctl(f, "ChkSearchInBody"), title As CheckBox = Ctl(f, "ChkSearchInTitle")
        ' "code" occurs only in Бета's body, so no title matches once body search is off.
        Ctl(f, "TxtSearchString").Text = "code"
        go.PerformClick()
        Assert.Equal({"Бета"}, Names("MfCFinder"))
        body.Checked = False
        go.PerformClick()
        Assert.Empty(Names("MfCFinder"))
        ' The author box starts empty, so the body alone finds tester's Гамма, and not the deleted Дельта.
        title.Checked = False
        body.Checked = True
        Ctl(f, "TxtSearchString").Text = "три"
        go.PerformClick()
        Assert.Equal({"Гамма"}, Names("MfCFinder"))
        ' An empty search string with the author tester lists that author's Альфа and Гамма, not
        ' ivan's Бета.
        Ctl(f, "TxtSearchString").Text = ""
        title.Checked = True
        Ctl(f, "CBPubAuthor").Text = "tester"
        go.PerformClick()
        Assert.Equal({"Альфа", "Гамма"}, Names("MfCFinder"))
        Assert.Equal("Найдено: 2 документов", Ctl(f, "LblFindResult").Text)
        ClickRow("MfCFinder", "Гамма")
        Assert.Equal("Гамма", Cur)
    End Sub

    <Fact>
    Public Sub SearchTakesQuotesButRefusesAnEmptyExpression()
        Search()
        Dim go As Button = Ctl(f, "BtnSearch")
        ' A search string holding an apostrophe must not raise an error message.
        Ctl(f, "TxtSearchString").Text = "it's"
        Ctl(f, "CBPubAuthor").Text = ""
        Assert.Empty(MsgBoxes(Sub(m) go.PerformClick()))
        ' With neither title nor body chosen, the search expression is empty and refused.
        CType(Ctl(f, "ChkSearchInTitle"), CheckBox).Checked = False
        CType(Ctl(f, "ChkSearchInBody"), CheckBox).Checked = False
        Assert.Equal({"Неверная строка поиска"}, MsgBoxes(Sub(m) go.PerformClick()))
    End Sub

    <Fact>
    Public Sub ContentPanelSplitterAndWidthBackAfterRestart()
        Main()
        ' Changes the splitter, the title width and the panel visibility, then closes and reopens
        ' FrmMain to check that all three come back.
        M(Of SplitContainer)("scMain").SplitterDistance = 300
        M(Of MFHContent)("MfhContent1").TitleWidth = 222
        M(Of ToolStripButton)("tsmContentVis").PerformClick()
        Assert.True(M(Of SplitContainer)("scMain").Panel1Collapsed)
        f.Close()
        Main()
        Assert.False(M(Of ToolStripButton)("tsmContentVis").Checked)
        Assert.True(M(Of SplitContainer)("scMain").Panel1Collapsed)
        Assert.Equal(300, M(Of SplitContainer)("scMain").SplitterDistance)
        Assert.Equal(222, M(Of MFHContent)("MfhContent1").TitleWidth)
    End Sub

    <Fact>
    Public Sub AboutNamesTheUser()
        Main()
        Dim reg As String = Nothing
        ' AddressOf on PerformClick gives a delegate bound to the About menu item; the handler
        ' reads the registration label and closes the dialog.
        OnDialog(Of FrmAbout)(AddressOf M(Of ToolStripMenuItem)("TSMAbout").PerformClick, Sub(d)
            reg = Ctl(d, "LblReg").Text
            d.Close()
        End Sub)
        Assert.Equal("This program was registred to user tester", reg)
    End Sub

    <Fact>
    Public Sub JournalAddAfterBackDropsForward()
        Dim fw As New ToolStripSplitButton, bw As New ToolStripSplitButton, ids() As Guid = {Guid.NewGuid, Guid.NewGuid, Guid.NewGuid}
        Dim j As New Journal(fw, bw)
        ' From a, b and then back to a, adding c drops b from the forward list, so back from c
        ' returns to a.
        j.Add(ids(0), "a") : j.Add(ids(1), "b")
        j.Back()
        Assert.True(j.CanForward)
        j.Add(ids(2), "c")
        Assert.False(j.CanForward)
        j.Back()
        Assert.Equal(ids(0), j.CurID)
    End Sub

    <Fact>
    Public Sub JournalRemoveCurrentGoesBack()
        Dim j As New Journal(New ToolStripSplitButton, New ToolStripSplitButton), moved As New List(Of String), a As Guid = Guid.NewGuid
        AddHandler j.JRNChange, Sub(id, h, v) moved.Add(id.ToString & ":" & h & ":" & v)
        ' a is added with the offsets 3 and 40.
        j.Add(a, "a", 3, 40) : j.Add(Guid.NewGuid, "b")
        ' Removing b goes back to a and raises JRNChange with a's offsets; removing a leaves
        ' nothing to go back to and raises no second change.
        j.RemoveCurrent()
        j.RemoveCurrent()
        Assert.Equal({a.ToString & ":3:40"}, moved) ' with the scroll offsets it was added with
        Assert.False(j.CanBack)
    End Sub

    <Fact>
    Public Sub EditorKeepsOnlyTheBody()
        Using e As New DHTMLEdt
            ' Only the inner text of the body is kept, whatever the case of the body tag; a
            ' fragment without a body tag is kept as it is.
            e.HtmlText = "<html><head><title>t</title></head><BODY>abc</Body></html>"
            Assert.Equal("abc", e.HtmlText)
            e.HtmlText = "<p>x</p>"
            Assert.Equal("<p>x</p>", e.HtmlText)
        End Using
    End Sub
End Class
