' A WinForms user control that edits an article as HTML inside the WebBrowser DHTML, with
' toolbars, menus and a style combo that drive MSHTML editing commands. The article's data (title,
' author, body, keywords, language, publish flag, document GUID) lives in the PropertyBag of cl,
' an HTMLBlocksCollection, and many properties simply forward to it. Setting HtmlText builds a
' fixed page of addin elements. When that page finishes loading, DocumentCompleted registers those
' elements with cl and hooks selection changes. Commands go through CMD, after which
' OnSelectChange syncs button states to the caret and raises SelectedChanged, while link events
' from cl are re-raised as LinkClicked and LinkOver.
Imports System.ComponentModel

Public Class DHTMLEdt
  Public Event LinkOver(ByVal link As String)
  Public Event LinkClicked(ByVal link As String)
  Public Event SelectedChanged()
  Public Event Save()
  ''' <summary>
  ''' Owns the article's PropertyBag and the addin elements of the loaded page; its link events are
  ''' relayed by cl_LinkExecute and cl_LinkMouseOver.
  ''' </summary>
  Private WithEvents cl As New TelvoVan.DotNetHelp.HTMLBlocksCollection

  Public Sub New()
    InitializeComponent()
  End Sub

#Region " Properties "
  ''' <summary>
  ''' Возвращает или устанавливает языка пользователя
  ''' </summary>
  Public Property UserLangs() As String
    Get
      Return cl.PropertyBag.UserLangs
    End Get
    Set(ByVal Value As String)
      cl.PropertyBag.UserLangs = Value
    End Set
  End Property
  ''' <summary>
  ''' Возвращает или устанавливает признак того, что нужно публиковать данную статью
  ''' </summary>
  <Localizable(False), Bindable(True), Browsable(False)> Public Property AllowPUB() As Boolean
    Get
      ' The bag keeps the flag as text; the setter writes "True" or "False", and Boolean.Parse
      ' throws a FormatException for any other stored text.
      Return Boolean.Parse(cl.PropertyBag.AllowPub)
    End Get
    Set(ByVal Value As Boolean)
      cl.PropertyBag.AllowPub = Value.ToString
    End Set
  End Property
  ''' <summary>
  ''' Возвращает или устанавливает GUID документа
  ''' </summary>
  <Bindable(True), Localizable(False)> Public Property DocumentID() As Guid
    Get
      Return cl.PropertyBag.DocumentID
    End Get
    Set(ByVal Value As Guid)
      cl.PropertyBag.DocumentID = Value
    End Set
  End Property
  ''' <summary>
  ''' Возвращает HTML текст
  ''' </summary>
  <Browsable(False), Bindable(True), Localizable(False)> Property HtmlText() As String
    Get
      Return cl.PropertyBag.EditBody
    End Get
    Set(ByVal Value As String)
      ' Old addin elements are dropped at once; DHTML_DocumentCompleted refills cl when the new
      ' page loads.
      cl.Clear()
      cl.PropertyBag.EditBody = Value
      ' DHTML_Navigating cancels every navigation unless this flag is set, and it resets the flag
      ' each time, so only the load started by the DocumentText assignment below gets through.
      AllowNavigation = True
      Dim bodyValue As String = ""
      Dim headValue As String = ""
      If Not Value Is Nothing Then
        Dim t, b As Integer
        ' InStr is 1-based and case-insensitive here, so "<BODY" also matches; 0 means not found.
        b = InStr(Value, "<body", CompareMethod.Text)
        t = InStr(Value, "</body>", CompareMethod.Text)
        If b > 0 And t > 0 Then
          ' Worked example: for "<body>x</body>" b is 1 and t is 8, so Substring(6, 1) returns
          ' "x"; the extra one skipped after "<body" is the closing ">". Math.Max keeps the length
          ' from going negative.
          bodyValue = Value.Substring(b + 5, Math.Max(t - b - 6, 0))
        ElseIf b > 0 And t <= 0 Then
          bodyValue = Value.Substring(b + 5)
        Else
          ' Without a body tag the whole value is treated as body text.
          bodyValue = Value
        End If
      Else
        bodyValue = ""
      End If
      If IO.File.Exists(Application.StartupPath & "\styles.css") Then
        ' The stylesheet next to the executable, if present, is read with the system default
        ' encoding and inlined into the page head.
        Dim sr As New IO.StreamReader(Application.StartupPath & "\styles.css", System.Text.Encoding.Default)
        headValue = "<head><meta content='text/html; charset=unicode' http-equiv='content-type'><style>" & sr.ReadToEnd & "</style></head>"
        sr.Close()
      End If
      cl.PropertyBag.EditBody = bodyValue
      ' The body text is kept in PropertyBag.EditBody, not in this markup. Every element here with
      ' an addin attribute is collected into cl once the document completes. The div with ID
      ' "EditBody" is the one OnSelectChange treats as the editable area. An addin names the
      ' assembly, then the full type name: Body is TelvoVan.DotNetHelp.Body.
      DHTML.DocumentText = "<html>" & headValue & "<body addin='PublicLib.TelvoVan.DotNetHelp.Body'>" & _
                           "<span addin='PublicLib.ActiveTitle'></span><br>" & _
                           "<div ID='EditBody' addin='PublicLib.EditBody'></div></body></html>"
    End Set
  End Property
  Private _BrowseMode As Boolean
  <Localizable(False)> Property BrowseMode() As Boolean
    Get
      Return _BrowseMode
    End Get
    Set(ByVal Value As Boolean)
      _BrowseMode = Value
      ' Browse mode hides the top toolbar panel; editing shows it.
      ToolStripContainer1.TopToolStripPanelVisible = Not Value
      TBActive.Visible = isAdmin
      If IsDocumentCreated() Then
        Dim a As HtmlElement = DHTML.Document.GetElementById("ChildDocuments")
        If Not a Is Nothing Then
          ' These two blocks stay read-only in both modes; only their background changes, grey
          ' while editing and plain while browsing.
          a.SetAttribute("contenteditable", False)
          a.Style = IIf(Value, "", "background-color: Gainsboro")
          ' ChildKeywords is only looked up when ChildDocuments was found.
          a = DHTML.Document.GetElementById("ChildKeywords")
          If Not a Is Nothing Then
            a.SetAttribute("contenteditable", False)
            a.Style = IIf(Value, "", "background-color: Gainsboro")
          End If
          OnSelectChange(DHTML, Nothing)
        End If
        ' cl receives the edit state, the inverse of browse mode; this runs only once a document
        ' with a body exists.
        cl.SetBlockState(Not Value)
      End If
    End Set
  End Property
  ''' <summary>
  ''' Устновить или получить заголовок
  ''' </summary>
  <Localizable(False), Bindable(True), Browsable(False)> Property Title() As String
    Get
      Return cl.PropertyBag.Title
    End Get
    Set(ByVal Value As String)
      cl.PropertyBag.Title = Value
    End Set
  End Property
  ''' <summary>
  ''' Уникальный идентификатор автора статьи
  ''' </summary>
  <Browsable(False), Bindable(True), Localizable(False)> Property PubAuthor() As String
    Get
      ' Author is trimmed both when stored and when read back.
      Return Trim(cl.PropertyBag.Author)
    End Get
    Set(ByVal Value As String)
      cl.PropertyBag.Author = Trim(Value)
    End Set
  End Property
  Private _Delete As Boolean
  ''' <summary>
  ''' Устанавливает свойство документа "Для удаления"
  ''' </summary>
  <Bindable(True), Localizable(False)> Public Property Delete() As Boolean
    Get
      ' Delete and Type are held in this control's own fields, not in cl.PropertyBag.
      Return _Delete
    End Get
    Set(ByVal Value As Boolean)
      _Delete = Value
    End Set
  End Property
  Private _Type As Single
  <Bindable(True), Localizable(False)> Public Property Type() As Single
    Get
      Return _Type
    End Get
    Set(ByVal Value As Single)
      _Type = Value
    End Set
  End Property
  <Browsable(False)> Public Shadows Property VerticalScroll() As Integer
    Get
      ' Shadows the base scroll properties to expose only the position value as an Integer.
      Return MyBase.VerticalScroll.Value
    End Get
    Set(ByVal Value As Integer)
      MyBase.VerticalScroll.Value = Value
    End Set
  End Property
  <Browsable(False)> Public Shadows Property HorizontalScroll() As Integer
    Get
      Return MyBase.HorizontalScroll.Value
    End Get
    Set(ByVal Value As Integer)
      MyBase.HorizontalScroll.Value = Value
    End Set
  End Property
  <Bindable(True)> Public Property Keywords() As String
    Get
      Return cl.PropertyBag.Keywords
    End Get
    Set(ByVal Value As String)
      cl.PropertyBag.Keywords = Value
    End Set
  End Property
  <Bindable(True)> Public Property Lang() As String
    Get
      Return cl.PropertyBag.Lang
    End Get
    Set(ByVal Value As String)
      cl.PropertyBag.Lang = Value
    End Set
  End Property
#End Region
  Public Function IsDocumentCreated() As Boolean
    ' Both the document and its body must exist; callers use this to avoid touching the DOM before
    ' a page has loaded.
    If DHTML.Document Is Nothing Then
      Return False
    Else
      If DHTML.Document.Body Is Nothing Then
        Return False
      Else
        Return True
      End If
    End If
  End Function
  <Localizable(False)> Property PrintButtonVisible() As Boolean
    Get
      Return TBPrint.Visible
    End Get
    Set(ByVal Value As Boolean)
      TBPrint.Visible = Value
    End Set
  End Property
  ''' <summary>
  ''' Central dispatcher for toolbar and menu commands, keyed by each item's Tag text; names it does
  ''' not handle are passed straight to the document's ExecCommand.
  ''' </summary>
  Public Sub CMD(ByVal command As String)
    ' An empty or missing Tag does nothing and skips the toolbar refresh at the end.
    If Len(command) = 0 Then Exit Sub
    Select Case command
      Case "InsertTable"
        ' An empty 2x2 table is pasted at the caret.
        Dim Doc As mshtml.HTMLDocument = CType(DHTML.Document.DomDocument, mshtml.HTMLDocument)
        ' Each cell holds a non-breaking space so the empty cells keep a visible size.
        CType(Doc.selection.createRange, mshtml.IHTMLTxtRange).pasteHTML("<table border='1'><tr><td>&nbsp;</td><td>&nbsp;</td></tr><tr><td>&nbsp;</td><td>&nbsp;</td></tr></table>")
      Case "FindInPage"
        Dim what As String = InputBox("Найти:", "Найти на странице")
        ' A cancelled or empty input box ends the command without searching.
        If Len(what) = 0 Then Exit Select
        Dim Doc As mshtml.HTMLDocument = CType(DHTML.Document.DomDocument, mshtml.HTMLDocument)
        Dim range As mshtml.IHTMLTxtRange = CType(Doc.selection.createRange, mshtml.IHTMLTxtRange)
        ' The search runs from the end of the selection to the end of the page, so repeating the
        ' command finds the next match.
        range.collapse(False)
        If range.findText(what) Then range.select() Else MsgBox("Текст не найден")
      Case "SplitCells"
        Dim td As mshtml.IHTMLElement = GetCellUnderCaret()
        If td Is Nothing Then Exit Select
        ' A new cell goes after this one; a spanned cell gives it one of its columns.
        Dim cell As mshtml.IHTMLTableCell = CType(td, mshtml.IHTMLTableCell)
        ' Worked example: a cell with colSpan 3 drops to 2, and the new cell takes the freed
        ' column, so the row keeps its width.
        If cell.colSpan > 1 Then cell.colSpan -= 1
        CType(td.parentElement, mshtml.IHTMLTableRow).insertCell(cell.cellIndex + 1)
      Case "MergeCells"
        Dim td As mshtml.IHTMLElement = GetCellUnderCaret()
        If td Is Nothing Then Exit Select
        ' The next cell of the row is merged into this one: its content is appended, its columns
        ' added to colSpan, and it is deleted.
        Dim cell As mshtml.IHTMLTableCell = CType(td, mshtml.IHTMLTableCell)
        Dim tr As mshtml.IHTMLTableRow = CType(td.parentElement, mshtml.IHTMLTableRow)
        ' On the last cell of a row there is nothing to merge, and the command does nothing.
        If cell.cellIndex + 1 >= tr.cells.length Then Exit Select
        Dim nextTd As mshtml.IHTMLElement = CType(tr.cells.item(cell.cellIndex + 1, Nothing), mshtml.IHTMLElement)
        td.innerHTML &= nextTd.innerHTML
        ' Worked example: colSpan 1 plus a next cell of colSpan 2 gives 3.
        cell.colSpan += CType(nextTd, mshtml.IHTMLTableCell).colSpan
        tr.deleteCell(cell.cellIndex + 1)
      Case "InsertRow"
        Dim td As mshtml.IHTMLElement = GetCellUnderCaret()
        If td Is Nothing Then Exit Select
        ' A row with as many cells goes after the caret's row. The table is the parent of the row's
        ' TBODY, which MSHTML always adds.
        Dim tr As mshtml.IHTMLTableRow = CType(td.parentElement, mshtml.IHTMLTableRow)
        Dim table As mshtml.IHTMLTable = CType(td.parentElement.parentElement.parentElement, mshtml.IHTMLTable)
        Dim newRow As mshtml.IHTMLTableRow = CType(table.insertRow(tr.rowIndex + 1), mshtml.IHTMLTableRow)
        ' The new row gets as many cells as the caret's row has cell elements; colSpan is not
        ' taken into account.
        For i As Integer = 1 To tr.cells.length
          newRow.insertCell()
        Next
      Case "InsertColumn"
        Dim td As mshtml.IHTMLElement = GetCellUnderCaret()
        If td Is Nothing Then Exit Select
        ' Every row gets a new cell after the caret's column (the table is found as in InsertRow).
        Dim index As Integer = CType(td, mshtml.IHTMLTableCell).cellIndex + 1
        Dim rows As mshtml.IHTMLElementCollection = CType(td.parentElement.parentElement.parentElement, mshtml.IHTMLTable).rows
        For i As Integer = 0 To rows.length - 1
          CType(rows.item(i, Nothing), mshtml.IHTMLTableRow).insertCell(index)
        Next
      Case "CreateLink"
        Dim frm As New TelvoVan.DotNetHelp.FrmInsertLink
        If frm.ShowDialog = DialogResult.OK Then
          ' The link is only made when the dialog returned a non-empty address.
          If Not frm.ReturnValue = Nothing Then
            Dim Doc As mshtml.HTMLDocument = CType(DHTML.Document.DomDocument, mshtml.HTMLDocument)
            Dim range As mshtml.IHTMLTxtRange = CType(Doc.selection.createRange, mshtml.IHTMLTxtRange)
            ' Web links use the address from FrmInsertLink. With text selected, the selection
            ' becomes the link. Otherwise an anchor showing NameLink is inserted at the caret.
            If Len(range.text) > 0 Then
              range.execCommand("CreateLink", False, frm.ReturnValue)
            Else
              range.pasteHTML("<a href='" & frm.ReturnValue & "'>" & frm.NameLink & "</a>")
            End If
          End If
        End If
        frm.Dispose()
        frm = Nothing
      Case "Link"
        Dim frm As New TelvoVan.DotNetHelp.FrmSelectDoc
        If frm.ShowDialog = DialogResult.OK Then
          If Not frm.ReturnValue = Nothing Then
            Dim Doc As mshtml.HTMLDocument = CType(DHTML.Document.DomDocument, mshtml.HTMLDocument)
            Dim range As mshtml.IHTMLTxtRange = CType(Doc.selection.createRange, mshtml.IHTMLTxtRange)

            If Len(range.text) > 0 Then
              ' Links to other help documents use the MFHUIN: scheme followed by the value chosen
              ' in FrmSelectDoc; the pasted anchor shows the name from GetName.
              range.execCommand("CreateLink", False, "MFHUIN:" & frm.ReturnValue.ToString)
            Else
              range.pasteHTML("<a href='MFHUIN:" & frm.ReturnValue.ToString & "'>" & frm.GetName & "</a>")
            End If
          End If
        End If
        frm.Dispose()
        frm = Nothing
      Case "InsertChildList"
        ' InsertElement creates the addin element in the current document; adding it to cl tracks
        ' it like the elements found when the page loaded.
        cl.Add(cl.InsertElement("PublicLib.ContentChildDocs"))
      Case "InsertNew10"
        cl.Add(cl.InsertElement("PublicLib.ContentTop10"))
      Case "DateAndTime"
        Dim Doc As mshtml.HTMLDocument = CType(DHTML.Document.DomDocument, mshtml.HTMLDocument)
        ' The current date and time is pasted in the current culture's default format.
        CType(Doc.selection.createRange, mshtml.IHTMLTxtRange).pasteHTML(Now.ToString)
      Case "HLine"
        DHTML.Document.ExecCommand("InsertHorizontalRule", False, Nothing)
      Case "PageSetup"   'Параметры страницы
        DHTML.ShowPageSetupDialog()
      Case "PrintPreview" 'Предварительный просмотр
        DHTML.ShowPrintPreviewDialog()
      Case "Save"
        SaveFileDialog1.FileName = Title
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
          ' Writes the outer HTML of the first element of the document (the html root), so the
          ' inlined styles and the addin markup are saved with the text.
          Dim strmWriter As New IO.StreamWriter(SaveFileDialog1.FileName)
          strmWriter.Write(DHTML.Document.All(0).OuterHtml)
          strmWriter.Close()
        End If
      Case "Paste"
        ' Only plain text from the clipboard is passed to the Paste command.
        DHTML.Document.ExecCommand("Paste", False, My.Computer.Clipboard.GetText(TextDataFormat.Text))
      Case Else
        DHTML.Document.ExecCommand(command, False, Nothing)
    End Select
    ' Every command ends with a refresh so button states match the new selection.
    OnSelectChange(Nothing, Nothing)
  End Sub
  Public Function CanCopy() As Boolean
    Try
      ' Any failure, such as no document yet, makes the query answer False.
      Dim Doc As mshtml.HTMLDocument = CType(DHTML.Document.DomDocument, mshtml.HTMLDocument)
      Return Doc.queryCommandEnabled("Copy")
    Catch
      Return False
    End Try
  End Function
  Public Function CanPaste() As Boolean
    Try
      ' Paste availability is decided by CanInsert, not by the document's own Paste query.
      Return CanInsert()
    Catch
      Return False
    End Try
  End Function
  Public Function CanCut() As Boolean
    Try
      Dim Doc As mshtml.HTMLDocument = CType(DHTML.Document.DomDocument, mshtml.HTMLDocument)
      Return Doc.queryCommandEnabled("Cut")
    Catch
      Return False
    End Try
  End Function
  Public Function CanInsert() As Boolean
    Try
      ' In browse mode nothing can be inserted; otherwise the result is True whenever the document
      ' can be reached.
      If _BrowseMode Then Return False
      Dim doc As mshtml.HTMLDocument = CType(DHTML.Document.DomDocument, mshtml.HTMLDocument)
      If doc.queryCommandEnabled("Paste") Then Return True
      Return True
    Catch
      Return False
    End Try
  End Function
  Public Sub ClearFormat()
    DHTML.Document.ExecCommand("RemoveFormat", False, Nothing)
    ' Besides clearing inline formatting, the class of the focused element is emptied so
    ' stylesheet classes are removed too.
    DHTML.Document.ActiveElement.SetAttribute("classname", "")
  End Sub
  Private Sub DHTML_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles DHTML.DocumentCompleted
    ' Clearing first makes cl hold only the addin elements of the document just loaded, and
    ' InsertElement works on this new document.
    cl.Clear()
    cl.Document = DHTML.Document
    ' Elements are picked by a non-empty addin attribute, matching the markup written by HtmlText
    ' and by InsertElement.
    For Each a As HtmlElement In DHTML.Document.All
      If Len(a.GetAttribute("addin")) > 0 Then
        cl.Add(a)
      End If

    Next
    ' Syncs the toolbar once for the new page before any selection change happens.
    OnSelectChange(DHTML, Nothing)
    ' Detaching before attaching keeps a single subscription if DocumentCompleted runs more than
    ' once for the same document.
    DHTML.Document.DetachEventHandler("onselectionchange", AddressOf OnSelectChange)
    DHTML.Document.AttachEventHandler("onselectionchange", AddressOf OnSelectChange)
  End Sub
  ''' <summary>
  ''' Handles the document's onselectionchange and is also called directly after commands; it
  ''' recomputes every toolbar state from the caret position.
  ''' </summary>
  Private Sub OnSelectChange(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim IsEdit As Boolean
    Dim el As mshtml.IHTMLElement = GetElementUnderCaret()
    ' Walks up from the caret; formatting buttons are enabled only when the caret is inside the
    ' element with ID "EditBody", compared case-insensitively.
    Do Until el Is Nothing
      If String.Compare(el.id, "EditBody", True) = 0 Then
        IsEdit = True
        Exit Do
      End If
      el = el.parentElement
    Loop
    ' Copy, Cut and Paste do not depend on being inside EditBody.
    TBCopy.Enabled = CanCopy()
    MICopy.Enabled = CanCopy()

    TBCut.Enabled = CanCut()
    MICut.Enabled = CanCut()

    TBPaste.Enabled = CanPaste()
    MIPaste.Enabled = CanPaste()
    Try
      Dim Doc As mshtml.HTMLDocument = CType(DHTML.Document.DomDocument, mshtml.HTMLDocument)

      ' Checked states mirror the formatting at the caret, while Enabled depends on IsEdit.
      TBBold.Checked = Doc.queryCommandState("Bold")
      TBBold.Enabled = IsEdit

      TBItalic.Checked = Doc.queryCommandState("Italic")
      TBItalic.Enabled = IsEdit
      TBUnderline.Checked = Doc.queryCommandState("Underline")
      TBUnderline.Enabled = IsEdit
      TBUndo.Enabled = Doc.queryCommandEnabled("Undo")
      TBRedo.Enabled = Doc.queryCommandEnabled("Redo")

      TbbListNum.Checked = Doc.queryCommandState("InsertOrderedList")
      TbbListNum.Enabled = IsEdit
      TbbListBul.Checked = Doc.queryCommandState("InsertUnorderedList")
      TbbListBul.Enabled = IsEdit

      TBLink.Enabled = Doc.queryCommandEnabled("CreateLink")
      TBStatLink.Enabled = Doc.queryCommandEnabled("CreateLink")
      TBUnLink.Enabled = Doc.queryCommandEnabled("Unlink")
      TBLinkMenu.Enabled = IsEdit

      el = GetElementUnderCaret()
      ' Finds the nearest enclosing block: a P, or any two-letter tag starting with H, such as H1
      ' to H3.
      Do While Not LCase(el.tagName) = "p"
        If Len(el.tagName) = 2 And el.tagName.StartsWith("H", StringComparison.OrdinalIgnoreCase) Then Exit Do
        If el.parentElement Is Nothing Then
          el = Nothing
          Exit Do
        Else
          el = el.parentElement
        End If
      Loop

      If Not el Is Nothing Then
        If el.tagName.StartsWith("H", StringComparison.OrdinalIgnoreCase) Then
          CBStyles.ComboBox.SelectedValue = el.tagName
        ElseIf Len(el.className) > 0 Then
          CBStyles.ComboBox.SelectedValue = el.className
        Else
          CBStyles.ComboBox.SelectedValue = "noformat"
        End If
      Else
        CBStyles.ComboBox.SelectedValue = "noformat"
      End If
      CBStyles.Enabled = IsEdit
    Catch ex As Exception
      ' Errors from the DOM queries are shown to the user; SelectedChanged is still raised
      ' afterwards.
      MsgBox(ex.Message)
    End Try
    RaiseEvent SelectedChanged()
  End Sub
  ''' <summary>
  ''' The table cell (TD) that holds the caret, or Nothing outside a table.
  ''' </summary>
  Private Function GetCellUnderCaret() As mshtml.IHTMLElement
    Dim el As mshtml.IHTMLElement = GetElementUnderCaret()
    Do Until el Is Nothing OrElse LCase(el.tagName) = "td"
      el = el.parentElement
    Loop
    Return el
  End Function
  ''' <summary>
  ''' In browse mode the focused element is used; in edit mode the element comes from the selection,
  ''' and a selection type other than None, Text or Control gives Nothing.
  ''' </summary>
  Private Function GetElementUnderCaret() As mshtml.IHTMLElement
    Dim doc As mshtml.HTMLDocument = CType(DHTML.Document.DomDocument, mshtml.HTMLDocument)
    If BrowseMode Then
      Return doc.activeElement
    Else
      Dim ControlType As String = doc.selection.type
      If ControlType = "None" OrElse ControlType = "Text" Then
        Dim tr As mshtml.IHTMLTxtRange = CType(doc.selection.createRange, mshtml.IHTMLTxtRange)
        If Not tr Is Nothing Then
          ' For a caret or text selection this is the element containing the whole range.
          Return tr.parentElement()
        End If
      ElseIf ControlType = "Control" Then
        Dim cr As mshtml.IHTMLControlRange = CType(doc.selection.createRange, mshtml.IHTMLControlRange)
        ' For a selected control such as an image or table, this is the element holding the
        ' selected controls.
        Return cr.commonParentElement()
      End If
    End If
    Return Nothing
  End Function
  Private Sub MICut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MICut.Click
    Me.CMD("Cut")
  End Sub
  Private Sub MICopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MICopy.Click
    Me.CMD("Copy")
  End Sub
  Private Sub MIPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MIPaste.Click
    Me.CMD("Paste")
  End Sub
  Private Sub TBStandart_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TBStandart.ItemClicked
    ' Each toolbar item's Tag holds the command name passed to CMD.
    CMD(CType(e.ClickedItem.Tag, String))
  End Sub
  Private Sub TBLinkMenu_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TBLinkMenu.DropDownItemClicked
    ' The drop-down is closed first so it is not left open over any dialog the command shows.
    TBLinkMenu.HideDropDown()
    CMD(CType(e.ClickedItem.Tag, String))
  End Sub
  Private Sub TBActive_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TBActive.DropDownItemClicked
    CMD(CType(e.ClickedItem.Tag, String))
  End Sub
  Dim AllowNavigation As Boolean 'запрещает навигацию браузера по страницам (при нажатии кнопок на элементах)
  Private Sub DHTML_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles DHTML.Navigating
    e.Cancel = Not AllowNavigation
    ' The flag allows just one navigation and is cleared straight away, so clicks on links or
    ' buttons inside the page are cancelled.
    AllowNavigation = False
  End Sub

  Private Sub TBLinkMenu_Click(sender As Object, e As EventArgs) Handles TBLinkMenu.Click
    ' The link menu items are re-enabled from CanInsert each time the menu opens, overriding the
    ' states set by OnSelectChange.
    TBLink.Enabled = CanInsert()
    TBStatLink.Enabled = TBLink.Enabled
  End Sub
  Private Sub cl_LinkExecute(ByVal link As String) Handles cl.LinkExecute
    RaiseEvent LinkClicked(link)
  End Sub
  Private Sub cl_LinkMouseOver(ByVal link As String) Handles cl.LinkMouseOver
    RaiseEvent LinkOver(link)
  End Sub
  Public Event AddAddinsMenus(ByVal items As List(Of ToolStripItem))
  Private Sub DHTMLEdt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' A blank page gives DHTML a Document to hand to cl before any HtmlText is set.
    DHTML.DocumentText = "<html></html>"
    cl.Document = DHTML.Document
    Dim styles As New List(Of StyleItem)
    With styles
      .Add(New StyleItem("Обычный текст", "noformat"))
      .Add(New StyleItem("Заголовок 1", "H1"))
      .Add(New StyleItem("Заголовок 2", "H2"))
      .Add(New StyleItem("Заголовок 3", "H3"))
      .Add(New StyleItem("Копирайты", "Copyright"))
    End With
    ' ValueMember and DisplayMember are set before DataSource so the combo binds with them from
    ' the start.
    CBStyles.ComboBox.ValueMember = "Value"
    CBStyles.ComboBox.DisplayMember = "Name"

    CBStyles.ComboBox.DataSource = styles
    ToolStripSeparator5.Visible = isAdmin
    ' Add-in menu items from cl are offered to the host only when there is at least one.
    Dim items As List(Of ToolStripItem) = cl.GetMenuItems
    If items.Count > 0 Then RaiseEvent AddAddinsMenus(items)
  End Sub

  ''' <summary>
  ''' Applies the chosen style to the block holding the caret, found by the same P or H walk as in
  ''' OnSelectChange.
  ''' </summary>
  Private Sub CBStyles_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBStyles.DropDownClosed
    If CBStyles.SelectedIndex >= 0 Then
      Dim el As mshtml.IHTMLElement = GetElementUnderCaret()
      Do While Not LCase(el.tagName) = "p"
        If Len(el.tagName) = 2 And el.tagName.StartsWith("H", StringComparison.OrdinalIgnoreCase) Then Exit Do
        If el.parentElement Is Nothing Then
          el = Nothing
          Exit Do
        Else
          el = el.parentElement
        End If
      Loop
      Dim Doc As mshtml.HTMLDocument = CType(DHTML.Document.DomDocument, mshtml.HTMLDocument)
      ' "noformat": a heading is replaced by a P with the same inner HTML, its class is cleared,
      ' and RemoveFormat then runs through CMD.
      If CBStyles.ComboBox.SelectedValue = "noformat" Then
        If Not el Is Nothing Then
          If el.tagName.StartsWith("H", StringComparison.OrdinalIgnoreCase) Then
            Dim E1 As mshtml.IHTMLElement
            Dim E2 As mshtml.IHTMLElement
            E1 = Doc.createElement("P")
            If E1 Is Nothing Then Exit Sub
            E1.innerHTML = el.innerHTML
            E2 = el
            ' The DOM replaceChild call is resolved at run time through late binding on the parent
            ' element.
            CObj(el.parentElement).replaceChild(E1, E2)
            el = E1
          End If
          el.className = ""
        End If
        CMD("RemoveFormat")
      ElseIf CType(CBStyles.ComboBox.SelectedValue, String).StartsWith("H") Then
        If Not el Is Nothing Then
          Dim E1 As mshtml.IHTMLElement
          Dim E2 As mshtml.IHTMLElement
          ' A heading value replaces the block with a new element of that tag; only the inner HTML
          ' is copied, so attributes of the old element, its class included, are dropped.
          E1 = Doc.createElement(CType(CBStyles.ComboBox.SelectedValue, String))
          E1.innerHTML = el.innerHTML
          E2 = el
          CObj(el.parentElement).replaceChild(E1, E2)
          el = E1
          el.className = ""
        End If
      Else
        ' Any other value is a class name, and without an enclosing block nothing is changed.
        If el Is Nothing Then Exit Sub
        If el.tagName.StartsWith("H", StringComparison.OrdinalIgnoreCase) Then
          Dim E1 As mshtml.IHTMLElement
          Dim E2 As mshtml.IHTMLElement
          E1 = Doc.createElement("P")
          ' A heading is first turned into a P so the class applies to a plain paragraph.
          E1.innerHTML = el.innerHTML
          E2 = el
          CObj(el.parentElement).replaceChild(E1, E2)
          el = E1
        End If
        el.className = CType(CBStyles.ComboBox.SelectedValue, String)
      End If
      ' Focus goes back to the document so typing continues where the caret was, and the toolbar
      ' is refreshed for the changed block.
      DHTML.Document.Focus()
      OnSelectChange(Nothing, Nothing)
    End If
  End Sub
End Class
