Partial Class DHTMLEdt
  Inherits System.Windows.Forms.UserControl

  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  Friend WithEvents TBStandart As System.Windows.Forms.ToolStrip
  Friend WithEvents TBPrint As System.Windows.Forms.ToolStripButton
  Friend WithEvents TBCut As System.Windows.Forms.ToolStripButton
  Friend WithEvents TBCopy As System.Windows.Forms.ToolStripButton
  Friend WithEvents TBPaste As System.Windows.Forms.ToolStripButton
  Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
  Friend WithEvents DHTML As System.Windows.Forms.WebBrowser
  Friend WithEvents TBUndo As System.Windows.Forms.ToolStripButton
  Friend WithEvents TBRedo As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents CBStyles As System.Windows.Forms.ToolStripComboBox
  Friend WithEvents TBBold As System.Windows.Forms.ToolStripButton
  Friend WithEvents TBItalic As System.Windows.Forms.ToolStripButton
  Friend WithEvents TBUnderline As System.Windows.Forms.ToolStripButton
  Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents TbbListBul As System.Windows.Forms.ToolStripButton
  Friend WithEvents TbbListNum As System.Windows.Forms.ToolStripButton
  Friend WithEvents TBLinkMenu As System.Windows.Forms.ToolStripDropDownButton
  Friend WithEvents TBLink As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents TBStatLink As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents TBUnLink As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents TBActive As System.Windows.Forms.ToolStripSplitButton
  Friend WithEvents Список10НовыхToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
  Friend WithEvents СписокПодчиненныхКатегорийToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents IL As System.Windows.Forms.ImageList
  Friend WithEvents CMEdit As System.Windows.Forms.ContextMenu
  Friend WithEvents MICut As System.Windows.Forms.MenuItem
  Friend WithEvents MICopy As System.Windows.Forms.MenuItem
  Friend WithEvents MIPaste As System.Windows.Forms.MenuItem
  Friend WithEvents ILState As ImageList

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.   
  'Do not modify it using the code editor.
  <DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DHTMLEdt))
    Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
    Me.DHTML = New System.Windows.Forms.WebBrowser
    Me.TBStandart = New System.Windows.Forms.ToolStrip
    Me.CBStyles = New System.Windows.Forms.ToolStripComboBox
    Me.TBBold = New System.Windows.Forms.ToolStripButton
    Me.TBItalic = New System.Windows.Forms.ToolStripButton
    Me.TBUnderline = New System.Windows.Forms.ToolStripButton
    Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator
    Me.TbbListBul = New System.Windows.Forms.ToolStripButton
    Me.TbbListNum = New System.Windows.Forms.ToolStripButton
    Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
    Me.TBLinkMenu = New System.Windows.Forms.ToolStripDropDownButton
    Me.TBLink = New System.Windows.Forms.ToolStripMenuItem
    Me.TBStatLink = New System.Windows.Forms.ToolStripMenuItem
    Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
    Me.TBUnLink = New System.Windows.Forms.ToolStripMenuItem
    Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
    Me.TBCut = New System.Windows.Forms.ToolStripButton
    Me.TBCopy = New System.Windows.Forms.ToolStripButton
    Me.TBPaste = New System.Windows.Forms.ToolStripButton
    Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
    Me.TBUndo = New System.Windows.Forms.ToolStripButton
    Me.TBRedo = New System.Windows.Forms.ToolStripButton
    Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
    Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
    Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
    Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
    Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
    Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
    Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
    Me.TBPrint = New System.Windows.Forms.ToolStripButton
    Me.TBActive = New System.Windows.Forms.ToolStripSplitButton
    Me.СписокПодчиненныхКатегорийToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
    Me.Список10НовыхToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
    Me.IL = New System.Windows.Forms.ImageList(Me.components)
    Me.CMEdit = New System.Windows.Forms.ContextMenu
    Me.MICut = New System.Windows.Forms.MenuItem
    Me.MICopy = New System.Windows.Forms.MenuItem
    Me.MIPaste = New System.Windows.Forms.MenuItem
    Me.ILState = New System.Windows.Forms.ImageList(Me.components)
    Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
    Me.ToolStripContainer1.ContentPanel.SuspendLayout()
    Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
    Me.ToolStripContainer1.SuspendLayout()
    Me.TBStandart.SuspendLayout()
    Me.SuspendLayout()
    '
    'ToolStripContainer1
    '
    Me.ToolStripContainer1.BottomToolStripPanelVisible = False
    '
    'ToolStripContainer1.ContentPanel
    '
    Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.DHTML)
    resources.ApplyResources(Me.ToolStripContainer1.ContentPanel, "ToolStripContainer1.ContentPanel")
    resources.ApplyResources(Me.ToolStripContainer1, "ToolStripContainer1")
    Me.ToolStripContainer1.Name = "ToolStripContainer1"
    '
    'ToolStripContainer1.TopToolStripPanel
    '
    Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.TBStandart)
    '
    'DHTML
    '
    resources.ApplyResources(Me.DHTML, "DHTML")
    Me.DHTML.Name = "DHTML"
    '
    'TBStandart
    '
    resources.ApplyResources(Me.TBStandart, "TBStandart")
    Me.TBStandart.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CBStyles, Me.TBBold, Me.TBItalic, Me.TBUnderline, Me.toolStripSeparator, Me.TbbListBul, Me.TbbListNum, Me.ToolStripSeparator6, Me.TBLinkMenu, Me.ToolStripSeparator2, Me.TBCut, Me.TBCopy, Me.TBPaste, Me.toolStripSeparator1, Me.TBUndo, Me.TBRedo, Me.ToolStripSeparator4, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripButton5, Me.TBActive, Me.ToolStripButton6, Me.ToolStripButton7, Me.ToolStripSeparator5, Me.TBPrint})
    Me.TBStandart.Name = "TBStandart"
    '
    'CBStyles
    '
    Me.CBStyles.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
    Me.CBStyles.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
    Me.CBStyles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.CBStyles.Name = "CBStyles"
    resources.ApplyResources(Me.CBStyles, "CBStyles")
    '
    'TBBold
    '
    Me.TBBold.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    resources.ApplyResources(Me.TBBold, "TBBold")
    Me.TBBold.Name = "TBBold"
    Me.TBBold.Tag = "Bold"
    '
    'TBItalic
    '
    Me.TBItalic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    resources.ApplyResources(Me.TBItalic, "TBItalic")
    Me.TBItalic.Name = "TBItalic"
    Me.TBItalic.Tag = "Italic"
    '
    'TBUnderline
    '
    Me.TBUnderline.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    resources.ApplyResources(Me.TBUnderline, "TBUnderline")
    Me.TBUnderline.Name = "TBUnderline"
    Me.TBUnderline.Tag = "Underline"
    '
    'toolStripSeparator
    '
    Me.toolStripSeparator.Name = "toolStripSeparator"
    resources.ApplyResources(Me.toolStripSeparator, "toolStripSeparator")
    '
    'TbbListBul
    '
    Me.TbbListBul.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    resources.ApplyResources(Me.TbbListBul, "TbbListBul")
    Me.TbbListBul.Name = "TbbListBul"
    Me.TbbListBul.Tag = "InsertUnorderedList"
    '
    'TbbListNum
    '
    Me.TbbListNum.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    resources.ApplyResources(Me.TbbListNum, "TbbListNum")
    Me.TbbListNum.Name = "TbbListNum"
    Me.TbbListNum.Tag = "InsertOrderedList"
    '
    'ToolStripSeparator6
    '
    Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
    resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
    '
    'TBLinkMenu
    '
    Me.TBLinkMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.TBLinkMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBLink, Me.TBStatLink, Me.ToolStripSeparator3, Me.TBUnLink})
    resources.ApplyResources(Me.TBLinkMenu, "TBLinkMenu")
    Me.TBLinkMenu.Name = "TBLinkMenu"
    Me.TBLinkMenu.Tag = ""
    '
    'TBLink
    '
    Me.TBLink.Image = My.Resources.Resources.WebInsertHyperlinkHS
    Me.TBLink.Name = "TBLink"
    resources.ApplyResources(Me.TBLink, "TBLink")
    Me.TBLink.Tag = "CreateLink"
    '
    'TBStatLink
    '
    Me.TBStatLink.Image = My.Resources.Resources.Doc16RBlue
    Me.TBStatLink.Name = "TBStatLink"
    resources.ApplyResources(Me.TBStatLink, "TBStatLink")
    Me.TBStatLink.Tag = "Link"
    '
    'ToolStripSeparator3
    '
    Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
    resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
    '
    'TBUnLink
    '
    Me.TBUnLink.Image = My.Resources.Resources.DeleteHS
    Me.TBUnLink.Name = "TBUnLink"
    resources.ApplyResources(Me.TBUnLink, "TBUnLink")
    Me.TBUnLink.Tag = "Unlink"
    '
    'ToolStripSeparator2
    '
    Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
    resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
    '
    'TBCut
    '
    Me.TBCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    resources.ApplyResources(Me.TBCut, "TBCut")
    Me.TBCut.Name = "TBCut"
    Me.TBCut.Tag = "Cut"
    '
    'TBCopy
    '
    Me.TBCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    resources.ApplyResources(Me.TBCopy, "TBCopy")
    Me.TBCopy.Name = "TBCopy"
    Me.TBCopy.Tag = "Copy"
    '
    'TBPaste
    '
    Me.TBPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    resources.ApplyResources(Me.TBPaste, "TBPaste")
    Me.TBPaste.Name = "TBPaste"
    Me.TBPaste.Tag = "Paste"
    '
    'toolStripSeparator1
    '
    Me.toolStripSeparator1.Name = "toolStripSeparator1"
    resources.ApplyResources(Me.toolStripSeparator1, "toolStripSeparator1")
    '
    'TBUndo
    '
    Me.TBUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    resources.ApplyResources(Me.TBUndo, "TBUndo")
    Me.TBUndo.Name = "TBUndo"
    Me.TBUndo.Tag = "Undo"
    '
    'TBRedo
    '
    Me.TBRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    resources.ApplyResources(Me.TBRedo, "TBRedo")
    Me.TBRedo.Name = "TBRedo"
    Me.TBRedo.Tag = "Redo"
    '
    'ToolStripSeparator4
    '
    Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
    resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
    '
    'ToolStripButton3
    '
    Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    resources.ApplyResources(Me.ToolStripButton3, "ToolStripButton3")
    Me.ToolStripButton3.Name = "ToolStripButton3"
    Me.ToolStripButton3.Tag = "InsertTable"
    '
    'ToolStripButton4
    '
    Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    resources.ApplyResources(Me.ToolStripButton4, "ToolStripButton4")
    Me.ToolStripButton4.Name = "ToolStripButton4"
    Me.ToolStripButton4.Tag = "SplitCells"
    '
    'ToolStripButton5
    '
    Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    resources.ApplyResources(Me.ToolStripButton5, "ToolStripButton5")
    Me.ToolStripButton5.Name = "ToolStripButton5"
    Me.ToolStripButton5.Tag = "MergeCells"
    '
    'ToolStripButton6
    '
    Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    resources.ApplyResources(Me.ToolStripButton6, "ToolStripButton6")
    Me.ToolStripButton6.Name = "ToolStripButton6"
    Me.ToolStripButton6.Tag = "InsertRow"
    '
    'ToolStripButton7
    '
    Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    resources.ApplyResources(Me.ToolStripButton7, "ToolStripButton7")
    Me.ToolStripButton7.Name = "ToolStripButton7"
    Me.ToolStripButton7.Tag = "InsertColumn"
    '
    'ToolStripSeparator5
    '
    Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
    resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
    '
    'TBPrint
    '
    Me.TBPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    resources.ApplyResources(Me.TBPrint, "TBPrint")
    Me.TBPrint.Name = "TBPrint"
    Me.TBPrint.Tag = "Print"
    '
    'TBActive
    '
    Me.TBActive.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.СписокПодчиненныхКатегорийToolStripMenuItem, Me.Список10НовыхToolStripMenuItem})
    resources.ApplyResources(Me.TBActive, "TBActive")
    Me.TBActive.Name = "TBActive"
    '
    'СписокПодчиненныхКатегорийToolStripMenuItem
    '
    Me.СписокПодчиненныхКатегорийToolStripMenuItem.Name = "СписокПодчиненныхКатегорийToolStripMenuItem"
    resources.ApplyResources(Me.СписокПодчиненныхКатегорийToolStripMenuItem, "СписокПодчиненныхКатегорийToolStripMenuItem")
    Me.СписокПодчиненныхКатегорийToolStripMenuItem.Tag = "InsertChildList"
    '
    'Список10НовыхToolStripMenuItem
    '
    Me.Список10НовыхToolStripMenuItem.Name = "Список10НовыхToolStripMenuItem"
    resources.ApplyResources(Me.Список10НовыхToolStripMenuItem, "Список10НовыхToolStripMenuItem")
    Me.Список10НовыхToolStripMenuItem.Tag = "InsertNew10"
    '
    'IL
    '
    Me.IL.ImageStream = CType(resources.GetObject("IL.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.IL.TransparentColor = System.Drawing.Color.Magenta
    Me.IL.Images.SetKeyName(0, "")
    Me.IL.Images.SetKeyName(1, "")
    Me.IL.Images.SetKeyName(2, "")
    Me.IL.Images.SetKeyName(3, "")
    Me.IL.Images.SetKeyName(4, "")
    Me.IL.Images.SetKeyName(5, "")
    Me.IL.Images.SetKeyName(6, "")
    Me.IL.Images.SetKeyName(7, "")
    Me.IL.Images.SetKeyName(8, "")
    Me.IL.Images.SetKeyName(9, "")
    Me.IL.Images.SetKeyName(10, "")
    Me.IL.Images.SetKeyName(11, "")
    Me.IL.Images.SetKeyName(12, "")
    Me.IL.Images.SetKeyName(13, "")
    Me.IL.Images.SetKeyName(14, "")
    Me.IL.Images.SetKeyName(15, "")
    Me.IL.Images.SetKeyName(16, "")
    Me.IL.Images.SetKeyName(17, "")
    Me.IL.Images.SetKeyName(18, "")
    Me.IL.Images.SetKeyName(19, "")
    Me.IL.Images.SetKeyName(20, "")
    Me.IL.Images.SetKeyName(21, "")
    Me.IL.Images.SetKeyName(22, "")
    '
    'CMEdit
    '
    Me.CMEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MICut, Me.MICopy, Me.MIPaste})
    '
    'MICut
    '
    Me.MICut.Index = 0
    resources.ApplyResources(Me.MICut, "MICut")
    '
    'MICopy
    '
    Me.MICopy.Index = 1
    resources.ApplyResources(Me.MICopy, "MICopy")
    '
    'MIPaste
    '
    Me.MIPaste.Index = 2
    resources.ApplyResources(Me.MIPaste, "MIPaste")
    '
    'ILState
    '
    Me.ILState.ImageStream = CType(resources.GetObject("ILState.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.ILState.TransparentColor = System.Drawing.Color.Magenta
    Me.ILState.Images.SetKeyName(0, "")
    Me.ILState.Images.SetKeyName(1, "")
    Me.ILState.Images.SetKeyName(2, "")
    Me.ILState.Images.SetKeyName(3, "")
    Me.ILState.Images.SetKeyName(4, "")
    Me.ILState.Images.SetKeyName(5, "")
    Me.ILState.Images.SetKeyName(6, "")
    Me.ILState.Images.SetKeyName(7, "")
    '
    'SaveFileDialog1
    '
    Me.SaveFileDialog1.DefaultExt = "htm"
    resources.ApplyResources(Me.SaveFileDialog1, "SaveFileDialog1")
    Me.SaveFileDialog1.RestoreDirectory = True
    '
    'DHTMLEdt
    '
    Me.Controls.Add(Me.ToolStripContainer1)
    Me.Name = "DHTMLEdt"
    resources.ApplyResources(Me, "$this")
    Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
    Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
    Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
    Me.ToolStripContainer1.ResumeLayout(False)
    Me.ToolStripContainer1.PerformLayout()
    Me.TBStandart.ResumeLayout(False)
    Me.TBStandart.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
End Class
