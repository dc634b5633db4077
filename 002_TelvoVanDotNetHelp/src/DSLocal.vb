' Defines a typed DataSet holding nine named tables and one relation, Documents_Keywords, which
' links Documents.ID to Keywords.DocumentID, along with the Documents table class, its typed
' column accessors and its row helpers. The public constructor builds the fixed schema through
' InitClass. Deserialization and XML reading instead rebuild typed tables from an untyped copy,
' merge that copy's columns and rows in, and then call InitVars to rebind the cached table, column
' and relation fields. Those cached fields must keep matching the base Tables and Relations
' collections, so a collection-change handler reruns InitVars whenever a table or relation is
' removed.
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSLocal"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DSLocal
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached typed references to the tables in MyBase.Tables, assigned by InitClass and reassigned
    ''' by InitVars; each becomes Nothing when InitVars finds no table of that name.
    ''' </summary>
    Private tableDocuments As DocumentsDataTable
    
    Private tableKeywords As KeywordsDataTable
    
    Private tableKeywordsList As KeywordsListDataTable
    
    Private tableDocTypes As DocTypesDataTable
    
    Private tableLang As LangDataTable
    
    Private tableAuthors As AuthorsDataTable
    
    Private tableTop10 As Top10DataTable
    
    Private tableChildDocuments As ChildDocumentsDataTable
    
    Private tableChildFolders As ChildFoldersDataTable
    
    ''' <summary>
    ''' Cached Documents_Keywords relation, looked up again by name in InitVars, so it becomes
    ''' Nothing if that relation is removed.
    ''' </summary>
    Private relationDocuments_Keywords As Global.System.Data.DataRelation
    
    ''' <summary>
    ''' Backing field for the overridden SchemaSerializationMode; IncludeSchema is the starting
    ''' value and InitClass sets it again.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        ' InitClass runs between BeginInit and EndInit so the whole fixed schema is added as one
        ' initialization pass.
        Me.BeginInit
        Me.InitClass
        ' The handler is attached only after InitClass, so the tables and relation added during
        ' setup do not go through SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' The final False asks the base not to build the schema itself, because the branches below
        ' handle schema restoration.
        MyBase.New(info, context, false)
        ' Binary form: the tables and relation arrive already restored, so InitVars(False) only
        ' rebinds the dataset's cached fields; each typed table's own deserialization constructor
        ' has already bound its columns.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' XML form: the schema is stored as a string under the key "XmlSchema" and is read back
        ' first, before any data.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' The schema is loaded into a throwaway untyped DataSet so that each table found there
            ' can be rewrapped in its typed class; a table absent from the schema is skipped, and
            ' its cached field stays Nothing after InitVars.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Documents")) Is Nothing) Then
                MyBase.Tables.Add(New DocumentsDataTable(ds.Tables("Documents")))
            End If
            If (Not (ds.Tables("Keywords")) Is Nothing) Then
                MyBase.Tables.Add(New KeywordsDataTable(ds.Tables("Keywords")))
            End If
            If (Not (ds.Tables("KeywordsList")) Is Nothing) Then
                MyBase.Tables.Add(New KeywordsListDataTable(ds.Tables("KeywordsList")))
            End If
            If (Not (ds.Tables("DocTypes")) Is Nothing) Then
                MyBase.Tables.Add(New DocTypesDataTable(ds.Tables("DocTypes")))
            End If
            If (Not (ds.Tables("Lang")) Is Nothing) Then
                MyBase.Tables.Add(New LangDataTable(ds.Tables("Lang")))
            End If
            If (Not (ds.Tables("Authors")) Is Nothing) Then
                MyBase.Tables.Add(New AuthorsDataTable(ds.Tables("Authors")))
            End If
            If (Not (ds.Tables("Top10")) Is Nothing) Then
                MyBase.Tables.Add(New Top10DataTable(ds.Tables("Top10")))
            End If
            If (Not (ds.Tables("ChildDocuments")) Is Nothing) Then
                MyBase.Tables.Add(New ChildDocumentsDataTable(ds.Tables("ChildDocuments")))
            End If
            If (Not (ds.Tables("ChildFolders")) Is Nothing) Then
                MyBase.Tables.Add(New ChildFoldersDataTable(ds.Tables("ChildFolders")))
            End If
            ' Dataset-level settings are copied from the schema copy before the merge, so the
            ' merged schema lands under the same name, namespace, locale and case rules.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' The typed tables created from the copy start with no columns; Merge with
            ' MissingSchemaAction.Add brings in the columns, keys and relations, and InitVars must
            ' follow it so the column and relation fields bind to the merged schema.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' Schema-excluded form: the stored schema text is read directly into this instance
            ' instead of through an untyped copy.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Row data is loaded only after the schema branch has finished, so the rows have columns
        ' to fill.
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        ' The handler is reattached because this path never runs the public constructor.
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Documents() As DocumentsDataTable
        Get
            ' The typed tables are exposed only through these getters, and each returns whatever
            ' InitVars last bound, which may be Nothing after a removal or a partial schema load.
            Return Me.tableDocuments
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Keywords() As KeywordsDataTable
        Get
            Return Me.tableKeywords
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property KeywordsList() As KeywordsListDataTable
        Get
            Return Me.tableKeywordsList
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DocTypes() As DocTypesDataTable
        Get
            Return Me.tableDocTypes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Lang() As LangDataTable
        Get
            Return Me.tableLang
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Authors() As AuthorsDataTable
        Get
            Return Me.tableAuthors
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Top10() As Top10DataTable
        Get
            Return Me.tableTop10
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ChildDocuments() As ChildDocumentsDataTable
        Get
            Return Me.tableChildDocuments
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ChildFolders() As ChildFoldersDataTable
        Get
            Return Me.tableChildFolders
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            ' Overridden so the mode lives in this class's private field; Clone copies it
            ' explicitly for the same reason.
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base clone copies the schema into a new DSLocal; InitVars then points the clone's
        ' cached fields at its own tables rather than leaving them unset, and the serialization
        ' mode is copied because it is held in a field of this class.
        Dim cln As DSLocal = CType(MyBase.Clone,DSLocal)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' False keeps the designer from writing out the tables, since InitClass recreates them on
        ' every construction.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        ' False keeps the designer from writing out the relations, since InitClass recreates
        ' Documents_Keywords on every construction.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' DetermineSchemaSerializationMode(reader) decides from the incoming XML whether it
        ' carries a schema; that choice selects between a full rebuild and a plain ReadXml into
        ' the existing schema.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset clears the current tables and relations first, so the rebuild below starts
            ' empty; the removals fire SchemaChanged along the way, which briefly sets the cached
            ' fields to Nothing.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' Schema and data are read together into the untyped copy; the same wrap,
            ' copy-settings, Merge and InitVars sequence as in the deserialization constructor
            ' then moves them into typed tables.
            ds.ReadXml(reader)
            If (Not (ds.Tables("Documents")) Is Nothing) Then
                MyBase.Tables.Add(New DocumentsDataTable(ds.Tables("Documents")))
            End If
            If (Not (ds.Tables("Keywords")) Is Nothing) Then
                MyBase.Tables.Add(New KeywordsDataTable(ds.Tables("Keywords")))
            End If
            If (Not (ds.Tables("KeywordsList")) Is Nothing) Then
                MyBase.Tables.Add(New KeywordsListDataTable(ds.Tables("KeywordsList")))
            End If
            If (Not (ds.Tables("DocTypes")) Is Nothing) Then
                MyBase.Tables.Add(New DocTypesDataTable(ds.Tables("DocTypes")))
            End If
            If (Not (ds.Tables("Lang")) Is Nothing) Then
                MyBase.Tables.Add(New LangDataTable(ds.Tables("Lang")))
            End If
            If (Not (ds.Tables("Authors")) Is Nothing) Then
                MyBase.Tables.Add(New AuthorsDataTable(ds.Tables("Authors")))
            End If
            If (Not (ds.Tables("Top10")) Is Nothing) Then
                MyBase.Tables.Add(New Top10DataTable(ds.Tables("Top10")))
            End If
            If (Not (ds.Tables("ChildDocuments")) Is Nothing) Then
                MyBase.Tables.Add(New ChildDocumentsDataTable(ds.Tables("ChildDocuments")))
            End If
            If (Not (ds.Tables("ChildFolders")) Is Nothing) Then
                MyBase.Tables.Add(New ChildFoldersDataTable(ds.Tables("ChildFolders")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' Without an inline schema the XML is read against the existing typed schema, and
            ' InitVars afterwards makes sure the cached fields still match the collections.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' The schema is written to memory and the stream is rewound to position 0 so that
        ' XmlSchema.Read parses it from the start; skipping the rewind would leave the reader at
        ' the end of the stream.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        ' Default overload rebinds the dataset's cached fields and also asks each typed table to
        ' rebind its column fields.
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDocuments = CType(MyBase.Tables("Documents"),DocumentsDataTable)
        ' initTable is False only on the binary deserialization path, where each table has already
        ' bound its columns in its own constructor.
        If (initTable = true) Then
            If (Not (Me.tableDocuments) Is Nothing) Then
                Me.tableDocuments.InitVars
            End If
        End If
        Me.tableKeywords = CType(MyBase.Tables("Keywords"),KeywordsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableKeywords) Is Nothing) Then
                Me.tableKeywords.InitVars
            End If
        End If
        Me.tableKeywordsList = CType(MyBase.Tables("KeywordsList"),KeywordsListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableKeywordsList) Is Nothing) Then
                Me.tableKeywordsList.InitVars
            End If
        End If
        Me.tableDocTypes = CType(MyBase.Tables("DocTypes"),DocTypesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDocTypes) Is Nothing) Then
                Me.tableDocTypes.InitVars
            End If
        End If
        Me.tableLang = CType(MyBase.Tables("Lang"),LangDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLang) Is Nothing) Then
                Me.tableLang.InitVars
            End If
        End If
        Me.tableAuthors = CType(MyBase.Tables("Authors"),AuthorsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAuthors) Is Nothing) Then
                Me.tableAuthors.InitVars
            End If
        End If
        Me.tableTop10 = CType(MyBase.Tables("Top10"),Top10DataTable)
        If (initTable = true) Then
            If (Not (Me.tableTop10) Is Nothing) Then
                Me.tableTop10.InitVars
            End If
        End If
        Me.tableChildDocuments = CType(MyBase.Tables("ChildDocuments"),ChildDocumentsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableChildDocuments) Is Nothing) Then
                Me.tableChildDocuments.InitVars
            End If
        End If
        Me.tableChildFolders = CType(MyBase.Tables("ChildFolders"),ChildFoldersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableChildFolders) Is Nothing) Then
                Me.tableChildFolders.InitVars
            End If
        End If
        ' The relation is found by name, so renaming it in InitClass without changing this lookup
        ' would leave relationDocuments_Keywords as Nothing.
        Me.relationDocuments_Keywords = Me.Relations("Documents_Keywords")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DSLocal"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSLocal.xsd"
        ' With EnforceConstraints True, any keys and unique constraints defined on the tables are
        ' checked as rows are added.
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDocuments = New DocumentsDataTable()
        MyBase.Tables.Add(Me.tableDocuments)
        Me.tableKeywords = New KeywordsDataTable()
        MyBase.Tables.Add(Me.tableKeywords)
        Me.tableKeywordsList = New KeywordsListDataTable()
        MyBase.Tables.Add(Me.tableKeywordsList)
        Me.tableDocTypes = New DocTypesDataTable()
        MyBase.Tables.Add(Me.tableDocTypes)
        Me.tableLang = New LangDataTable()
        MyBase.Tables.Add(Me.tableLang)
        Me.tableAuthors = New AuthorsDataTable()
        MyBase.Tables.Add(Me.tableAuthors)
        Me.tableTop10 = New Top10DataTable()
        MyBase.Tables.Add(Me.tableTop10)
        Me.tableChildDocuments = New ChildDocumentsDataTable()
        MyBase.Tables.Add(Me.tableChildDocuments)
        Me.tableChildFolders = New ChildFoldersDataTable()
        MyBase.Tables.Add(Me.tableChildFolders)
        ' The relation needs the Documents and Keywords tables to exist already, so it is built
        ' after them; the final False means no foreign-key constraint is created, so a Keywords
        ' row whose DocumentID matches no Documents.ID is accepted, and child lookups through the
        ' relation simply return no parent.
        Me.relationDocuments_Keywords = New Global.System.Data.DataRelation("Documents_Keywords", New Global.System.Data.DataColumn() {Me.tableDocuments.IDColumn}, New Global.System.Data.DataColumn() {Me.tableKeywords.DocumentIDColumn}, false)
        Me.Relations.Add(Me.relationDocuments_Keywords)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDocuments() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeKeywords() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeKeywordsList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDocTypes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLang() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAuthors() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTop10() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeChildDocuments() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeChildFolders() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals trigger a rebind, because removing a table or relation can leave a cached
        ' field pointing at an object no longer in the dataset; additions are not handled here.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DSLocal = New DSLocal()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        ' The returned complex type holds a single xs:any in the dataset's namespace, so the
        ' element's actual content is described by the schema added to xs above.
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DocumentsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Documents"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' Case sensitivity, locale and namespace are copied only where the source table
            ' differs from its own DataSet, so a table that takes these values from its dataset
            ' keeps taking them.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString culture names, not by object reference.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base restores columns and rows from the serialized data, and InitVars then binds
            ' the column fields to the restored columns.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                ' These column getters return the fields that InitVars binds by column name; a
                ' column missing from the table gives Nothing here.
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ParentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BodyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBody
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FilesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFiles
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FilesListColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFilesList
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PubAuthorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPubAuthor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateCreateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateCreate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateModifyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateModify
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AllowPUBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAllowPUB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UpdateCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AllowAskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAllowAsk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KeywordsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeywords
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLang
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DeletedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeleted
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WasPubedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWasPubed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Same value as Rows.Count, exposed as a typed member of this table.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DocumentsRow
            Get
                ' The row at the given position in Rows, cast to DocumentsRow; an index outside 0
                ' to Count - 1 makes the Rows indexer throw.
                Return CType(Me.Rows(index),DocumentsRow)
            End Get
        End Property
        
        Public Event DocumentsRowChanging As DocumentsRowChangeEventHandler
        
        Public Event DocumentsRowChanged As DocumentsRowChangeEventHandler
        
        Public Event DocumentsRowDeleting As DocumentsRowChangeEventHandler
        
        Public Event DocumentsRowDeleted As DocumentsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDocumentsRow(ByVal row As DocumentsRow)
            ' Adds a row that the caller built, normally one obtained from NewRow on this table.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDocumentsRow(ByVal ID As Global.System.Guid, ByVal ParentID As Global.System.Guid, ByVal Body As String, ByVal Files As String, ByVal FilesList As String, ByVal PubAuthor As String, ByVal DateCreate As Date, ByVal DateModify As Date, ByVal AllowPUB As Boolean, ByVal UpdateCode As Integer, ByVal AllowAsk As Boolean, ByVal Keywords As String, ByVal Type As Integer, ByVal Lang As String, ByVal Deleted As Boolean, ByVal WasPubed As Boolean, ByVal Name As String) As DocumentsRow
            ' NewRow gives a detached typed row, which is filled and then attached.
            Dim rowDocumentsRow As DocumentsRow = CType(Me.NewRow,DocumentsRow)
            ' The 17 values are assigned by position through ItemArray, so their order must match
            ' the table's column order: ID goes to the first column and Name to the seventeenth;
            ' if the columns are reordered, values land in the wrong columns or fail type
            ' conversion.
            Dim columnValuesArray() As Object = New Object() {ID, ParentID, Body, Files, FilesList, PubAuthor, DateCreate, DateModify, AllowPUB, UpdateCode, AllowAsk, Keywords, Type, Lang, Deleted, WasPubed, Name}
            rowDocumentsRow.ItemArray = columnValuesArray
            ' Adding the row is the step where constraints are checked, so a value that breaks a
            ' key or unique rule fails here and the row is not added.
            Me.Rows.Add(rowDocumentsRow)
            Return rowDocumentsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Global.System.Guid) As DocumentsRow
            ' Rows.Find searches by the table's primary key, so it needs a primary key on ID; it
            ' returns Nothing when no row has that ID, and throws if the table has no primary key.
            Return CType(Me.Rows.Find(New Object() {ID}),DocumentsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Enumeration goes over the base Rows collection, so each item is a DataRow that
            ' callers cast to DocumentsRow.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The clone's column fields are rebound with InitVars so its typed column properties
            ' refer to its own columns rather than this table's.
            Dim cln As DocumentsDataTable = CType(MyBase.Clone,DocumentsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Overridden so that base operations creating a new table instance, such as Clone,
            ' produce a DocumentsDataTable rather than a plain DataTable.
            Return New DocumentsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnParentID = MyBase.Columns("ParentID")
            Me.columnBody = MyBase.Columns("Body")
            Me.columnFiles = MyBase.Columns("Files")
            Me.columnFilesList = MyBase.Columns("FilesList")
            Me.columnPubAuthor = MyBase.Columns("PubAuthor")
            Me.columnDateCreate = MyBase.Columns("DateCreate")
            Me.columnDateModify = MyBase.Columns("DateModify")
            Me.columnAllowPUB = MyBase.Columns("AllowPUB")
            Me.columnUpdateCode = MyBase.Columns("UpdateCode")
            Me.columnAllowAsk = MyBase.Columns("AllowAsk")
            Me.columnKeywords = MyBase.Columns("Keywords")
            Me.columnType = MyBase.Columns("Type")
            Me.columnLang = MyBase.Columns("Lang")
            Me.columnDeleted = MyBase.Columns("Deleted")
            Me.columnWasPubed = MyBase.Columns("WasPubed")
            Me.columnName = MyBase.Columns("Name")
        End Sub
        
    End Class
    
End Class
