Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.STCount = New System.Windows.Forms.ToolStripStatusLabel
        Me.STStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.scMain = New System.Windows.Forms.SplitContainer
        Me.TabContent = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.MfhContent1 = New TelvoVan.DotNetHelp.MFHContent
        Me.BSDMain = New System.Windows.Forms.BindingSource(Me.components)
        Me.DSLocal = New TelvoVan.DotNetHelp.DSLocal
        Me.ILContent = New System.Windows.Forms.ImageList(Me.components)
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.MfCFinder = New TelvoVan.DotNetHelp.MFHContent
        Me.BSFinder = New System.Windows.Forms.BindingSource(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.CBPubAuthor = New System.Windows.Forms.ComboBox
        Me.AuthorsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BtnSearch = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.ChkSearchInTitle = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ChkSearchInBody = New System.Windows.Forms.CheckBox
        Me.TxtSearchString = New System.Windows.Forms.TextBox
        Me.LblFindResult = New System.Windows.Forms.Label
        Me.TPAdmin = New System.Windows.Forms.TabPage
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.LBSubDocs = New System.Windows.Forms.ListBox
        Me.BSSubDocs = New System.Windows.Forms.BindingSource(Me.components)
        Me.TSEditSubDocs = New System.Windows.Forms.ToolStrip
        Me.Label6 = New System.Windows.Forms.Label
        Me.CBDoctype = New System.Windows.Forms.ComboBox
        Me.BSDocTypes = New System.Windows.Forms.BindingSource(Me.components)
        Me.LBKeywords = New System.Windows.Forms.ListBox
        Me.BSKeywords = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label5 = New System.Windows.Forms.Label
        Me.TSKeywords = New System.Windows.Forms.ToolStrip
        Me.DhtmlEdt = New DHTMLEdt
        Me.BSDocument = New System.Windows.Forms.BindingSource(Me.components)
        Me.LblEmpty = New System.Windows.Forms.Label
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.MainMenu = New System.Windows.Forms.MenuStrip
        Me.TSMFile = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMCreate = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMExport = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.TSMPrintPreview = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMPageSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.TSMExit = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMCut = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.TSMSelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMFindInPage = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.TSMClearFormat = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMInsertMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMInsertLine = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMInsertDateTime = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMInsertLink = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMHyperlinj = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.TSMServiceMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMRegUser = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMChangePWD = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMLostPWD = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.TSMPUB = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.TSMSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMHelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMHomePage = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMLicensee = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.TSMAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.TBMain = New System.Windows.Forms.ToolStrip
        Me.TBBBackward = New System.Windows.Forms.ToolStripSplitButton
        Me.TBBForward = New System.Windows.Forms.ToolStripSplitButton
        Me.TBBHome = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TBBCreate = New System.Windows.Forms.ToolStripDropDownButton
        Me.TSMCreateCatalog = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMCreateRoot = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMCreateSep1 = New System.Windows.Forms.ToolStripSeparator
        Me.TBBDelete = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.TBBrowseMode = New System.Windows.Forms.ToolStripButton
        Me.tsmContentVis = New System.Windows.Forms.ToolStripButton
        Me.TBBPrint = New System.Windows.Forms.ToolStripButton
        Me.TBBUpdate = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.TSMFilter = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ChkDel = New System.Windows.Forms.CheckBox
        Me.DocumentsTableAdapter = New TelvoVan.DotNetHelp.DSLocalTableAdapters.DocumentsTableAdapter
        Me.KeywordsTableAdapter = New TelvoVan.DotNetHelp.DSLocalTableAdapters.KeywordsTableAdapter
        Me.ChildDocumentsTableAdapter = New TelvoVan.DotNetHelp.DSLocalTableAdapters.ChildDocumentsTableAdapter
        Me.DocTypesTableAdapter1 = New TelvoVan.DotNetHelp.DSLocalTableAdapters.DocTypesTableAdapter
        Me.LangTableAdapter1 = New TelvoVan.DotNetHelp.DSLocalTableAdapters.LangTableAdapter
        Me.AuthorsTableAdapter = New TelvoVan.DotNetHelp.DSLocalTableAdapters.AuthorsTableAdapter
        Me.ToolStripContainer1.BottomToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.scMain.Panel1.SuspendLayout()
        Me.scMain.Panel2.SuspendLayout()
        Me.scMain.SuspendLayout()
        Me.TabContent.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.BSDMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSLocal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.BSFinder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.AuthorsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TPAdmin.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.BSSubDocs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSDocTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSKeywords, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSDocument, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu.SuspendLayout()
        Me.TBMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.BottomToolStripPanel
        '
        Me.ToolStripContainer1.BottomToolStripPanel.Controls.Add(Me.StatusStrip1)
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.scMain)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Splitter1)
        resources.ApplyResources(Me.ToolStripContainer1.ContentPanel, "ToolStripContainer1.ContentPanel")
        resources.ApplyResources(Me.ToolStripContainer1, "ToolStripContainer1")
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.TBMain)
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.MainMenu)
        '
        'StatusStrip1
        '
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.STCount, Me.STStatus})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        resources.ApplyResources(Me.ToolStripStatusLabel1, "ToolStripStatusLabel1")
        '
        'STCount
        '
        resources.ApplyResources(Me.STCount, "STCount")
        Me.STCount.Name = "STCount"
        '
        'STStatus
        '
        resources.ApplyResources(Me.STStatus, "STStatus")
        Me.STStatus.Name = "STStatus"
        Me.STStatus.Spring = True
        '
        'scMain
        '
        resources.ApplyResources(Me.scMain, "scMain")
        Me.scMain.Name = "scMain"
        '
        'scMain.Panel1
        '
        Me.scMain.Panel1.Controls.Add(Me.TabContent)
        '
        'scMain.Panel2
        '
        Me.scMain.Panel2.Controls.Add(Me.DhtmlEdt)
        Me.scMain.Panel2.Controls.Add(Me.LblEmpty)
        '
        'TabContent
        '
        Me.TabContent.Controls.Add(Me.TabPage1)
        Me.TabContent.Controls.Add(Me.TabPage3)
        Me.TabContent.Controls.Add(Me.TPAdmin)
        resources.ApplyResources(Me.TabContent, "TabContent")
        Me.TabContent.Name = "TabContent"
        Me.TabContent.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Window
        Me.TabPage1.Controls.Add(Me.MfhContent1)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        '
        'MfhContent1
        '
        Me.MfhContent1.CurAuthorName = Nothing
        Me.MfhContent1.DataSource = Me.BSDMain
        Me.MfhContent1.DisplayMember = "Name"
        resources.ApplyResources(Me.MfhContent1, "MfhContent1")
        Me.MfhContent1.FilterVisible = True
        Me.MfhContent1.ItemsImageList = Me.ILContent
        Me.MfhContent1.Name = "MfhContent1"
        Me.MfhContent1.SelectedIndex = -1
        Me.MfhContent1.ValueMember = "ID"
        '
        'BSDMain
        '
        Me.BSDMain.DataMember = "Documents"
        Me.BSDMain.DataSource = Me.DSLocal
        Me.BSDMain.Filter = "type=3 and deleted=false"
        '
        'DSLocal
        '
        Me.DSLocal.DataSetName = "DSLocal"
        Me.DSLocal.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ILContent
        '
        Me.ILContent.ImageStream = CType(resources.GetObject("ILContent.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ILContent.TransparentColor = System.Drawing.Color.Transparent
        Me.ILContent.Images.SetKeyName(0, "")
        Me.ILContent.Images.SetKeyName(1, "")
        Me.ILContent.Images.SetKeyName(2, "")
        Me.ILContent.Images.SetKeyName(3, "")
        Me.ILContent.Images.SetKeyName(4, "")
        Me.ILContent.Images.SetKeyName(5, "")
        Me.ILContent.Images.SetKeyName(6, "")
        Me.ILContent.Images.SetKeyName(7, "")
        Me.ILContent.Images.SetKeyName(8, "")
        Me.ILContent.Images.SetKeyName(9, "")
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Window
        Me.TabPage3.Controls.Add(Me.MfCFinder)
        Me.TabPage3.Controls.Add(Me.Panel2)
        Me.TabPage3.Controls.Add(Me.LblFindResult)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        '
        'MfCFinder
        '
        resources.ApplyResources(Me.MfCFinder, "MfCFinder")
        Me.MfCFinder.CurAuthorName = Nothing
        Me.MfCFinder.DataSource = Me.BSFinder
        Me.MfCFinder.DisplayMember = "Name"
        Me.MfCFinder.FilterVisible = False
        Me.MfCFinder.ItemsImageList = Me.ILContent
        Me.MfCFinder.Name = "MfCFinder"
        Me.MfCFinder.SelectedIndex = -1
        Me.MfCFinder.TitleWidth = 180
        Me.MfCFinder.ValueMember = "ID"
        '
        'BSFinder
        '
        Me.BSFinder.DataMember = "Documents"
        Me.BSFinder.DataSource = Me.DSLocal
        Me.BSFinder.Filter = "Name='dfgd' and deleted=false"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.CBPubAuthor)
        Me.Panel2.Controls.Add(Me.BtnSearch)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.ChkSearchInTitle)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.ChkSearchInBody)
        Me.Panel2.Controls.Add(Me.TxtSearchString)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'CBPubAuthor
        '
        resources.ApplyResources(Me.CBPubAuthor, "CBPubAuthor")
        Me.CBPubAuthor.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.AuthorsBindingSource, "PubAuthor", True))
        Me.CBPubAuthor.DataSource = Me.AuthorsBindingSource
        Me.CBPubAuthor.DisplayMember = "PubAuthor"
        Me.CBPubAuthor.Name = "CBPubAuthor"
        Me.CBPubAuthor.ValueMember = "PubAuthor"
        '
        'AuthorsBindingSource
        '
        Me.AuthorsBindingSource.DataMember = "Authors"
        Me.AuthorsBindingSource.DataSource = Me.DSLocal
        '
        'BtnSearch
        '
        resources.ApplyResources(Me.BtnSearch, "BtnSearch")
        Me.BtnSearch.Name = "BtnSearch"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label2.Name = "Label2"
        '
        'ChkSearchInTitle
        '
        Me.ChkSearchInTitle.Checked = True
        Me.ChkSearchInTitle.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.ChkSearchInTitle, "ChkSearchInTitle")
        Me.ChkSearchInTitle.Name = "ChkSearchInTitle"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ControlDark
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label1.Name = "Label1"
        '
        'ChkSearchInBody
        '
        Me.ChkSearchInBody.Checked = True
        Me.ChkSearchInBody.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.ChkSearchInBody, "ChkSearchInBody")
        Me.ChkSearchInBody.Name = "ChkSearchInBody"
        '
        'TxtSearchString
        '
        Me.TxtSearchString.AcceptsReturn = True
        resources.ApplyResources(Me.TxtSearchString, "TxtSearchString")
        Me.TxtSearchString.Name = "TxtSearchString"
        '
        'LblFindResult
        '
        Me.LblFindResult.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.LblFindResult, "LblFindResult")
        Me.LblFindResult.Name = "LblFindResult"
        '
        'TPAdmin
        '
        Me.TPAdmin.Controls.Add(Me.SplitContainer1)
        resources.ApplyResources(Me.TPAdmin, "TPAdmin")
        Me.TPAdmin.Name = "TPAdmin"
        Me.TPAdmin.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.SplitContainer1.DataBindings.Add(New System.Windows.Forms.Binding("SplitterDistance", My.MySettings.Default, "AdminSplitterDistance", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.LBSubDocs)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TSEditSubDocs)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CBDoctype)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.LBKeywords)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TSKeywords)
        Me.SplitContainer1.SplitterDistance = My.MySettings.Default.AdminSplitterDistance
        '
        'LBSubDocs
        '
        Me.LBSubDocs.DataSource = Me.BSSubDocs
        Me.LBSubDocs.DisplayMember = "Name"
        resources.ApplyResources(Me.LBSubDocs, "LBSubDocs")
        Me.LBSubDocs.FormattingEnabled = True
        Me.LBSubDocs.Name = "LBSubDocs"
        Me.LBSubDocs.ValueMember = "ID"
        '
        'BSSubDocs
        '
        Me.BSSubDocs.DataMember = "Documents"
        Me.BSSubDocs.DataSource = Me.DSLocal
        Me.BSSubDocs.Filter = "Deleted=false"
        '
        'TSEditSubDocs
        '
        resources.ApplyResources(Me.TSEditSubDocs, "TSEditSubDocs")
        Me.TSEditSubDocs.CanOverflow = False
        Me.TSEditSubDocs.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton3, Me.ToolStripButton1})
        Me.TSEditSubDocs.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TSEditSubDocs.Name = "TSEditSubDocs"
        Me.TSEditSubDocs.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'CBDoctype
        '
        Me.CBDoctype.DataSource = Me.BSDocTypes
        Me.CBDoctype.DisplayMember = "Name"
        resources.ApplyResources(Me.CBDoctype, "CBDoctype")
        Me.CBDoctype.FormattingEnabled = True
        Me.CBDoctype.Name = "CBDoctype"
        Me.CBDoctype.ValueMember = "ID"
        '
        'BSDocTypes
        '
        Me.BSDocTypes.DataMember = "DocTypes"
        Me.BSDocTypes.DataSource = Me.DSLocal
        Me.BSDocTypes.Filter = ""
        '
        'LBKeywords
        '
        Me.LBKeywords.DataSource = Me.BSKeywords
        Me.LBKeywords.DisplayMember = "FullName"
        resources.ApplyResources(Me.LBKeywords, "LBKeywords")
        Me.LBKeywords.FormattingEnabled = True
        Me.LBKeywords.Name = "LBKeywords"
        Me.LBKeywords.ValueMember = "ID"
        '
        'BSKeywords
        '
        Me.BSKeywords.DataMember = "Keywords"
        Me.BSKeywords.DataSource = Me.DSLocal
        Me.BSKeywords.Filter = "Deleted=false"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'TSKeywords
        '
        resources.ApplyResources(Me.TSKeywords, "TSKeywords")
        Me.TSKeywords.CanOverflow = False
        Me.TSKeywords.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2, Me.ToolStripButton5, Me.ToolStripButton4})
        Me.TSKeywords.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TSKeywords.Name = "TSKeywords"
        Me.TSKeywords.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'DhtmlEdt
        '
        Me.DhtmlEdt.AllowPUB = False
        Me.DhtmlEdt.BrowseMode = False
        Me.DhtmlEdt.DataBindings.Add(New System.Windows.Forms.Binding("HtmlText", Me.BSDocument, "Body", True))
        Me.DhtmlEdt.DataBindings.Add(New System.Windows.Forms.Binding("PubAuthor", Me.BSDocument, "PubAuthor", True))
        Me.DhtmlEdt.DataBindings.Add(New System.Windows.Forms.Binding("AllowPUB", Me.BSDocument, "AllowPUB", True))
        Me.DhtmlEdt.DataBindings.Add(New System.Windows.Forms.Binding("Delete", Me.BSDocument, "Deleted", True))
        Me.DhtmlEdt.DataBindings.Add(New System.Windows.Forms.Binding("Keywords", Me.BSDocument, "Keywords", True))
        Me.DhtmlEdt.DataBindings.Add(New System.Windows.Forms.Binding("Lang", Me.BSDocument, "Lang", True))
        Me.DhtmlEdt.DataBindings.Add(New System.Windows.Forms.Binding("Type", Me.BSDocument, "Type", True))
        Me.DhtmlEdt.DataBindings.Add(New System.Windows.Forms.Binding("Title", Me.BSDocument, "Name", True))
        Me.DhtmlEdt.DataBindings.Add(New System.Windows.Forms.Binding("DocumentID", Me.BSDocument, "ID", True))
        Me.DhtmlEdt.Delete = False
        resources.ApplyResources(Me.DhtmlEdt, "DhtmlEdt")
        Me.DhtmlEdt.DocumentID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.DhtmlEdt.HorizontalScroll = 0
        Me.DhtmlEdt.HtmlText = ""
        Me.DhtmlEdt.Keywords = ";;"
        Me.DhtmlEdt.Lang = ";;"
        Me.DhtmlEdt.Name = "DhtmlEdt"
        Me.DhtmlEdt.PrintButtonVisible = False
        Me.DhtmlEdt.PubAuthor = ""
        Me.DhtmlEdt.Title = Nothing
        Me.DhtmlEdt.Type = 0.0!
        Me.DhtmlEdt.UserLangs = Nothing
        Me.DhtmlEdt.VerticalScroll = 0
        '
        'BSDocument
        '
        Me.BSDocument.DataMember = "Documents"
        Me.BSDocument.DataSource = Me.DSLocal
        Me.BSDocument.Filter = "deleted=false"
        '
        'LblEmpty
        '
        resources.ApplyResources(Me.LblEmpty, "LblEmpty")
        Me.LblEmpty.Name = "LblEmpty"
        '
        'Splitter1
        '
        resources.ApplyResources(Me.Splitter1, "Splitter1")
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.TabStop = False
        '
        'MainMenu
        '
        resources.ApplyResources(Me.MainMenu, "MainMenu")
        Me.MainMenu.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMFile, Me.TSMEdit, Me.TSMInsertMenu, Me.TSMServiceMenu, Me.TSMHelpMenu})
        Me.MainMenu.Name = "MainMenu"
        '
        'TSMFile
        '
        Me.TSMFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMCreate, Me.TSMDelete, Me.TSMExport, Me.ToolStripSeparator4, Me.TSMPrintPreview, Me.TSMPrint, Me.TSMPageSetup, Me.ToolStripSeparator6, Me.TSMExit})
        Me.TSMFile.Name = "TSMFile"
        resources.ApplyResources(Me.TSMFile, "TSMFile")
        '
        'TSMCreate
        '
        Me.TSMCreate.Image = My.Resources.Resources.NewDocumentHS
        Me.TSMCreate.Name = "TSMCreate"
        resources.ApplyResources(Me.TSMCreate, "TSMCreate")
        '
        'TSMDelete
        '
        Me.TSMDelete.Image = My.Resources.Resources.DeleteHS
        Me.TSMDelete.Name = "TSMDelete"
        resources.ApplyResources(Me.TSMDelete, "TSMDelete")
        '
        'TSMExport
        '
        Me.TSMExport.Image = My.Resources.Resources.saveHS
        Me.TSMExport.Name = "TSMExport"
        resources.ApplyResources(Me.TSMExport, "TSMExport")
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'TSMPrintPreview
        '
        resources.ApplyResources(Me.TSMPrintPreview, "TSMPrintPreview")
        Me.TSMPrintPreview.Name = "TSMPrintPreview"
        '
        'TSMPrint
        '
        Me.TSMPrint.Image = My.Resources.Resources.PrintHS
        Me.TSMPrint.Name = "TSMPrint"
        resources.ApplyResources(Me.TSMPrint, "TSMPrint")
        '
        'TSMPageSetup
        '
        Me.TSMPageSetup.Name = "TSMPageSetup"
        resources.ApplyResources(Me.TSMPageSetup, "TSMPageSetup")
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        '
        'TSMExit
        '
        Me.TSMExit.Name = "TSMExit"
        resources.ApplyResources(Me.TSMExit, "TSMExit")
        '
        'TSMEdit
        '
        Me.TSMEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMCut, Me.TSMCopy, Me.TSMPaste, Me.toolStripSeparator8, Me.TSMSelectAll, Me.TSMFindInPage, Me.ToolStripSeparator3, Me.TSMClearFormat})
        Me.TSMEdit.Name = "TSMEdit"
        resources.ApplyResources(Me.TSMEdit, "TSMEdit")
        '
        'TSMCut
        '
        resources.ApplyResources(Me.TSMCut, "TSMCut")
        Me.TSMCut.Name = "TSMCut"
        '
        'TSMCopy
        '
        resources.ApplyResources(Me.TSMCopy, "TSMCopy")
        Me.TSMCopy.Name = "TSMCopy"
        '
        'TSMPaste
        '
        resources.ApplyResources(Me.TSMPaste, "TSMPaste")
        Me.TSMPaste.Name = "TSMPaste"
        '
        'toolStripSeparator8
        '
        Me.toolStripSeparator8.Name = "toolStripSeparator8"
        resources.ApplyResources(Me.toolStripSeparator8, "toolStripSeparator8")
        '
        'TSMSelectAll
        '
        Me.TSMSelectAll.Name = "TSMSelectAll"
        resources.ApplyResources(Me.TSMSelectAll, "TSMSelectAll")
        '
        'TSMFindInPage
        '
        Me.TSMFindInPage.Name = "TSMFindInPage"
        resources.ApplyResources(Me.TSMFindInPage, "TSMFindInPage")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'TSMClearFormat
        '
        Me.TSMClearFormat.Name = "TSMClearFormat"
        resources.ApplyResources(Me.TSMClearFormat, "TSMClearFormat")
        '
        'TSMInsertMenu
        '
        Me.TSMInsertMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMInsertLine, Me.TSMInsertDateTime, Me.TSMInsertLink, Me.TSMHyperlinj, Me.ToolStripSeparator11})
        Me.TSMInsertMenu.Name = "TSMInsertMenu"
        resources.ApplyResources(Me.TSMInsertMenu, "TSMInsertMenu")
        '
        'TSMInsertLine
        '
        Me.TSMInsertLine.Name = "TSMInsertLine"
        resources.ApplyResources(Me.TSMInsertLine, "TSMInsertLine")
        '
        'TSMInsertDateTime
        '
        Me.TSMInsertDateTime.Name = "TSMInsertDateTime"
        resources.ApplyResources(Me.TSMInsertDateTime, "TSMInsertDateTime")
        '
        'TSMInsertLink
        '
        Me.TSMInsertLink.Image = My.Resources.Resources.Doc16RBlue
        Me.TSMInsertLink.Name = "TSMInsertLink"
        resources.ApplyResources(Me.TSMInsertLink, "TSMInsertLink")
        '
        'TSMHyperlinj
        '
        Me.TSMHyperlinj.Image = My.Resources.Resources.WebInsertHyperlinkHS
        Me.TSMHyperlinj.Name = "TSMHyperlinj"
        resources.ApplyResources(Me.TSMHyperlinj, "TSMHyperlinj")
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        resources.ApplyResources(Me.ToolStripSeparator11, "ToolStripSeparator11")
        '
        'TSMServiceMenu
        '
        Me.TSMServiceMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMRegUser, Me.TSMChangePWD, Me.TSMLostPWD, Me.ToolStripSeparator5, Me.TSMPUB, Me.ToolStripSeparator7, Me.TSMSettings})
        Me.TSMServiceMenu.Name = "TSMServiceMenu"
        resources.ApplyResources(Me.TSMServiceMenu, "TSMServiceMenu")
        '
        'TSMRegUser
        '
        Me.TSMRegUser.Name = "TSMRegUser"
        resources.ApplyResources(Me.TSMRegUser, "TSMRegUser")
        '
        'TSMChangePWD
        '
        Me.TSMChangePWD.Name = "TSMChangePWD"
        resources.ApplyResources(Me.TSMChangePWD, "TSMChangePWD")
        '
        'TSMLostPWD
        '
        Me.TSMLostPWD.Name = "TSMLostPWD"
        resources.ApplyResources(Me.TSMLostPWD, "TSMLostPWD")
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        '
        'TSMPUB
        '
        Me.TSMPUB.Image = My.Resources.Resources.PublishToWebHS
        Me.TSMPUB.Name = "TSMPUB"
        resources.ApplyResources(Me.TSMPUB, "TSMPUB")
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        resources.ApplyResources(Me.ToolStripSeparator7, "ToolStripSeparator7")
        '
        'TSMSettings
        '
        Me.TSMSettings.Name = "TSMSettings"
        resources.ApplyResources(Me.TSMSettings, "TSMSettings")
        '
        'TSMHelpMenu
        '
        Me.TSMHelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMHomePage, Me.TSMHelp, Me.TSMLicensee, Me.toolStripSeparator9, Me.TSMAbout})
        Me.TSMHelpMenu.Name = "TSMHelpMenu"
        resources.ApplyResources(Me.TSMHelpMenu, "TSMHelpMenu")
        '
        'TSMHomePage
        '
        Me.TSMHomePage.Name = "TSMHomePage"
        resources.ApplyResources(Me.TSMHomePage, "TSMHomePage")
        '
        'TSMHelp
        '
        resources.ApplyResources(Me.TSMHelp, "TSMHelp")
        Me.TSMHelp.Name = "TSMHelp"
        '
        'TSMLicensee
        '
        Me.TSMLicensee.Name = "TSMLicensee"
        resources.ApplyResources(Me.TSMLicensee, "TSMLicensee")
        '
        'toolStripSeparator9
        '
        Me.toolStripSeparator9.Name = "toolStripSeparator9"
        resources.ApplyResources(Me.toolStripSeparator9, "toolStripSeparator9")
        '
        'TSMAbout
        '
        Me.TSMAbout.Name = "TSMAbout"
        resources.ApplyResources(Me.TSMAbout, "TSMAbout")
        '
        'TBMain
        '
        resources.ApplyResources(Me.TBMain, "TBMain")
        Me.TBMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBBBackward, Me.TBBForward, Me.TBBHome, Me.ToolStripSeparator1, Me.TBBCreate, Me.TBBDelete, Me.ToolStripSeparator2, Me.TBBrowseMode, Me.tsmContentVis, Me.TBBPrint, Me.TBBUpdate, Me.ToolStripSeparator10, Me.TSMFilter})
        Me.TBMain.Name = "TBMain"
        '
        'TBBBackward
        '
        resources.ApplyResources(Me.TBBBackward, "TBBBackward")
        Me.TBBBackward.Name = "TBBBackward"
        Me.TBBBackward.Tag = "Backward"
        '
        'TBBForward
        '
        Me.TBBForward.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.TBBForward, "TBBForward")
        Me.TBBForward.Name = "TBBForward"
        Me.TBBForward.Tag = "Forward"
        '
        'TBBHome
        '
        resources.ApplyResources(Me.TBBHome, "TBBHome")
        Me.TBBHome.Name = "TBBHome"
        Me.TBBHome.Tag = "Home"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'TBBCreate
        '
        Me.TBBCreate.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMCreateCatalog, Me.TSMCreateRoot, Me.TSMCreateSep1})
        resources.ApplyResources(Me.TBBCreate, "TBBCreate")
        Me.TBBCreate.Name = "TBBCreate"
        Me.TBBCreate.Tag = "Create"
        '
        'TSMCreateCatalog
        '
        Me.TSMCreateCatalog.Name = "TSMCreateCatalog"
        resources.ApplyResources(Me.TSMCreateCatalog, "TSMCreateCatalog")
        Me.TSMCreateCatalog.Tag = "admin"
        '
        'TSMCreateRoot
        '
        Me.TSMCreateRoot.Name = "TSMCreateRoot"
        resources.ApplyResources(Me.TSMCreateRoot, "TSMCreateRoot")
        Me.TSMCreateRoot.Tag = "admin"
        '
        'TSMCreateSep1
        '
        Me.TSMCreateSep1.Name = "TSMCreateSep1"
        resources.ApplyResources(Me.TSMCreateSep1, "TSMCreateSep1")
        Me.TSMCreateSep1.Tag = "admin"
        '
        'TBBDelete
        '
        Me.TBBDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.TBBDelete, "TBBDelete")
        Me.TBBDelete.Name = "TBBDelete"
        Me.TBBDelete.Tag = "Delete"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'TBBrowseMode
        '
        resources.ApplyResources(Me.TBBrowseMode, "TBBrowseMode")
        Me.TBBrowseMode.Name = "TBBrowseMode"
        Me.TBBrowseMode.Tag = "BrowseMode"
        '
        'tsmContentVis
        '
        Me.tsmContentVis.CheckOnClick = True
        resources.ApplyResources(Me.tsmContentVis, "tsmContentVis")
        Me.tsmContentVis.Name = "tsmContentVis"
        Me.tsmContentVis.Tag = "Content"
        '
        'TBBPrint
        '
        Me.TBBPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.TBBPrint, "TBBPrint")
        Me.TBBPrint.Name = "TBBPrint"
        Me.TBBPrint.Tag = "Print"
        '
        'TBBUpdate
        '
        resources.ApplyResources(Me.TBBUpdate, "TBBUpdate")
        Me.TBBUpdate.Name = "TBBUpdate"
        Me.TBBUpdate.Tag = "Update"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        resources.ApplyResources(Me.ToolStripSeparator10, "ToolStripSeparator10")
        '
        'TSMFilter
        '
        resources.ApplyResources(Me.TSMFilter, "TSMFilter")
        Me.TSMFilter.Name = "TSMFilter"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.NewDocumentHS
        resources.ApplyResources(Me.ToolStripButton3, "ToolStripButton3")
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Tag = "AddSubDoc"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Tag = "RemoveSubDoc"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.NewDocumentHS
        resources.ApplyResources(Me.ToolStripButton2, "ToolStripButton2")
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Tag = "AddKeyword"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton5, "ToolStripButton5")
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Tag = "EditKeyword"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = My.Resources.Resources.DeleteHS
        resources.ApplyResources(Me.ToolStripButton4, "ToolStripButton4")
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Tag = "RemoveKeyword"
        '
        'ColumnHeader1
        '
        resources.ApplyResources(Me.ColumnHeader1, "ColumnHeader1")
        '
        'ChkDel
        '
        resources.ApplyResources(Me.ChkDel, "ChkDel")
        Me.ChkDel.Name = "ChkDel"
        '
        'DocumentsTableAdapter
        '
        Me.DocumentsTableAdapter.ClearBeforeFill = True
        '
        'KeywordsTableAdapter
        '
        Me.KeywordsTableAdapter.ClearBeforeFill = True
        '
        'ChildDocumentsTableAdapter
        '
        Me.ChildDocumentsTableAdapter.ClearBeforeFill = True
        '
        'DocTypesTableAdapter1
        '
        Me.DocTypesTableAdapter1.ClearBeforeFill = False
        '
        'LangTableAdapter1
        '
        Me.LangTableAdapter1.ClearBeforeFill = True
        '
        'AuthorsTableAdapter
        '
        Me.AuthorsTableAdapter.ClearBeforeFill = True
        '
        'FrmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.ChkDel)
        Me.MainMenuStrip = Me.MainMenu
        Me.Name = "FrmMain"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStripContainer1.BottomToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.BottomToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.scMain.Panel1.ResumeLayout(False)
        Me.scMain.Panel2.ResumeLayout(False)
        Me.scMain.ResumeLayout(False)
        Me.TabContent.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.BSDMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSLocal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.BSFinder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.AuthorsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPAdmin.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.BSSubDocs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSDocTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSKeywords, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSDocument, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BSDMain.Sort = "Name"
        Me.BSFinder.Sort = "Name asc"
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.TBMain.ResumeLayout(False)
        Me.TBMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TBMain As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents TBBForward As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents TBBHome As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBBUpdate As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBBPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBBDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBBBackward As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TBBrowseMode As System.Windows.Forms.ToolStripButton
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents TSMFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMCreate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DhtmlEdt As DHTMLEdt
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents STStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents STCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSMEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMServiceMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMRegUser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMChangePWD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMHelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMLicensee As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BSDocument As System.Windows.Forms.BindingSource
    Friend WithEvents DSLocal As TelvoVan.DotNetHelp.DSLocal
    Friend WithEvents DocumentsTableAdapter As TelvoVan.DotNetHelp.DSLocalTableAdapters.DocumentsTableAdapter
    Friend WithEvents TBBCreate As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TSMFindInPage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMClearFormat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMLostPWD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMPUB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMInsertMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMInsertLine As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMInsertDateTime As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMInsertLink As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMHomePage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMPrintPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMPageSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents KeywordsTableAdapter As TelvoVan.DotNetHelp.DSLocalTableAdapters.KeywordsTableAdapter
    Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TPAdmin As System.Windows.Forms.TabPage
    Friend WithEvents LBSubDocs As System.Windows.Forms.ListBox
    Friend WithEvents LBKeywords As System.Windows.Forms.ListBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TSEditSubDocs As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TSKeywords As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BSKeywords As System.Windows.Forms.BindingSource
    Friend WithEvents BSSubDocs As System.Windows.Forms.BindingSource
    Friend WithEvents ChildDocumentsTableAdapter As TelvoVan.DotNetHelp.DSLocalTableAdapters.ChildDocumentsTableAdapter
    Friend WithEvents CBDoctype As System.Windows.Forms.ComboBox
    Friend WithEvents BSDocTypes As System.Windows.Forms.BindingSource
    Friend WithEvents DocTypesTableAdapter1 As TelvoVan.DotNetHelp.DSLocalTableAdapters.DocTypesTableAdapter
    Friend WithEvents TSMCreateCatalog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMCreateRoot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMCreateSep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LangTableAdapter1 As TelvoVan.DotNetHelp.DSLocalTableAdapters.LangTableAdapter
    Friend WithEvents TSMFilter As System.Windows.Forms.ToolStripButton
    Friend WithEvents BSDMain As System.Windows.Forms.BindingSource
    Friend WithEvents MfhContent1 As TelvoVan.DotNetHelp.MFHContent
    Friend WithEvents MfCFinder As TelvoVan.DotNetHelp.MFHContent
    Friend WithEvents BSFinder As System.Windows.Forms.BindingSource
    Friend WithEvents TSMHyperlinj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents scMain As System.Windows.Forms.SplitContainer
    Friend WithEvents LblEmpty As System.Windows.Forms.Label
    Private WithEvents Jrnal As Journal
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AuthorsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tsmContentVis As System.Windows.Forms.ToolStripButton
    Friend WithEvents AuthorsTableAdapter As TelvoVan.DotNetHelp.DSLocalTableAdapters.AuthorsTableAdapter
    Friend WithEvents TabContent As System.Windows.Forms.TabControl
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CBPubAuthor As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TxtSearchString As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ChkSearchInBody As System.Windows.Forms.CheckBox
    Friend WithEvents ILContent As System.Windows.Forms.ImageList
    Friend WithEvents ChkSearchInTitle As System.Windows.Forms.CheckBox
    Friend WithEvents LblFindResult As System.Windows.Forms.Label
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents ChkDel As System.Windows.Forms.CheckBox

End Class
