Partial Class FrmSelectDoc
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    Friend WithEvents Content As MFHContent

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents DsLocal1 As TelvoVan.DotNetHelp.DSLocal
    Friend WithEvents BSDocs As System.Windows.Forms.BindingSource
    Friend WithEvents DocumentsTableAdapter As TelvoVan.DotNetHelp.DSLocalTableAdapters.DocumentsTableAdapter

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSelectDoc))
        Me.Content = New MFHContent
        Me.BSDocs = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsLocal1 = New DSLocal
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.BtnOK = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtName = New System.Windows.Forms.TextBox
        Me.DocumentsTableAdapter = New TelvoVan.DotNetHelp.DSLocalTableAdapters.DocumentsTableAdapter
        CType(Me.BSDocs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsLocal1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Content
        '
        Me.Content.CurAuthorName = Nothing
        Me.Content.DataSource = Me.BSDocs
        Me.Content.DisplayMember = "Name"
        Me.Content.FilterVisible = True
        Me.Content.ItemsImageList = Nothing
        resources.ApplyResources(Me.Content, "Content")
        Me.Content.Name = "Content"
        Me.Content.SelectedIndex = -1
        Me.Content.TitleWidth = 252
        Me.Content.ValueMember = "ID"
        '
        'BSDocs
        '
        Me.BSDocs.DataMember = "Documents"
        Me.BSDocs.DataSource = Me.DsLocal1
        Me.BSDocs.Filter = "deleted=false"
        '
        'DsLocal1
        '
        Me.DsLocal1.DataSetName = "DSLocal"
        Me.DsLocal1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.BtnCancel)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.TxtName)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'BtnCancel
        '
        resources.ApplyResources(Me.BtnCancel, "BtnCancel")
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Name = "BtnCancel"
        '
        'BtnOK
        '
        resources.ApplyResources(Me.BtnOK, "BtnOK")
        Me.BtnOK.Name = "BtnOK"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Name = "Label1"
        '
        'TxtName
        '
        resources.ApplyResources(Me.TxtName, "TxtName")
        Me.TxtName.Name = "TxtName"
        Me.TxtName.ReadOnly = True
        '
        'DocumentsTableAdapter
        '
        Me.DocumentsTableAdapter.ClearBeforeFill = True
        '
        'FrmSelectDoc
        '
        Me.AcceptButton = Me.BtnOK
        resources.ApplyResources(Me, "$this")
        Me.CancelButton = Me.BtnCancel
        Me.Controls.Add(Me.Content)
        Me.Controls.Add(Me.Panel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSelectDoc"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.BSDocs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsLocal1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
