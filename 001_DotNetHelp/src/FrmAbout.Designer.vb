<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblAuthors As System.Windows.Forms.Label
    Friend WithEvents LblVersion As System.Windows.Forms.Label
    Friend WithEvents LblCpr As System.Windows.Forms.Label
    Friend WithEvents LblReg As System.Windows.Forms.Label
    Friend WithEvents LnkSite As System.Windows.Forms.LinkLabel
    Friend WithEvents Button1 As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAbout))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblAuthors = New System.Windows.Forms.Label()
        Me.LblVersion = New System.Windows.Forms.Label()
        Me.LblCpr = New System.Windows.Forms.Label()
        Me.LblReg = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.LnkSite = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Version:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Authors:"
        '
        'LblAuthors
        '
        Me.LblAuthors.AutoSize = True
        Me.LblAuthors.BackColor = System.Drawing.Color.Transparent
        Me.LblAuthors.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblAuthors.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblAuthors.Location = New System.Drawing.Point(66, 43)
        Me.LblAuthors.Name = "LblAuthors"
        Me.LblAuthors.Size = New System.Drawing.Size(44, 13)
        Me.LblAuthors.TabIndex = 23
        Me.LblAuthors.Text = "авторы"
        '
        'LblVersion
        '
        Me.LblVersion.AutoSize = True
        Me.LblVersion.BackColor = System.Drawing.Color.Transparent
        Me.LblVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblVersion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblVersion.Location = New System.Drawing.Point(66, 25)
        Me.LblVersion.Name = "LblVersion"
        Me.LblVersion.Size = New System.Drawing.Size(43, 13)
        Me.LblVersion.TabIndex = 22
        Me.LblVersion.Text = "версия"
        '
        'LblCpr
        '
        Me.LblCpr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCpr.BackColor = System.Drawing.Color.Transparent
        Me.LblCpr.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblCpr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCpr.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblCpr.Location = New System.Drawing.Point(12, 131)
        Me.LblCpr.Name = "LblCpr"
        Me.LblCpr.Size = New System.Drawing.Size(378, 90)
        Me.LblCpr.TabIndex = 20
        Me.LblCpr.Text = "Copyright (c) TelvoVan. 2001-2007"
        Me.LblCpr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblReg
        '
        Me.LblReg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblReg.BackColor = System.Drawing.Color.Transparent
        Me.LblReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LblReg.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblReg.Location = New System.Drawing.Point(133, -111)
        Me.LblReg.Name = "LblReg"
        Me.LblReg.Size = New System.Drawing.Size(213, 40)
        Me.LblReg.TabIndex = 19
        Me.LblReg.Text = "Программа зарегистрирована на"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(302, 233)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 24)
        Me.Button1.TabIndex = 18
        Me.Button1.Text = "Close"
        '
        'LnkSite
        '
        Me.LnkSite.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LnkSite.AutoSize = True
        Me.LnkSite.BackColor = System.Drawing.Color.Transparent
        Me.LnkSite.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LnkSite.LinkArea = New System.Windows.Forms.LinkArea(0, 27)
        Me.LnkSite.LinkColor = System.Drawing.Color.OrangeRed
        Me.LnkSite.Location = New System.Drawing.Point(12, 233)
        Me.LnkSite.Name = "LnkSite"
        Me.LnkSite.Size = New System.Drawing.Size(97, 17)
        Me.LnkSite.TabIndex = 26
        Me.LnkSite.TabStop = True
        Me.LnkSite.Text = "www.telvovan.ru"
        Me.LnkSite.UseCompatibleTextRendering = True
        '
        'FrmAbout
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(398, 262)
        Me.ControlBox = False
        Me.Controls.Add(Me.LnkSite)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LblCpr)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.LblAuthors)
        Me.Controls.Add(Me.LblVersion)
        Me.Controls.Add(Me.LblReg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "FrmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About TelvoVan Dot Net Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
