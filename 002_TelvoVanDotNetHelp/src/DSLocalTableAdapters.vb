Option Strict Off
Option Explicit On

Imports Mono.Data.Sqlite

Namespace DSLocalTableAdapters

    ''' <summary>
    ''' The connection and commands the adapters share. The database is built from Base23.sql
    ''' beside the program when it holds no tables yet.
    ''' </summary>
    Friend Module DSLocalBase

        ''' <summary>
        ''' Each call opens its own connection, and the caller must dispose it. If sqlite_master is
        ''' empty, the file holds no schema yet, so the whole Base23.sql script in the program
        ''' folder is run first. A database with any table, index or view skips the script.
        ''' </summary>
        Friend Function Connection() As SqliteConnection
            Dim conn As New SqliteConnection(Global.TelvoVan.DotNetHelp.My.MySettings.Default.Base23ConnectionString1)
            conn.Open()
            Dim cmd As SqliteCommand = conn.CreateCommand()
            cmd.CommandText = "SELECT count(*) FROM sqlite_master"
            If CLng(cmd.ExecuteScalar()) = 0 Then
                cmd.CommandText = Global.System.IO.File.ReadAllText(Global.System.IO.Path.Combine(Global.System.AppDomain.CurrentDomain.BaseDirectory, "Base23.sql"))
                cmd.ExecuteNonQuery()
            End If
            Return conn
        End Function

        Friend Function Fill(ByVal dataTable As Global.System.Data.DataTable, ByVal clear As Boolean, ByVal sql As String, Optional ByVal ID As Object = Nothing) As Integer
            Using conn As SqliteConnection = Connection(), adapter As New SqliteDataAdapter(sql, conn)
                adapter.SelectCommand.Parameters.AddWithValue("@ID", ID)
                If clear Then dataTable.Clear()
                Return adapter.Fill(dataTable)
            End Using
        End Function

        Friend Function Update(ByVal dataTable As Global.System.Data.DataTable) As Integer
            Dim cols As New List(Of String)
            For Each col As Global.System.Data.DataColumn In dataTable.Columns
                cols.Add(col.ColumnName)
            Next
            Using conn As SqliteConnection = Connection(), adapter As New SqliteDataAdapter()
                adapter.InsertCommand = Command(conn, dataTable, "INSERT INTO " & dataTable.TableName & " (" & String.Join(", ", cols) & ") VALUES (@" & String.Join(", @", cols) & ")")
                ' Matching on the original ID means a row whose ID was changed in memory still
                ' updates its stored row.
                adapter.UpdateCommand = Command(conn, dataTable, "UPDATE " & dataTable.TableName & " SET " & String.Join(", ", cols.ConvertAll(Function(c) c & " = @" & c)) & " WHERE ID = @Original_ID")
                adapter.DeleteCommand = Command(conn, dataTable, "DELETE FROM " & dataTable.TableName & " WHERE ID = @Original_ID")
                ' The adapter sends INSERT, UPDATE or DELETE per row according to its RowState. By
                ' default it accepts each row's changes after a successful statement, so a second
                ' Update sends nothing for rows already saved.
                Return adapter.Update(dataTable)
            End Using
        End Function

        Private Function Command(ByVal conn As SqliteConnection, ByVal dataTable As Global.System.Data.DataTable, ByVal sql As String) As SqliteCommand
            Dim cmd As New SqliteCommand(sql, conn)
            For Each col As Global.System.Data.DataColumn In dataTable.Columns
                cmd.Parameters.Add(New SqliteParameter("@" & col.ColumnName) With {.SourceColumn = col.ColumnName})
            Next
            ' @Original_ID reads the Original version of ID. A deleted row has only original
            ' values, and a changed ID must still find the stored row.
            cmd.Parameters.Add(New SqliteParameter("@Original_ID") With {.SourceColumn = "ID", .SourceVersion = Global.System.Data.DataRowVersion.Original})
            Return cmd
        End Function
    End Module

    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class DocumentsTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' With the default true, Fill empties the table before reading. With false, rows are added
        ''' to what is already there.
        ''' </summary>
        Public Property ClearBeforeFill() As Boolean = true

        Public Overloads Overridable Function Fill(ByVal dataTable As DSLocal.DocumentsDataTable) As Integer
            Return DSLocalBase.Fill(dataTable, Me.ClearBeforeFill, "SELECT * FROM Documents")
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As DSLocal.DocumentsDataTable) As Integer
            Return DSLocalBase.Update(dataTable)
        End Function
    End Class

    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class KeywordsTableAdapter
        Inherits Global.System.ComponentModel.Component

        Public Property ClearBeforeFill() As Boolean = true

        Public Overloads Overridable Function Fill(ByVal dataTable As DSLocal.KeywordsDataTable) As Integer
            Return DSLocalBase.Fill(dataTable, Me.ClearBeforeFill, "SELECT * FROM Keywords")
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As DSLocal.KeywordsDataTable) As Integer
            Return DSLocalBase.Update(dataTable)
        End Function
    End Class

    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class LangTableAdapter
        Inherits Global.System.ComponentModel.Component

        Public Property ClearBeforeFill() As Boolean = true

        Public Overloads Overridable Function Fill(ByVal dataTable As DSLocal.LangDataTable) As Integer
            Return DSLocalBase.Fill(dataTable, Me.ClearBeforeFill, "SELECT * FROM Lang")
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As DSLocal.LangDataTable) As Integer
            Return DSLocalBase.Update(dataTable)
        End Function
    End Class

    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class DocTypesTableAdapter
        Inherits Global.System.ComponentModel.Component

        Public Property ClearBeforeFill() As Boolean = true

        Public Overloads Overridable Function Fill(ByVal dataTable As DSLocal.DocTypesDataTable) As Integer
            Return DSLocalBase.Fill(dataTable, Me.ClearBeforeFill, "SELECT * FROM DocTypes")
        End Function
    End Class

    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class AuthorsTableAdapter
        Inherits Global.System.ComponentModel.Component

        Public Property ClearBeforeFill() As Boolean = true

        ''' <summary>The named authors after an empty first choice, with which a search takes no author.</summary>
        Public Overloads Overridable Function Fill(ByVal dataTable As DSLocal.AuthorsDataTable) As Integer
            ' UNION drops duplicate authors, and ORDER BY puts '' first. For example, two live
            ' documents by "ivan" give the rows "" and "ivan". Deleted documents are left out, and
            ' so are NULL authors, because NULL <> '' is not true.
            Return DSLocalBase.Fill(dataTable, Me.ClearBeforeFill, "SELECT '' AS PubAuthor UNION SELECT PubAuthor FROM Documents WHERE Deleted = 0 AND PubAuthor <> '' ORDER BY PubAuthor")
        End Function
    End Class

    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class Top10TableAdapter
        Inherits Global.System.ComponentModel.Component

        Public Property ClearBeforeFill() As Boolean = true

        Public Overloads Overridable Function Fill(ByVal dataTable As DSLocal.Top10DataTable) As Integer
            ' Only type-3 documents are read, newest DateModify first, at most ten.
            Return DSLocalBase.Fill(dataTable, Me.ClearBeforeFill, "SELECT ID, Name, DateModify, Deleted, PubAuthor, AllowPUB, Type, WasPubed, Lang FROM Documents WHERE Type = 3 ORDER BY DateModify DESC LIMIT 10")
        End Function
    End Class

    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class KeywordsListTableAdapter
        Inherits Global.System.ComponentModel.Component

        Public Property ClearBeforeFill() As Boolean = true

        Public Overloads Overridable Function Fill(ByVal dataTable As DSLocal.KeywordsListDataTable) As Integer
            ' Returns one row per FullName among keywords not deleted, with the smallest Name in
            ' each group.
            Return DSLocalBase.Fill(dataTable, Me.ClearBeforeFill, "SELECT FullName, min(Name) AS Name FROM Keywords WHERE Deleted = 0 GROUP BY FullName ORDER BY FullName")
        End Function
    End Class

    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class ChildDocumentsTableAdapter
        Inherits Global.System.ComponentModel.Component

        Public Property ClearBeforeFill() As Boolean = true

        Public Overloads Overridable Function Fill(ByVal dataTable As DSLocal.ChildDocumentsDataTable, ByVal ID As Global.System.Guid) As Integer
            ' Returns the type-3 direct children of ID. For each, "Count-ID" counts that
            ' document's own direct children, whatever their type.
            Return DSLocalBase.Fill(dataTable, Me.ClearBeforeFill, "SELECT (SELECT count(*) FROM Documents c WHERE c.ParentID = d.ID) AS ""Count-ID"", ParentID, ID, Deleted, Lang, PubAuthor, DateModify, AllowPUB, WasPubed, Name, Type FROM Documents d WHERE ParentID = @ID AND Type = 3 ORDER BY Name", ID)
        End Function
    End Class

    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class ChildFoldersTableAdapter
        Inherits Global.System.ComponentModel.Component

        Public Property ClearBeforeFill() As Boolean = true

        Public Overloads Overridable Function Fill(ByVal dataTable As DSLocal.ChildFoldersDataTable, ByVal ID As Global.System.Guid) As Integer
            ' Returns the direct children of ID with type 1 or 2, by name. Type-3 children go to
            ' ChildDocuments instead.
            Return DSLocalBase.Fill(dataTable, Me.ClearBeforeFill, "SELECT ID, ParentID, Name, Lang, Deleted, Type, PubAuthor, AllowPUB, WasPubed FROM Documents WHERE ParentID = @ID AND Type IN (1, 2) ORDER BY Name", ID)
        End Function
    End Class
End Namespace
