Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLostPWD
    Inherits System.Windows.Forms.Form

    'La méthode substituée Dispose du formulaire pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents TxtEMailOrLogin As System.Windows.Forms.TextBox
    'Notez que la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmLostPWD))
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtEMailOrLogin = New System.Windows.Forms.TextBox
        Me.BtnOK = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetObject("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetObject("Label1.AccessibleName")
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
        'TxtEMailOrLogin
        '
        Me.TxtEMailOrLogin.AccessibleDescription = resources.GetObject("TxtEMailOrLogin.AccessibleDescription")
        Me.TxtEMailOrLogin.AccessibleName = resources.GetObject("TxtEMailOrLogin.AccessibleName")
        Me.TxtEMailOrLogin.Anchor = CType(resources.GetObject("TxtEMailOrLogin.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TxtEMailOrLogin.AutoSize = CType(resources.GetObject("TxtEMailOrLogin.AutoSize"), Boolean)
        Me.TxtEMailOrLogin.BackgroundImage = CType(resources.GetObject("TxtEMailOrLogin.BackgroundImage"), System.Drawing.Image)
        Me.TxtEMailOrLogin.Dock = CType(resources.GetObject("TxtEMailOrLogin.Dock"), System.Windows.Forms.DockStyle)
        Me.TxtEMailOrLogin.Enabled = CType(resources.GetObject("TxtEMailOrLogin.Enabled"), Boolean)
        Me.TxtEMailOrLogin.Font = CType(resources.GetObject("TxtEMailOrLogin.Font"), System.Drawing.Font)
        Me.TxtEMailOrLogin.ImeMode = CType(resources.GetObject("TxtEMailOrLogin.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TxtEMailOrLogin.Location = CType(resources.GetObject("TxtEMailOrLogin.Location"), System.Drawing.Point)
        Me.TxtEMailOrLogin.MaxLength = CType(resources.GetObject("TxtEMailOrLogin.MaxLength"), Integer)
        Me.TxtEMailOrLogin.Multiline = CType(resources.GetObject("TxtEMailOrLogin.Multiline"), Boolean)
        Me.TxtEMailOrLogin.Name = "TxtEMailOrLogin"
        Me.TxtEMailOrLogin.PasswordChar = CType(resources.GetObject("TxtEMailOrLogin.PasswordChar"), Char)
        Me.TxtEMailOrLogin.RightToLeft = CType(resources.GetObject("TxtEMailOrLogin.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TxtEMailOrLogin.ScrollBars = CType(resources.GetObject("TxtEMailOrLogin.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TxtEMailOrLogin.Size = CType(resources.GetObject("TxtEMailOrLogin.Size"), System.Drawing.Size)
        Me.TxtEMailOrLogin.TabIndex = CType(resources.GetObject("TxtEMailOrLogin.TabIndex"), Integer)
        Me.TxtEMailOrLogin.Text = resources.GetString("TxtEMailOrLogin.Text")
        Me.TxtEMailOrLogin.TextAlign = CType(resources.GetObject("TxtEMailOrLogin.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TxtEMailOrLogin.Visible = CType(resources.GetObject("TxtEMailOrLogin.Visible"), Boolean)
        Me.TxtEMailOrLogin.WordWrap = CType(resources.GetObject("TxtEMailOrLogin.WordWrap"), Boolean)
        '
        'BtnOK
        '
        Me.BtnOK.AccessibleDescription = resources.GetObject("BtnOK.AccessibleDescription")
        Me.BtnOK.AccessibleName = resources.GetObject("BtnOK.AccessibleName")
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
        'BtnCancel
        '
        Me.BtnCancel.AccessibleDescription = resources.GetObject("BtnCancel.AccessibleDescription")
        Me.BtnCancel.AccessibleName = resources.GetObject("BtnCancel.AccessibleName")
        Me.BtnCancel.Anchor = CType(resources.GetObject("BtnCancel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.BackgroundImage = CType(resources.GetObject("BtnCancel.BackgroundImage"), System.Drawing.Image)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Dock = CType(resources.GetObject("BtnCancel.Dock"), System.Windows.Forms.DockStyle)
        Me.BtnCancel.Enabled = CType(resources.GetObject("BtnCancel.Enabled"), Boolean)
        Me.BtnCancel.FlatStyle = CType(resources.GetObject("BtnCancel.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.BtnCancel.Font = CType(resources.GetObject("BtnCancel.Font"), System.Drawing.Font)
        Me.BtnCancel.Image = CType(resources.GetObject("BtnCancel.Image"), System.Drawing.Image)
        Me.BtnCancel.ImageAlign = CType(resources.GetObject("BtnCancel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.BtnCancel.ImageIndex = CType(resources.GetObject("BtnCancel.ImageIndex"), Integer)
        Me.BtnCancel.ImeMode = CType(resources.GetObject("BtnCancel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.BtnCancel.Location = CType(resources.GetObject("BtnCancel.Location"), System.Drawing.Point)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.RightToLeft = CType(resources.GetObject("BtnCancel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.BtnCancel.Size = CType(resources.GetObject("BtnCancel.Size"), System.Drawing.Size)
        Me.BtnCancel.TabIndex = CType(resources.GetObject("BtnCancel.TabIndex"), Integer)
        Me.BtnCancel.Text = resources.GetString("BtnCancel.Text")
        Me.BtnCancel.TextAlign = CType(resources.GetObject("BtnCancel.TextAlign"), System.Drawing.ContentAlignment)
        Me.BtnCancel.Visible = CType(resources.GetObject("BtnCancel.Visible"), Boolean)
        '
        'frmLostPWD
        '
        Me.AcceptButton = Me.BtnOK
        Me.AccessibleDescription = resources.GetObject("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetObject("$this.AccessibleName")
        Me.Anchor = CType(resources.GetObject("$this.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.BtnCancel, Me.BtnOK, Me.TxtEMailOrLogin, Me.Label1})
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
        Me.Name = "FrmLostPWD"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.Visible = CType(resources.GetObject("$this.Visible"), Boolean)
        Me.ResumeLayout(False)

    End Sub
End Class
