Partial Class MFHContent
    Inherits ListControl

    Friend WithEvents LB As System.Windows.Forms.ListView
    Friend WithEvents IL As System.Windows.Forms.ImageList
    Friend WithEvents LVIName As System.Windows.Forms.ColumnHeader
    Friend WithEvents TxtQuickSearch As System.Windows.Forms.TextBox
    Friend WithEvents LVIPubAuthor As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVIDateCreate As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVIDateModify As System.Windows.Forms.ColumnHeader

    'Component overrides dispose to clean up the component list.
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MFHContent))
        Me.LVIName = New System.Windows.Forms.ColumnHeader()
        Me.TxtQuickSearch = New System.Windows.Forms.TextBox()
        Me.LB = New System.Windows.Forms.ListView()
        Me.LVIPubAuthor = New System.Windows.Forms.ColumnHeader()
        Me.LVIDateCreate = New System.Windows.Forms.ColumnHeader()
        Me.LVIDateModify = New System.Windows.Forms.ColumnHeader()
        Me.SuspendLayout()
        '
        'LVIName
        '
        resources.ApplyResources(Me.LVIName, "LVIName")
        '
        'TxtQuickSearch
        '
        Me.TxtQuickSearch.AccessibleDescription = Nothing
        Me.TxtQuickSearch.AccessibleName = Nothing
        resources.ApplyResources(Me.TxtQuickSearch, "TxtQuickSearch")
        Me.TxtQuickSearch.BackgroundImage = Nothing
        Me.TxtQuickSearch.Font = Nothing
        Me.TxtQuickSearch.Name = "TxtQuickSearch"
        '
        'LB
        '
        Me.LB.AccessibleDescription = Nothing
        Me.LB.AccessibleName = Nothing
        resources.ApplyResources(Me.LB, "LB")
        Me.LB.BackgroundImage = Nothing
        Me.LB.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LVIName, Me.LVIPubAuthor, Me.LVIDateCreate, Me.LVIDateModify})
        Me.LB.Font = Nothing
        Me.LB.FullRowSelect = True
        Me.LB.HideSelection = False
        Me.LB.MultiSelect = False
        Me.LB.Name = "LB"
        Me.LB.UseCompatibleStateImageBehavior = False
        Me.LB.View = System.Windows.Forms.View.Details
        '
        'LVIPubAuthor
        '
        resources.ApplyResources(Me.LVIPubAuthor, "LVIPubAuthor")
        '
        'LVIDateCreate
        '
        resources.ApplyResources(Me.LVIDateCreate, "LVIDateCreate")
        '
        'LVIDateModify
        '
        resources.ApplyResources(Me.LVIDateModify, "LVIDateModify")
        '
        'MFHContent
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.LB)
        Me.Controls.Add(Me.TxtQuickSearch)
        Me.Font = Nothing
        Me.Name = "MFHContent"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
