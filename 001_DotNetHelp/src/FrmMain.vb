' Main window of a help-article editor. Menu and toolbar handlers either pass a command name to
' the DhtmlEdt editor control or work on the Documents table of DSLocal through the BSDocument
' binding source. Navigation goes through MoveTo or ToHomePage, which move BSDocument and record
' the step in the Jrnal journal. Each position change then sets browse mode, rebuilds the keyword,
' sub-document and content filters, refreshes button states and saves. SaveChanges writes
' keywords, documents and languages through their table adapters; it runs before a new document is
' made, before publishing and on closing. FrmMain_Load must create Jrnal before LoadBase, because
' LoadBase, MoreThanOneDoc and MoveTo all use it.
Imports DotNetHelp.My.Resources

Public Class FrmMain

    ''' <summary>
    ''' SetLang is called ahead of InitializeComponent, so it runs before any control of the form
    ''' exists.
    ''' </summary>
    Sub New()
        ' Этот вызов является обязательным для конструктора форм Windows Forms.
        SetLang()
        InitializeComponent()

   

    End Sub


    ''' <summary>
    ''' Like most editing handlers here, this only passes a command name to DhtmlEdt.CMD, and the
    ''' editor control decides what that name does.
    ''' </summary>
    Private Sub TSMPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMPrintPreview.Click
        DhtmlEdt.CMD("PrintPreview")
    End Sub

    Private Sub TSMPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMPageSetup.Click
        DhtmlEdt.CMD("PageSetup")
    End Sub

    Private Sub MIHelpHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMHelp.Click
        ' Opens the help file from the application folder with the program the shell associates
        ' with it.
        System.Diagnostics.Process.Start(Application.StartupPath & "\help.chm")
    End Sub

    Private Sub TBBCreate_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TBBCreate.DropDownItemClicked
        ' Items tagged "admin" are skipped. The other items are the template names added in
        ' FrmMain_Load, so the item text becomes the template name given to Create.
        If CStr(e.ClickedItem.Tag) <> "admin" Then
            Create(e.ClickedItem.Text)
        End If
    End Sub

    Private Sub TSMCreateCatalog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMCreateCatalog.Click
        ' Catalog and root documents use fixed template names from TemplatesPathAdmin and pass
        ' types 2 and 1. Ordinary documents go through Create(Template) with type 3.
        Create(TemplatesPathAdmin, "node", 2)
    End Sub

    Private Sub TSMCreateRoot_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMCreateRoot.Click
        Create(TemplatesPathAdmin, "root", 1)
    End Sub

    Private Sub MIEditCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMCut.Click
        DhtmlEdt.CMD("Cut")
    End Sub

    Private Sub MIEditCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMCopy.Click
        DhtmlEdt.CMD("Copy")
    End Sub

    Private Sub MIEditPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMPaste.Click
        DhtmlEdt.CMD("Paste")
    End Sub

    Private Sub MIFilePrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMPrint.Click
        DhtmlEdt.CMD("Print")
    End Sub

    Private Sub MIFileExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMExit.Click
        Close()
    End Sub

    Private Sub MIFileCreate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMCreate.Click
        Create()
    End Sub

    Private Sub MIFileDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMDelete.Click
        Delete()
    End Sub

    Private Sub MIAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMAbout.Click
        Dim frm As New FrmAbout
        frm.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        frm.Dispose()
        frm = Nothing
    End Sub

    Private Sub MIPub_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMPUB.Click
        Pub()
    End Sub

    Private Sub MIReg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMRegUser.Click
        Authorize()
        ' After the authorization attempt, CheckBrowse works out again which edit commands the
        ' user, who may have changed, can use.
        CheckBrowse()
    End Sub

    Private Sub MIHelpChangePWD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMChangePWD.Click
        Dim frm As New FrmChangePWD
        frm.ShowDialog()
    End Sub

    Private Sub MIHelpEULA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMLicensee.Click
        System.Diagnostics.Process.Start(Application.StartupPath & "\eula.ru.rtf")
    End Sub

    Private Sub MIServiceLostPassword_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMLostPWD.Click
        Dim frm As New frmLostPWD
        frm.ShowDialog()
    End Sub

    Private Sub MiInsertHyperLink_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMInsertLink.Click
        DhtmlEdt.CMD("Link")
    End Sub

    Private Sub MiInsertWebLink_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMHyperlinj.Click
        DhtmlEdt.CMD("CreateLink")
    End Sub


    Private Sub MIInsertDateTime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMInsertDateTime.Click
        DhtmlEdt.CMD("DateAndTime")
    End Sub

    Private Sub MIInsertHLine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMInsertLine.Click
        DhtmlEdt.CMD("HLine")
    End Sub

    Private Sub MiEditFindInPage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMFindInPage.Click
        DhtmlEdt.CMD("FindInPage")
    End Sub

    Private Sub MiEditSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMSelectAll.Click
        DhtmlEdt.CMD("SelectAll")
    End Sub

    Private Sub MIHelpHomePage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMHomePage.Click
        System.Diagnostics.Process.Start("http://www.helpportal.example")
    End Sub

    Private Sub TSMInsertListParam_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        DhtmlEdt.CMD("InsertListParam")
    End Sub

    Private Sub TSMInsertListCapab_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        DhtmlEdt.CMD("InsertListCapab")
    End Sub

    Private Sub TSMInsertSeeAlso_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        DhtmlEdt.CMD("InsertSeeAlso")
    End Sub

    Private Sub TSMInsertFramCapab_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        DhtmlEdt.CMD("InsertFramCapab")
    End Sub


    Private Sub MIEditClearFormat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMClearFormat.Click
        DhtmlEdt.ClearFormat()
    End Sub

    Private Sub MIFileExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMExport.Click
        DhtmlEdt.CMD("Save")
    End Sub


    ''' <summary>
    ''' Uses DefaultTemplate from TemplatesPath, reaching the three-argument overload with type 3.
    ''' </summary>
    Private Sub Create()
        Create(DefaultTemplate)
    End Sub

    Private Sub Create(ByVal Template As String)
        Create(TemplatesPath, Template, 3)
    End Sub

    ''' <summary>
    ''' Adds a new document row from a template file and opens it in edit mode. A user who is not
    ''' authenticated is offered registration; if they decline, or Authorize returns False, nothing
    ''' is created. Pending edits are saved first, so moving to the new row cannot drop them.
    ''' </summary>
    Private Sub Create(ByVal Folder As String, ByVal Template As String, ByVal Type As Short)
        If Not isAuth Then
            If MsgBox(OnlyUsers & vbCrLf & RegisterNow, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If Not Authorize() Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If


        SaveChanges()

        Dim DR As TelvoVan.DotNetHelp.DSLocal.DocumentsRow


        DR = DSLocal.Documents.NewDocumentsRow
        DR.ID = Guid.NewGuid
        DR.Name = NewDocument

        DR.DateCreate = Now

        Dim TemplateFile As String
        ' For example, Folder "C:\T" and Template "node" give "C:\T\node.htm". If that file does
        ' not exist, Body is left unset.
        TemplateFile = Folder & "\" & Template & ".htm"
        If IO.File.Exists(TemplateFile) Then
            ' UnicodeEncoding is only the fallback here. A byte-order mark in the file still
            ' decides the encoding the reader uses.
            Dim stream As New IO.StreamReader(TemplateFile, New System.Text.UnicodeEncoding)

            DR.Body = stream.ReadToEnd()
            stream.Close()
            stream = Nothing
        End If
        DR.DateModify = Now
        DR.AllowPUB = False
        DR.Deleted = False
        ' The empty language list that the editor's title block would write; GenerateFilter lists it.
        DR.Lang = ";;"
        DR.PubAuthor = UserName
        DR.WasPubed = False
        DR.Type = Type
        ' The row must be in the table before MoveTo, which looks it up by ID in BSDocument.
        ' MoreThanOneDoc runs first so the editor becomes visible again if the list was empty.
        DSLocal.Documents.Rows.Add(DR)

        MoreThanOneDoc()
        MoveTo(DR.ID)
        ' The new document opens in edit mode so typing can start at once.
        SetBrowseMode(False)
    End Sub

    ''' <summary>
    ''' A published document is only marked Deleted with AllowPUB set, so the row stays in the
    ''' table. An unpublished one is removed with DataRow.Delete, which the next SaveChanges sends
    ''' to the database. In both cases the journal entry for the current document is removed and the
    ''' count label is refreshed.
    ''' </summary>
    Private Sub Delete()
        Dim DR As TelvoVan.DotNetHelp.DSLocal.DocumentsRow = GetDocument()

        If Not DR Is Nothing Then
            If DR.WasPubed Then
                If MsgBox(DR.Name & vbCrLf & DeletePubDocument, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    If Not DhtmlEdt.BrowseMode Then
                        DhtmlEdt.BrowseMode = True
                    End If
                    Jrnal.RemoveCurrent()
                    DR.Deleted = True
                    DR.AllowPUB = True
                    STCount.Text = BSDocument.Count
                End If
            Else
                If MsgBox(DR.Name & vbCrLf & DeleteDocument, MsgBoxStyle.YesNo Or _
                    MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                    If Not DhtmlEdt.BrowseMode Then
                        DhtmlEdt.BrowseMode = True
                    End If
                    Jrnal.RemoveCurrent()
                    DR.Delete()
                    STCount.Text = BSDocument.Count
                End If
            End If
            MoreThanOneDoc()
        End If
    End Sub

    Private Sub Pub()
        ' The editor is hidden and put into browse mode, and pending edits are saved before FrmPub
        ' gets DSLocal. Afterwards the editor is shown again and edit rights are computed anew.
        DhtmlEdt.Visible = False
        SetBrowseMode(True)
        SaveChanges()
        Dim frm As New FrmPub(DSLocal)
        frm.ShowDialog()
        frm.Dispose()
        frm = Nothing
        DhtmlEdt.Visible = True
        CheckBrowse()
    End Sub

    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click

        Dim mFilter As String = ""
        ' Quotes are doubled so the text stays inside the string literal of the expression. For
        ' example, "abc" with both boxes checked gives "deleted=false AND (Name like '*abc*' OR
        ' Body like '*abc*') AND (TYPE=2 or TYPE=3)".
        Dim SearchText As String = Replace(TxtSearchString.Text, "'", "''")
        If ChkSearchInTitle.Checked Then
            mFilter = "(Name like '*" & SearchText & "*'"
        End If
        If ChkSearchInBody.Checked Then
            If Len(mFilter) > 0 Then
                mFilter &= " OR "

            Else
                mFilter = "("
            End If
            mFilter &= "Body like '*" & SearchText & "*'"

        End If
        If Len(mFilter) > 0 Then
            mFilter &= ")"
        End If

        ' The author text is joined with AND and used as a LIKE pattern with no added wildcards.
        ' So "User1" matches only that exact name unless the user types '*'.
        If Len(CBPubAuthor.Text) > 0 Then
            If Len(mFilter) > 0 Then
                mFilter &= " AND "
            End If
            mFilter &= "(PubAuthor like '" & Replace(CBPubAuthor.Text, "'", "''") & "')"
        Else

        End If

        ' Some inputs make the Filter assignment throw, and this is reported as an invalid search
        ' string. This happens with wildcard characters in the middle of the text, or with an
        ' expression with nothing between two ANDs when both boxes are unchecked and no author is given.
        Try
            BSFinder.Filter = "deleted=false AND " & mFilter & " AND (TYPE=2 or TYPE=3)"
        Catch
            MsgBox(Messages.ErrorSearchString, MsgBoxStyle.Exclamation)
            TxtSearchString.Focus()
            TxtSearchString.SelectAll()
        End Try


        ' The count is shown even when the filter assignment failed and a message was given.
        LblFindResult.Text = Messages.Found & ": " & BSFinder.Count & " " & LCase(Messages.Documents)

    End Sub

    ''' <summary>
    ''' Moves BSDocument to the row with this ID and adds a journal entry that holds the editor's
    ''' current scroll offsets. Nothing happens if that row is already current, or if it is not in
    ''' BSDocument's view (Find returns -1). Setting Position raises BSDocument_PositionChanged,
    ''' which saves and refreshes the rest of the window.
    ''' </summary>
    Private Sub MoveTo(ByVal ID As Guid)
        Application.DoEvents()
        If BSDocument.Find("ID", ID) <> BSDocument.Position Then
            Dim idx As Integer = BSDocument.Find("ID", ID)
            If idx >= 0 Then
                BSDocument.Position = idx
                Dim DR As TelvoVan.DotNetHelp.DSLocal.DocumentsRow = GetDocument(ID)
                Jrnal.Add(ID, DR.Name, DhtmlEdt.HorizontalScroll, DhtmlEdt.VerticalScroll)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Raised when the journal steps back or forward. Unlike MoveTo it adds no journal entry, so
    ''' walking through the history does not make it longer.
    ''' </summary>
    Private Sub Jrnal_JRNChange(ByVal ID As System.Guid, ByVal HScroll As Integer, ByVal VScroll As Integer) Handles Jrnal.JRNChange
        If BSDocument.Find("ID", ID) <> BSDocument.Position Then
            Dim idx As Integer = BSDocument.Find("ID", ID)
            If idx >= 0 Then
                BSDocument.Position = idx
            End If
        End If
    End Sub

    ''' <summary>
    ''' The first row of BSDocument serves as the home page. If it is already current and the
    ''' journal can go back, the method returns without adding a duplicate entry. At position 0 with
    ''' no back history, such as right after Jrnal.Clear in LoadBase, it still adds the first
    ''' journal entry.
    ''' </summary>
    Public Sub ToHomePage()
        Application.DoEvents()
        If BSDocument.Position = 0 And Jrnal.CanBack Then
            Exit Sub
        End If
        BSDocument.MoveFirst()
        Dim DR As TelvoVan.DotNetHelp.DSLocal.DocumentsRow
        DR = GetDocument()
        If Not DR Is Nothing Then
            Jrnal.Add(DR.ID, DR.Name, DhtmlEdt.HorizontalScroll, DhtmlEdt.VerticalScroll)
        End If
    End Sub


    Private Sub BSDocument_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSDocument.PositionChanged
        ' Mono raises PositionChanged already in InitializeComponent, before FrmMain_Load made Jrnal.
        If Jrnal Is Nothing Then Exit Sub
        ' The order matters: the new document opens read-only, then its filters and rights are set
        ' up, and then pending edits are saved.
        SetBrowseMode(True)

        PrepareLangFilter()
        CheckBrowse()
        SaveChanges()
    End Sub

    ''' <summary>
    ''' Points the keyword and sub-document lists at the current document. It then filters the
    ''' BSDMain content list to type 3 rows that are not deleted and that pass the language
    ''' condition from GenerateFilter. If MfhContent1 has filter text, names must also contain it;
    ''' for example "ab'c" adds " and Name like '*ab''c*'".
    ''' </summary>
    Public Sub PrepareLangFilter()
        Dim DR As TelvoVan.DotNetHelp.DSLocal.DocumentsRow
        DR = GetDocument()
        If DR Is Nothing Then
        Else

            ' DocumentID and ParentID are compared with the GUID's text form, as Guid.ToString
            ' writes it with hyphens.
            BSKeywords.Filter = "deleted=false and DocumentID='" & DR.ID.ToString & "'"
            BSSubDocs.Filter = "deleted=false and ParentID='" & DR.ID.ToString & "'"

            Try

                BSDMain.Filter = "deleted=false and (" & TelvoVan.DotNetHelp.Common.GenerateFilter & ") and type=3" & CStr(IIf(Len(MfhContent1.Filter) > 0, " and Name like '*" & Replace(MfhContent1.Filter, "'", "''") & "*'", ""))
            Catch
                MsgBox("Неверный фильтр", MsgBoxStyle.Exclamation, "Ошибка")
            End Try
        End If
        ' Runs even when there is no current document, so the empty-list state of the window is
        ' still applied.
        MoreThanOneDoc()
    End Sub

    Private Sub FrmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The content title width and splitter position go into modCommon, and FrmMain_Load reads
        ' them back from there. Application.Exit then ends the message loop for any other open
        ' forms.
        modCommon.ContentTitleWidth = Me.MfhContent1.TitleWidth
        modCommon.SplitterDistance = Me.scMain.SplitterDistance
        Application.Exit()
    End Sub


    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Pending edits are written to the database before the settings are saved and the form
        ' closes.
        SaveChanges()
        My.Settings.Save()
    End Sub

    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        MfhContent1.TitleWidth = modCommon.ContentTitleWidth
        scMain.SplitterDistance = modCommon.SplitterDistance


        ' The admin tab is in the tab control only when userRole is exactly "admin"; for every
        ' other role it is removed.
        If userRole = "admin" Then
            If Not TabContent.TabPages.Contains(TPAdmin) Then
                TabContent.TabPages.Add(TPAdmin)
            End If
        Else
            If TabContent.TabPages.Contains(TPAdmin) Then
                TabContent.TabPages.Remove(TPAdmin)
            End If
        End If


        tsmContentVis.Checked = modCommon.ContentVisible
        ' The handler is called directly because setting Checked to the value it already has does
        ' not raise CheckedChanged, and the panel state must still be applied.
        Me.tsmContentVis_CheckedChanged(Me, Nothing)

        ChkDel.DataBindings.Add(New Binding("Checked", BSDocument, "Deleted"))
        CBDoctype.DataBindings.Add(New Binding("SelectedValue", BSDocument, "Type", True))

        ' Jrnal must exist before LoadBase, since LoadBase, MoreThanOneDoc and ToHomePage all call
        ' into it.
        Jrnal = New Journal(TBBForward, TBBBackward)

        LoadBase()

        ChkDel.Visible = False

        ' Each *.htm file in TemplatesPath becomes a Create menu item named without its extension.
        ' TBBCreate_DropDownItemClicked passes that name back to Create.
        For Each file As String In System.IO.Directory.GetFiles(TemplatesPath, "*.htm")
            Me.TBBCreate.DropDown.Items.Add(System.IO.Path.GetFileNameWithoutExtension(file))
        Next

        LangTableAdapter1.Fill(DSLocal.Lang)
    End Sub

    ''' <summary>
    ''' The toolbar button shows the opposite of browse mode, so checked means editing. The insert
    ''' and clear-format commands are enabled only while editing.
    ''' </summary>
    Private Sub SetBrowseMode(ByVal Value As Boolean)
        TBBrowseMode.Checked = Not Value
        DhtmlEdt.BrowseMode = Value
        TSMInsertLine.Enabled = Not Value
        TSMInsertDateTime.Enabled = Not Value
        TSMInsertLink.Enabled = Not Value
        TSMHyperlinj.Enabled = Not Value
        TSMClearFormat.Enabled = Not Value
    End Sub

    Private Sub LoadBase()

        ' The dataset is shared with the Common module before anything is filled, so code there
        ' such as GenerateFilter works on the same tables.
        TelvoVan.DotNetHelp.Common.DSLocal = Me.DSLocal

        Application.DoEvents()
        Me.AuthorsTableAdapter.Fill(DSLocal.Authors)
        DocumentsTableAdapter.Fill(DSLocal.Documents)

        KeywordsTableAdapter.Fill(DSLocal.Keywords)

        ' DocTypes is merged by ID, not cleared first (ClearBeforeFill is off): an emptied list would
        ' make the bound CBDoctype write an empty Type into the current article.
        DocTypesTableAdapter1.Fill(DSLocal.DocTypes)
        DhtmlEdt.UserLangs = TelvoVan.DotNetHelp.Common.UserLangs
        MoreThanOneDoc()
        CheckBrowse()

        ' The journal is cleared after a reload, so no old entries point at rows that may have
        ' changed. ToHomePage then starts it again with the first document.
        Jrnal.Clear()
        Application.DoEvents()
        ToHomePage()


    End Sub

    ''' <summary>
    ''' b is True only for an authenticated user whose name matches the current document's
    ''' PubAuthor, ignoring case; for example "USER1" matches "user1". An admin counts as the author
    ''' of every document. Delete also needs the current document to be type 3, unless the user is
    ''' an admin.
    ''' </summary>
    Private Sub CheckBrowse()
        Dim PA As String = ""
        If BSDocument.Position <> -1 Then
            Dim DR As TelvoVan.DotNetHelp.DSLocal.DocumentsRow = GetDocument()
            PA = If(DR.IsPubAuthorNull, "", DR.PubAuthor)
            If isAdmin Then
                PA = UserName
            End If
        End If
        Dim b As Boolean = (String.Compare(UserName, PA, True) = 0) And isAuth

        Dim CurDoc As TelvoVan.DotNetHelp.DSLocal.DocumentsRow = GetDocument()
        TBBDelete.Enabled = b And ((CurDoc IsNot Nothing AndAlso CurDoc.Type = 3) Or isAdmin)
        TSMDelete.Enabled = TBBDelete.Enabled
        TBBrowseMode.Enabled = b
        TSMCreateCatalog.Visible = isAdmin
        TSMCreateRoot.Visible = isAdmin
        TSMCreateSep1.Visible = isAdmin
        ' Home is disabled when the first row is already current.
        TBBHome.Enabled = BSDocument.Position > 0
    End Sub


    ''' <summary>
    ''' The add-in menu items the editor supplied; their Enabled state follows DhtmlEdt.CanInsert on
    ''' each selection change.
    ''' </summary>
    Dim AddInsMenu As List(Of ToolStripItem)

    ''' <summary>
    ''' The same item list is added to the Insert menu and kept in AddInsMenu, so
    ''' DhtmlEdt_SelectedChanged can enable or disable those items.
    ''' </summary>
    Private Sub DhtmlEdt_AddAddinsMenus(ByVal items As System.Collections.Generic.List(Of System.Windows.Forms.ToolStripItem)) Handles DhtmlEdt.AddAddinsMenus
        TSMInsertMenu.DropDownItems.AddRange(items.ToArray)
        Me.AddInsMenu = items

    End Sub

    Private Sub DhtmlEdt_Save() Handles DhtmlEdt.Save
        SaveChanges()
    End Sub

    Private Sub DhtmlEdt_SelectedChanged() Handles DhtmlEdt.SelectedChanged
        ' The clipboard commands are rechecked on every selection change in the editor.
        TSMCopy.Enabled = DhtmlEdt.CanCopy()
        TSMPaste.Enabled = DhtmlEdt.CanPaste()
        TSMCut.Enabled = DhtmlEdt.CanCut()
        Dim e As Boolean = DhtmlEdt.CanInsert
        For Each it As ToolStripMenuItem In AddInsMenu
            it.Enabled = e
        Next

    End Sub
    Private Sub ChkDel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDel.CheckedChanged
        Dim DR As TelvoVan.DotNetHelp.DSLocal.DocumentsRow = GetDocument()
        TBBDelete.Checked = DR.Deleted
    End Sub

    ''' <summary>
    ''' Switches the window between the empty state and the normal state, depending on whether
    ''' BSDocument has any rows. With none, LblEmpty replaces the editor and the document commands
    ''' are turned off. The journal buttons follow Jrnal, and STCount shows the count of the BSDMain
    ''' content list.
    ''' </summary>
    Private Sub MoreThanOneDoc()
        Dim e As Boolean = BSDocument.Count > 0
        LblEmpty.Visible = Not e
        DhtmlEdt.Visible = e
        TBBPrint.Enabled = e
        TBBrowseMode.Enabled = e
        TBBDelete.Enabled = e


        TBBForward.Enabled = Jrnal.CanForward
        TBBBackward.Enabled = Jrnal.CanBack
        TBBHome.Enabled = e

        TSMPrint.Enabled = e
        TSMExport.Enabled = e
        TSMFindInPage.Enabled = e
        TSMSelectAll.Enabled = e

        TBBCreate.Enabled = e
        TSMCreate.Enabled = e
        TSMDelete.Enabled = e
        STCount.Text = BSDMain.Count
        ' The edit rights of the current document narrow what was enabled above.
        CheckBrowse()
    End Sub

    ''' <summary>
    ''' Shows the link under the mouse in the status bar. An internal link found by GUID shows the
    ''' document name and an icon from Resources\Img, named by GetItemIcon plus ".gif". An unknown
    ''' GUID shows the broken-link message. "cmd:" links show a description only for AskAuthor and
    ''' Keywords; any other link shows its own text.
    ''' </summary>
    Private Sub DhtmlEdt_LinkMouseOver(ByVal Link As String) Handles DhtmlEdt.LinkOver
        Const mflUIN As String = "MFHUIN:"
        Dim LinkFragment As String = ""
        Const fragment As String = "#"
        ' The link is split at the last '#'. For example, "MFHUIN:<guid>#part" gives Link
        ' "MFHUIN:<guid>" and LinkFragment "#part". A bare "#top" leaves Link empty and shows "#top".
        Dim a As Integer = InStrRev(Link, fragment)

        If a > 0 Then
            ' InStrRev returns a 1-based position, so Substring(a - 1) starts at the '#' itself.
            LinkFragment = Link.Substring(a - 1)
            Link = Link.Substring(0, a - 1)
        End If
        If Len(Link) > 0 Then
            If UCase(Link).StartsWith(mflUIN) Then
                ' The prefix is checked without regard to case. The rest must be a GUID string, or
                ' the Guid constructor throws.
                Dim ID As New Guid(Link.Substring(Len(mflUIN)))

                Dim DR As TelvoVan.DotNetHelp.DSLocal.DocumentsRow = GetDocument(ID)
                If DR Is Nothing Then

                    Me.STStatus.Text = Messages.BrokenLink
                    Me.STStatus.Image = My.Resources.Resources.BrokenLink
                Else
                    Me.STStatus.Text = DR.Name & " " & LinkFragment
                    Me.STStatus.Image = New Bitmap(Application.StartupPath & "\Resources\Img\" & TelvoVan.DotNetHelp.Common.GetItemIcon(DR.PubAuthor, DR.AllowPUB, DR.Deleted, DR.WasPubed, DR.Type) & ".gif")
                End If

            ElseIf Link.StartsWith("cmd:", StringComparison.OrdinalIgnoreCase) Then

                Dim LinkCommand As String = Link.Substring(4)
                If LinkCommand = "AskAuthor" Then
                    Me.STStatus.Text = "Задать вопрос автору статьи"
                    Me.STStatus.Image = My.Resources.Resources.SendMessage
                ElseIf LinkCommand = "Keywords" Then
                    Me.STStatus.Text = "Изменить список категорий статьи"
                    Me.STStatus.Image = My.Resources.Resources.Keywords
                End If
            Else
                Me.STStatus.Text = Link
                Me.STStatus.Image = My.Resources.Resources.WebInsertHyperlinkHS
            End If

        ElseIf Len(LinkFragment) > 0 Then
            Me.STStatus.Text = LinkFragment
            Me.STStatus.Image = My.Resources.Resources.WebInsertHyperlinkHS
        Else
            Me.STStatus.Text = ""
            Me.STStatus.Image = Nothing
        End If
    End Sub


    ''' <summary>
    ''' The fragment is dropped. An internal GUID link goes through MoveTo, so it also adds a
    ''' journal entry. A web link opens in the shell's default program, and anything else is
    ''' ignored.
    ''' </summary>
    Private Sub DhtmlEdt_LinkExecute(ByVal Link As String) Handles DhtmlEdt.LinkClicked

        Try
            Dim mflUIN As String = "MFHUIN:"
            Const fragment As String = "#"
            Dim a As Integer = InStrRev(Link, fragment)


            If a > 0 Then

                Link = Link.Substring(0, a - 1)
            End If
            If Len(Link) > 0 Then
                If UCase(Link).StartsWith(mflUIN) Then

                    Dim ID As New Guid(Link.Substring(Len(mflUIN)))
                    MoveTo(ID)
                ElseIf IsWebLink(Link) Then
                    System.Diagnostics.Process.Start(Link)
                End If
            End If

        Catch ex As Exception

            ' Any failure is thrown again with the link text, after the fragment was removed, and
            ' the first exception kept as the inner one.
            Throw New Exception(String.Format("Link {0} execute exception", Link), ex)

        End Try

    End Sub

    ''' <summary>
    ''' Only absolute URIs with the http, https, mailto or ftp scheme count. A relative or
    ''' unparsable string returns False.
    ''' </summary>
    Private Shared Function IsWebLink(ByVal Link As String) As Boolean
        Dim target As Uri = Nothing
        If Not Uri.TryCreate(Link, UriKind.Absolute, target) Then
            Return False
        End If
        Return target.Scheme = Uri.UriSchemeHttp OrElse target.Scheme = Uri.UriSchemeHttps _
            OrElse target.Scheme = Uri.UriSchemeMailto OrElse target.Scheme = Uri.UriSchemeFtp
    End Function

    Private Sub TxtSearchString_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtSearchString.KeyUp
        ' KeyData includes modifier keys, so only a plain Enter starts the search; Shift+Enter
        ' does not.
        If e.KeyData = Keys.Enter Then
            BtnSearch.PerformClick()
        End If
    End Sub

    Private Sub TBMain_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TBMain.ItemClicked
        ' Toolbar items carry their command name in Tag, and CMD dispatches on it. An item whose
        ' Tag matches no Case does nothing.
        CMD(e.ClickedItem.Tag)
    End Sub

    Private Sub TSEditSubDocs_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TSEditSubDocs.ItemClicked
        CMD(e.ClickedItem.Tag)
    End Sub

    ''' <summary>
    ''' Runs the command names used by the toolbars. "Update" publishes, saves and then reloads
    ''' every table from the database. The sub-document and keyword commands change rows and set
    ''' AllowPUB with the change. A removed keyword is marked Deleted rather than removed from the
    ''' table.
    ''' </summary>
    Private Sub CMD(ByVal Command As String)
        Select Case Command
            Case "BrowseMode"
                SetBrowseMode(TBBrowseMode.Checked)
            Case "Print"
                DhtmlEdt.CMD("Print")
            Case "Delete"
                Delete()
            Case "Update"
                Pub()
                SaveChanges()
                LoadBase()
            Case "Home"
                ToHomePage()
            Case "AddSubDoc"
                Dim FrmSelectDoc As New TelvoVan.DotNetHelp.FrmSelectDoc(True)
                If FrmSelectDoc.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim newItem As TelvoVan.DotNetHelp.DSLocal.DocumentsRow = GetDocument(FrmSelectDoc.ReturnValue)
                    ' The document picked in the dialog becomes a child of the current document,
                    ' so it shows in LBSubDocs through the ParentID filter.
                    newItem.ParentID = GetDocument().ID
                    newItem.AllowPUB = True

                End If
                FrmSelectDoc.Dispose()
                FrmSelectDoc = Nothing
            Case "RemoveSubDoc"
                Dim subDoc As TelvoVan.DotNetHelp.DSLocal.DocumentsRow = GetDocument(Me.LBSubDocs.SelectedValue)
                If Not subDoc Is Nothing Then
                    ' Clearing ParentID takes the document out of the current document's
                    ' sub-document list without deleting it.
                    subDoc.SetParentIDNull()
                    subDoc.AllowPUB = True
                End If
            Case "AddKeyword"
                Dim frm As New FrmKeyword("", "")

                If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The new keyword gets a fresh GUID and is linked to the current document row.
                    ' It is saved at once.
                    DSLocal.Keywords.AddKeywordsRow(System.Guid.NewGuid, GetDocument(), frm.KeywordFullName, _
                         frm.KeywordName, 0, False, True, Now, False, Date.Now)

                End If
                SaveChanges()
            Case "RemoveKeyword"
                Dim KW As TelvoVan.DotNetHelp.DSLocal.KeywordsRow = DSLocal.Keywords.FindByID(Me.LBKeywords.SelectedValue)
                If Not KW Is Nothing Then
                    KW.Deleted = True
                    KW.AllowPUB = True
                    SaveChanges()
                End If
            Case "EditKeyword"
                Dim KW As TelvoVan.DotNetHelp.DSLocal.KeywordsRow = DSLocal.Keywords.FindByID(Me.LBKeywords.SelectedValue)
                If Not KW Is Nothing Then
                    Dim frm As New FrmKeyword(KW.Name, KW.FullName)

                    If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        KW.FullName = frm.KeywordFullName
                        KW.Name = frm.KeywordName
                        KW.AllowPUB = True
                    End If
                    SaveChanges()
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Returns Nothing when no row has this primary key. Application.DoEvents lets pending window
    ''' messages run first.
    ''' </summary>
    Private Function GetDocument(ByVal ID As Guid) As TelvoVan.DotNetHelp.DSLocal.DocumentsRow
        Application.DoEvents()
        Return DSLocal.Documents.FindByID(ID)
    End Function

    ''' <summary>
    ''' Returns the row behind BSDocument's current item, or Nothing when the binding source has no
    ''' position or no current item.
    ''' </summary>
    Private Function GetDocument() As TelvoVan.DotNetHelp.DSLocal.DocumentsRow
        If BSDocument.Position <> -1 Then
            If Not BSDocument.Current Is Nothing Then
                Return DirectCast(BSDocument.Current, System.Data.DataRowView).Row
            End If
        End If
        Return Nothing
    End Function

    Private Sub TSKeywords_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TSKeywords.ItemClicked
        CMD(e.ClickedItem.Tag)
    End Sub

#Region "Базы"

    ''' <summary>
    ''' EndEdit pushes values still held by bound controls into the current row before the adapters
    ''' write. After the writes, Authors is filled again from the database.
    ''' </summary>
    Private Sub SaveChanges()
        BSDocument.EndEdit()
        KeywordsTableAdapter.Update(DSLocal.Keywords)
        DocumentsTableAdapter.Update(DSLocal.Documents)
        LangTableAdapter1.Update(DSLocal.Lang)
        AuthorsTableAdapter.Fill(DSLocal.Authors)

    End Sub

#End Region

    Private Sub TSMSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMSettings.Click
        Dim frm As New frmSettings
        frm.ShowDialog()
    End Sub

    Private Sub TSMFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMFilter.Click
        ' The same language dialog serves as a filter. On OK the chosen languages go to
        ' Common.UserLangs and the editor, and PrepareLangFilter rebuilds the content list.
        Dim frm As New frmLangEdit(TelvoVan.DotNetHelp.Common.UserLangs)
        frm.Text = "Фильтр..."
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            TelvoVan.DotNetHelp.Common.UserLangs = frm.Lang
            SaveChanges()
            PrepareLangFilter()
            DhtmlEdt.UserLangs = frm.Lang
        End If
    End Sub


    Private Sub MfhContent1_FilterChanged(ByVal NewFilter As String) Handles MfhContent1.FilterChanged
        ' Any change of the content filter text rebuilds the BSDMain filter, with the name
        ' condition included.
        PrepareLangFilter()

    End Sub

    ''' <summary>
    ''' A click in the content tree gives a position in BSDMain. It is turned into a document ID and
    ''' then into BSDocument through MoveTo, because the two binding sources filter differently and
    ''' their positions do not line up.
    ''' </summary>
    Private Sub MfhContent1_UserPositionChanged(ByVal NewPosition As Integer) Handles MfhContent1.UserPositionChanged
        BSDMain.Position = NewPosition
        Dim DR As TelvoVan.DotNetHelp.DSLocal.DocumentsRow = DirectCast(BSDMain.Current, System.Data.DataRowView).Row

        MoveTo(DR.ID)
    End Sub

    Private Sub MfCFinder_UserPositionChanged(ByVal NewPosition As Integer) Handles MfCFinder.UserPositionChanged
        ' Search results map to BSDocument the same way, from BSFinder's position to the row's ID.
        BSFinder.Position = NewPosition
        Dim DR As TelvoVan.DotNetHelp.DSLocal.DocumentsRow = DirectCast(BSFinder.Current, System.Data.DataRowView).Row
        MoveTo(DR.ID)
    End Sub

    Private Pubing As Boolean

    ''' <summary>
    ''' Collapses or shows the left panel and stores the state in modCommon, which FrmMain_Load
    ''' reads on the next start.
    ''' </summary>
    Private Sub tsmContentVis_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmContentVis.CheckedChanged
        scMain.Panel1Collapsed = Not tsmContentVis.Checked
        modCommon.ContentVisible = tsmContentVis.Checked
    End Sub

End Class
