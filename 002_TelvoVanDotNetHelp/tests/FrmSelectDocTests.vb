Imports System.Windows.Forms
Imports TelvoVan.DotNetHelp

' FrmSelectDoc's quick filter and choice, run through the shown form and its MFHContent list.
Public Class FrmSelectDocTests
    <Fact>
    Public Sub CatalogModeFiltersByNameAndReturnsTheChosenID()
        Dim ds As New DSLocal
        ' Each entry is "name|type", giving one document each of types 1, 2 and 3.
        For Each d As String In {"Корень [1]|1", "Каталог *2|2", "Статья 2|3"}
            ds.Documents.AddDocumentsRow(Guid.NewGuid(), Guid.Empty, "", "", "", "ivan", Date.Today, Date.Today, False, 0, False, "", CInt(d.Split("|"c)(1)), ";;", False, False, d.Split("|"c)(0))
        Next
        ' The form reads its documents from Common.DSLocal, so it is set before construction.
        Common.DSLocal = ds
        ' True opens the form in catalog mode. The "[" and "*2" filters match those characters
        ' literally: only the type 1 and 2 rows containing them are listed, and "Статья 2" never
        ' is.
        Using f As New FrmSelectDoc(True)
            f.Show()
            Dim q As Control = f.Controls.Find("TxtQuickSearch", True)(0), lb As ListView = f.Controls.Find("LB", True)(0)
            Dim names = Function() lb.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & "/" & i.SubItems(1).Text).ToArray
            q.Text = "["
            Assert.Equal({"Корень [1]/ivan"}, names())
            q.Text = "*2"
            Assert.Equal({"Каталог *2/ivan"}, names())
            ' A listed row updated to no author shows an empty author (as .NET's binding would update it).
            Dim content As ListControl = f.Controls.Find("Content", True)(0)
            ds.Documents(1).SetPubAuthorNull()
            ' The row is refreshed through the private SetItemCore on list index 0. Index 0 holds
            ' "Каталог *2", which is ds.Documents(1) after the "*2" filter.
            GetType(MFHContent).GetMethod("SetItemCore", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(content, {0, CType(content.DataSource, BindingSource)(0)})
            Assert.Equal({"Каталог *2/"}, names())
            ' Selecting list item 0 makes GetID and GetName return that document's ID as text and
            ' its name.
            content.SelectedIndex = 0
            Assert.Equal(ds.Documents(1).ID.ToString, f.GetID)
            Assert.Equal("Каталог *2", f.GetName)
        End Using
    End Sub
End Class
