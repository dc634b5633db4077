Partial Class FrmSelectLang
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmSelectLang))
        Me.Label1 = New System.Windows.Forms.Label
        Me.CBLangs = New System.Windows.Forms.ComboBox
        Me.BtnOK = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.CBOnlyMyLangBases = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = CType(resources.GetObject("Label1.AccessibleDescription"), String)
        Me.Label1.AccessibleName = CType(resources.GetObject("Label1.AccessibleName"), String)
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'CBLangs
        '
        Me.CBLangs.AccessibleDescription = CType(resources.GetObject("CBLangs.AccessibleDescription"), String)
        Me.CBLangs.AccessibleName = CType(resources.GetObject("CBLangs.AccessibleName"), String)
        Me.CBLangs.Anchor = CType(resources.GetObject("CBLangs.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CBLangs.BackgroundImage = CType(resources.GetObject("CBLangs.BackgroundImage"), System.Drawing.Image)
        Me.CBLangs.Dock = CType(resources.GetObject("CBLangs.Dock"), System.Windows.Forms.DockStyle)
        Me.CBLangs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBLangs.Enabled = CType(resources.GetObject("CBLangs.Enabled"), Boolean)
        Me.CBLangs.Font = CType(resources.GetObject("CBLangs.Font"), System.Drawing.Font)
        Me.CBLangs.ImeMode = CType(resources.GetObject("CBLangs.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CBLangs.IntegralHeight = CType(resources.GetObject("CBLangs.IntegralHeight"), Boolean)
        Me.CBLangs.ItemHeight = CType(resources.GetObject("CBLangs.ItemHeight"), Integer)
        Me.CBLangs.Items.AddRange(New Object() {resources.GetString("CBLangs.Items.Items"), resources.GetString("CBLangs.Items.Items1")})
        Me.CBLangs.Location = CType(resources.GetObject("CBLangs.Location"), System.Drawing.Point)
        Me.CBLangs.MaxDropDownItems = CType(resources.GetObject("CBLangs.MaxDropDownItems"), Integer)
        Me.CBLangs.MaxLength = CType(resources.GetObject("CBLangs.MaxLength"), Integer)
        Me.CBLangs.Name = "CBLangs"
        Me.CBLangs.RightToLeft = CType(resources.GetObject("CBLangs.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CBLangs.Size = CType(resources.GetObject("CBLangs.Size"), System.Drawing.Size)
        Me.CBLangs.TabIndex = CType(resources.GetObject("CBLangs.TabIndex"), Integer)
        Me.CBLangs.Text = resources.GetString("CBLangs.Text")
        Me.CBLangs.Visible = CType(resources.GetObject("CBLangs.Visible"), Boolean)
        '
        'BtnOK
        '
        Me.BtnOK.AccessibleDescription = CType(resources.GetObject("BtnOK.AccessibleDescription"), String)
        Me.BtnOK.AccessibleName = CType(resources.GetObject("BtnOK.AccessibleName"), String)
        Me.BtnOK.Anchor = CType(resources.GetObject("BtnOK.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.BackgroundImage = CType(resources.GetObject("BtnOK.BackgroundImage"), System.Drawing.Image)
        Me.BtnOK.Dock = CType(resources.GetObject("BtnOK.Dock"), System.Windows.Forms.DockStyle)
        Me.BtnOK.Enabled = CType(resources.GetObject("BtnOK.Enabled"), Boolean)
        Me.BtnOK.FlatStyle = CType(resources.GetObject("BtnOK.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.BtnOK.Font = CType(resources.GetObject("BtnOK.Font"), System.Drawing.Font)
        Me.BtnOK.Image = CType(resources.GetObject("BtnOK.Image"), System.Drawing.Image)
        Me.BtnOK.ImageAlign = CType(resources.GetObject("BtnOK.ImageAlign"), System.Drawing.ContentAlignment)
        Me.BtnOK.ImageIndex = CType(resources.GetObject("BtnOK.ImageIndex"), Integer)
        Me.BtnOK.ImeMode = CType(resources.GetObject("BtnOK.ImeMode"), System.Windows.Forms.ImeMode)
        Me.BtnOK.Location = CType(resources.GetObject("BtnOK.Location"), System.Drawing.Point)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.RightToLeft = CType(resources.GetObject("BtnOK.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.BtnOK.Size = CType(resources.GetObject("BtnOK.Size"), System.Drawing.Size)
        Me.BtnOK.TabIndex = CType(resources.GetObject("BtnOK.TabIndex"), Integer)
        Me.BtnOK.Text = resources.GetString("BtnOK.Text")
        Me.BtnOK.TextAlign = CType(resources.GetObject("BtnOK.TextAlign"), System.Drawing.ContentAlignment)
        Me.BtnOK.Visible = CType(resources.GetObject("BtnOK.Visible"), Boolean)
        '
        'Button2
        '
        Me.Button2.AccessibleDescription = CType(resources.GetObject("Button2.AccessibleDescription"), String)
        Me.Button2.AccessibleName = CType(resources.GetObject("Button2.AccessibleName"), String)
        Me.Button2.Anchor = CType(resources.GetObject("Button2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Dock = CType(resources.GetObject("Button2.Dock"), System.Windows.Forms.DockStyle)
        Me.Button2.Enabled = CType(resources.GetObject("Button2.Enabled"), Boolean)
        Me.Button2.FlatStyle = CType(resources.GetObject("Button2.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.Button2.Font = CType(resources.GetObject("Button2.Font"), System.Drawing.Font)
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = CType(resources.GetObject("Button2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Button2.ImageIndex = CType(resources.GetObject("Button2.ImageIndex"), Integer)
        Me.Button2.ImeMode = CType(resources.GetObject("Button2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Button2.Location = CType(resources.GetObject("Button2.Location"), System.Drawing.Point)
        Me.Button2.Name = "Button2"
        Me.Button2.RightToLeft = CType(resources.GetObject("Button2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Button2.Size = CType(resources.GetObject("Button2.Size"), System.Drawing.Size)
        Me.Button2.TabIndex = CType(resources.GetObject("Button2.TabIndex"), Integer)
        Me.Button2.Text = resources.GetString("Button2.Text")
        Me.Button2.TextAlign = CType(resources.GetObject("Button2.TextAlign"), System.Drawing.ContentAlignment)
        Me.Button2.Visible = CType(resources.GetObject("Button2.Visible"), Boolean)
        '
        'CBOnlyMyLangBases
        '
        Me.CBOnlyMyLangBases.AccessibleDescription = CType(resources.GetObject("CBOnlyMyLangBases.AccessibleDescription"), String)
        Me.CBOnlyMyLangBases.AccessibleName = CType(resources.GetObject("CBOnlyMyLangBases.AccessibleName"), String)
        Me.CBOnlyMyLangBases.Anchor = CType(resources.GetObject("CBOnlyMyLangBases.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CBOnlyMyLangBases.Appearance = CType(resources.GetObject("CBOnlyMyLangBases.Appearance"), System.Windows.Forms.Appearance)
        Me.CBOnlyMyLangBases.BackColor = System.Drawing.Color.Transparent
        Me.CBOnlyMyLangBases.BackgroundImage = CType(resources.GetObject("CBOnlyMyLangBases.BackgroundImage"), System.Drawing.Image)
        Me.CBOnlyMyLangBases.CheckAlign = CType(resources.GetObject("CBOnlyMyLangBases.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CBOnlyMyLangBases.Dock = CType(resources.GetObject("CBOnlyMyLangBases.Dock"), System.Windows.Forms.DockStyle)
        Me.CBOnlyMyLangBases.Enabled = CType(resources.GetObject("CBOnlyMyLangBases.Enabled"), Boolean)
        Me.CBOnlyMyLangBases.FlatStyle = CType(resources.GetObject("CBOnlyMyLangBases.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CBOnlyMyLangBases.Font = CType(resources.GetObject("CBOnlyMyLangBases.Font"), System.Drawing.Font)
        Me.CBOnlyMyLangBases.Image = CType(resources.GetObject("CBOnlyMyLangBases.Image"), System.Drawing.Image)
        Me.CBOnlyMyLangBases.ImageAlign = CType(resources.GetObject("CBOnlyMyLangBases.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CBOnlyMyLangBases.ImageIndex = CType(resources.GetObject("CBOnlyMyLangBases.ImageIndex"), Integer)
        Me.CBOnlyMyLangBases.ImeMode = CType(resources.GetObject("CBOnlyMyLangBases.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CBOnlyMyLangBases.Location = CType(resources.GetObject("CBOnlyMyLangBases.Location"), System.Drawing.Point)
        Me.CBOnlyMyLangBases.Name = "CBOnlyMyLangBases"
        Me.CBOnlyMyLangBases.RightToLeft = CType(resources.GetObject("CBOnlyMyLangBases.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CBOnlyMyLangBases.Size = CType(resources.GetObject("CBOnlyMyLangBases.Size"), System.Drawing.Size)
        Me.CBOnlyMyLangBases.TabIndex = CType(resources.GetObject("CBOnlyMyLangBases.TabIndex"), Integer)
        Me.CBOnlyMyLangBases.Text = resources.GetString("CBOnlyMyLangBases.Text")
        Me.CBOnlyMyLangBases.TextAlign = CType(resources.GetObject("CBOnlyMyLangBases.TextAlign"), System.Drawing.ContentAlignment)
        Me.CBOnlyMyLangBases.Visible = CType(resources.GetObject("CBOnlyMyLangBases.Visible"), Boolean)
        '
        'FrmSelectLang
        '
        Me.AcceptButton = Me.BtnOK
        Me.AccessibleDescription = CType(resources.GetObject("$this.AccessibleDescription"), String)
        Me.AccessibleName = CType(resources.GetObject("$this.AccessibleName"), String)
        Me.Anchor = CType(resources.GetObject("$this.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.Button2
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.CBOnlyMyLangBases, Me.Button2, Me.BtnOK, Me.CBLangs, Me.Label1})
        Me.Dock = CType(resources.GetObject("$this.Dock"), System.Windows.Forms.DockStyle)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "FrmSelectLang"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.Visible = CType(resources.GetObject("$this.Visible"), Boolean)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents CBLangs As System.Windows.Forms.ComboBox
    Friend WithEvents CBOnlyMyLangBases As System.Windows.Forms.CheckBox
End Class
