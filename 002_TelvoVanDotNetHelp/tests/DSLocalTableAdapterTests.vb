Imports TelvoVan.DotNetHelp
Imports TelvoVan.DotNetHelp.DSLocalTableAdapters

' The forms and the DataDirectory are shared by the whole process: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' xUnit builds a new instance for every test, so each test sets a new temp folder as the
''' process-wide DataDirectory before it touches the database.
''' </summary>
Public Class DSLocalTableAdapterTests
    Public Sub New()
        Dim tmp = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())
        IO.Directory.CreateDirectory(tmp)
        AppDomain.CurrentDomain.SetData("DataDirectory", tmp)
    End Sub

    Private Shared Function Doc(ds As DSLocal, parent As Guid, type As Integer, name As String, days As Integer) As DSLocal.DocumentsRow
        ' Adds a row with a new ID, author "ivan" and DateModify today plus days. Tests use days
        ' to fix the newest-first order.
        Return ds.Documents.AddDocumentsRow(Guid.NewGuid(), parent, "<p>", "", "", "ivan", Date.Today, Date.Today.AddDays(days), False, 0, False, "", type, ";XML;", False, False, name)
    End Function

    <Fact>
    Public Sub UpdateSavesWhatFillReadsBack()
        Dim ds As New DSLocal
        ' On an empty database the first connection runs the script, so Lang and DocTypes already
        ' hold its rows here.
        Call New LangTableAdapter().Fill(ds.Lang)
        Call New DocTypesTableAdapter().Fill(ds.DocTypes)
        Assert.Equal(6, ds.Lang.Select("Name='Visual C#' or Name='MS SQL' or Name like 'Visual Basic*' or Name='XML' or Name='ASP.Net'").Length)
        Assert.Equal(3, ds.DocTypes.Count)
        Dim a = Doc(ds, Guid.Empty, 3, "a", 1), b = Doc(ds, Guid.Empty, 3, "b", 2)
        ds.Keywords.AddKeywordsRow(Guid.NewGuid(), a, "Key.Full", "Key", 0, False, True, Date.Today, False, Date.Today)
        ds.Lang.AddLangRow(Guid.NewGuid(), 5, False, True, Date.Today, False, Date.Today, "Delphi")
        Call New KeywordsTableAdapter().Update(ds.Keywords)
        Call New DocumentsTableAdapter().Update(ds.Documents)
        Call New LangTableAdapter().Update(ds.Lang)
        ' Changing a and deleting b make the next Update send an UPDATE keyed by a's original ID
        ' and a DELETE for b.
        a.Name = "a2"
        a.SetParentIDNull()
        b.Delete()
        Call New DocumentsTableAdapter().Update(ds.Documents)

        Dim ds2 As New DSLocal
        Call New DocumentsTableAdapter().Fill(ds2.Documents)
        Call New KeywordsTableAdapter().Fill(ds2.Keywords)
        Call New LangTableAdapter().Fill(ds2.Lang)
        Call New KeywordsListTableAdapter().Fill(ds2.KeywordsList)
        Call New AuthorsTableAdapter().Fill(ds2.Authors)
        Dim a2 = ds2.Documents.FindByID(a.ID)
        Assert.Equal(2, ds2.Documents.Count)
        Assert.Equal("a2", a2.Name)
        Assert.True(a2.IsParentIDNull())
        Assert.Equal(Date.Today.AddDays(1), a2.DateModify)
        Assert.False(a2.WasPubed)
        Assert.Equal(a.ID, ds2.Keywords(0).DocumentID)
        Assert.Equal(7, ds2.Lang.Count)
        Assert.Equal("Key.Full", Assert.IsType(Of DSLocal.KeywordsListRow)(Assert.Single(ds2.KeywordsList.Rows)).FullName)
        ' "ivan" appears once after the empty first choice, whatever number of documents carry
        ' that author.
        Assert.Equal({"", "ivan"}, ds2.Authors.Cast(Of DSLocal.AuthorsRow).Select(Function(x) x.PubAuthor))
    End Sub

    <Fact>
    Public Sub QueriesReturnChildrenAndNewest()
        Dim ds As New DSLocal
        Dim root = Doc(ds, Guid.Empty, 1, "root", 0)
        Doc(ds, root.ID, 3, "art", 0)
        Dim cat = Doc(ds, root.ID, 2, "cat", 0)
        ' n1 to n11 are modified today plus 1 to 11 days, so n11 is the newest.
        For i = 1 To 11
            Doc(ds, cat.ID, 3, "n" & i, i)
        Next
        Call New DocumentsTableAdapter().Update(ds.Documents)

        ' Only "art" qualifies. "cat" is type 2, and the n rows are children of cat, not of root.
        Call New ChildDocumentsTableAdapter().Fill(ds.ChildDocuments, root.ID)
        Call New ChildFoldersTableAdapter().Fill(ds.ChildFolders, root.ID)
        Call New Top10TableAdapter().Fill(ds.Top10)
        Assert.Equal("art", Assert.IsType(Of DSLocal.ChildDocumentsRow)(Assert.Single(ds.ChildDocuments.Rows)).Name)
        Assert.Equal("cat", Assert.IsType(Of DSLocal.ChildFoldersRow)(Assert.Single(ds.ChildFolders.Rows)).Name)
        ' Eleven n rows plus "art" are type 3. Only the ten newest are kept, n11 down to n2, so n1
        ' and "art" drop out.
        Assert.Equal(10, ds.Top10.Count)
        Assert.Equal("n11", ds.Top10(0).Name)
        Assert.Equal("n2", ds.Top10(9).Name)
    End Sub
End Class
