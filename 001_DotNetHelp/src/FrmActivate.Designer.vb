<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmActivate
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents BtnForward As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblCaption As System.Windows.Forms.Label

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmActivate))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.BtnBack = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.BtnForward = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.LblCaption = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tp1 = New System.Windows.Forms.TabPage
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tp2 = New System.Windows.Forms.TabPage
        Me.RBNewUser = New System.Windows.Forms.RadioButton
        Me.RBRegUser = New System.Windows.Forms.RadioButton
        Me.tp3 = New System.Windows.Forms.TabPage
        Me.PnlRegUser = New System.Windows.Forms.Panel
        Me.PnlNewUser = New System.Windows.Forms.Panel
        Me.cboHowToKnow = New System.Windows.Forms.ComboBox
        Me.chkRememberMe = New System.Windows.Forms.CheckBox
        Me.TxtCountry = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.TxtPWD2 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TxtPWD1 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TxtLogin = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TxtEMail = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxtFIO = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tp4 = New System.Windows.Forms.TabPage
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.tp5 = New System.Windows.Forms.TabPage
        Me.lblResult = New System.Windows.Forms.Label
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Auth = New DotNetHelp.cntUserLogin
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tp1.SuspendLayout()
        Me.tp2.SuspendLayout()
        Me.tp3.SuspendLayout()
        Me.PnlRegUser.SuspendLayout()
        Me.PnlNewUser.SuspendLayout()
        Me.tp4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp5.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(193, Byte), Integer))
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'BtnBack
        '
        resources.ApplyResources(Me.BtnBack, "BtnBack")
        Me.BtnBack.Name = "BtnBack"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.BtnCancel)
        Me.Panel1.Controls.Add(Me.BtnForward)
        Me.Panel1.Controls.Add(Me.BtnBack)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'BtnCancel
        '
        resources.ApplyResources(Me.BtnCancel, "BtnCancel")
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Name = "BtnCancel"
        '
        'BtnForward
        '
        resources.ApplyResources(Me.BtnForward, "BtnForward")
        Me.BtnForward.Name = "BtnForward"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.LblCaption)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'LblCaption
        '
        Me.LblCaption.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.LblCaption, "LblCaption")
        Me.LblCaption.Name = "LblCaption"
        '
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.tp1)
        Me.TabControl1.Controls.Add(Me.tp2)
        Me.TabControl1.Controls.Add(Me.tp3)
        Me.TabControl1.Controls.Add(Me.tp4)
        Me.TabControl1.Controls.Add(Me.tp5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.TabStop = False
        '
        'tp1
        '
        Me.tp1.Controls.Add(Me.Label5)
        Me.tp1.Controls.Add(Me.Label3)
        Me.tp1.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.tp1, "tp1")
        Me.tp1.Name = "tp1"
        Me.tp1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'tp2
        '
        Me.tp2.Controls.Add(Me.RBNewUser)
        Me.tp2.Controls.Add(Me.RBRegUser)
        resources.ApplyResources(Me.tp2, "tp2")
        Me.tp2.Name = "tp2"
        Me.tp2.UseVisualStyleBackColor = True
        '
        'RBNewUser
        '
        Me.RBNewUser.Checked = True
        resources.ApplyResources(Me.RBNewUser, "RBNewUser")
        Me.RBNewUser.Name = "RBNewUser"
        Me.RBNewUser.TabStop = True
        '
        'RBRegUser
        '
        resources.ApplyResources(Me.RBRegUser, "RBRegUser")
        Me.RBRegUser.Name = "RBRegUser"
        '
        'tp3
        '
        Me.tp3.Controls.Add(Me.PnlRegUser)
        Me.tp3.Controls.Add(Me.PnlNewUser)
        resources.ApplyResources(Me.tp3, "tp3")
        Me.tp3.Name = "tp3"
        Me.tp3.UseVisualStyleBackColor = True
        '
        'PnlRegUser
        '
        Me.PnlRegUser.BackColor = System.Drawing.Color.Transparent
        Me.PnlRegUser.Controls.Add(Me.Auth)
        resources.ApplyResources(Me.PnlRegUser, "PnlRegUser")
        Me.PnlRegUser.Name = "PnlRegUser"
        '
        'PnlNewUser
        '
        Me.PnlNewUser.BackColor = System.Drawing.Color.Transparent
        Me.PnlNewUser.Controls.Add(Me.cboHowToKnow)
        Me.PnlNewUser.Controls.Add(Me.chkRememberMe)
        Me.PnlNewUser.Controls.Add(Me.TxtCountry)
        Me.PnlNewUser.Controls.Add(Me.Label16)
        Me.PnlNewUser.Controls.Add(Me.Label15)
        Me.PnlNewUser.Controls.Add(Me.TxtPWD2)
        Me.PnlNewUser.Controls.Add(Me.Label10)
        Me.PnlNewUser.Controls.Add(Me.TxtPWD1)
        Me.PnlNewUser.Controls.Add(Me.Label8)
        Me.PnlNewUser.Controls.Add(Me.TxtLogin)
        Me.PnlNewUser.Controls.Add(Me.Label9)
        Me.PnlNewUser.Controls.Add(Me.TxtEMail)
        Me.PnlNewUser.Controls.Add(Me.Label7)
        Me.PnlNewUser.Controls.Add(Me.TxtFIO)
        Me.PnlNewUser.Controls.Add(Me.Label6)
        resources.ApplyResources(Me.PnlNewUser, "PnlNewUser")
        Me.PnlNewUser.Name = "PnlNewUser"
        '
        'cboHowToKnow
        '
        Me.cboHowToKnow.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cboHowToKnow.FormattingEnabled = True
        Me.cboHowToKnow.Items.AddRange(New Object() {resources.GetString("cboHowToKnow.Items"), resources.GetString("cboHowToKnow.Items1"), resources.GetString("cboHowToKnow.Items2"), resources.GetString("cboHowToKnow.Items3"), resources.GetString("cboHowToKnow.Items4")})
        resources.ApplyResources(Me.cboHowToKnow, "cboHowToKnow")
        Me.cboHowToKnow.Name = "cboHowToKnow"
        '
        'chkRememberMe
        '
        resources.ApplyResources(Me.chkRememberMe, "chkRememberMe")
        Me.chkRememberMe.Name = "chkRememberMe"
        Me.chkRememberMe.UseVisualStyleBackColor = True
        '
        'TxtCountry
        '
        resources.ApplyResources(Me.TxtCountry, "TxtCountry")
        Me.TxtCountry.Name = "TxtCountry"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'TxtPWD2
        '
        resources.ApplyResources(Me.TxtPWD2, "TxtPWD2")
        Me.TxtPWD2.Name = "TxtPWD2"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Name = "Label10"
        '
        'TxtPWD1
        '
        resources.ApplyResources(Me.TxtPWD1, "TxtPWD1")
        Me.TxtPWD1.Name = "TxtPWD1"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'TxtLogin
        '
        resources.ApplyResources(Me.TxtLogin, "TxtLogin")
        Me.TxtLogin.Name = "TxtLogin"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'TxtEMail
        '
        resources.ApplyResources(Me.TxtEMail, "TxtEMail")
        Me.TxtEMail.Name = "TxtEMail"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'TxtFIO
        '
        resources.ApplyResources(Me.TxtFIO, "TxtFIO")
        Me.TxtFIO.Name = "TxtFIO"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'tp4
        '
        Me.tp4.Controls.Add(Me.PictureBox2)
        Me.tp4.Controls.Add(Me.Label12)
        resources.ApplyResources(Me.tp4, "tp4")
        Me.tp4.Name = "tp4"
        Me.tp4.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'tp5
        '
        Me.tp5.Controls.Add(Me.lblResult)
        resources.ApplyResources(Me.tp5, "tp5")
        Me.tp5.Name = "tp5"
        Me.tp5.UseVisualStyleBackColor = True
        '
        'lblResult
        '
        resources.ApplyResources(Me.lblResult, "lblResult")
        Me.lblResult.Name = "lblResult"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.ErrorProvider1.ContainerControl = Me
        '
        'Auth
        '
        resources.ApplyResources(Me.Auth, "Auth")
        Me.Auth.Login = "sampleuser"
        Me.Auth.MinimumSize = New System.Drawing.Size(220, 90)
        Me.Auth.Name = "Auth"
        Me.Auth.Password = ""
        '
        'FrmActivate
        '
        Me.AcceptButton = Me.BtnForward
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.CancelButton = Me.BtnCancel
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmActivate"
        Me.ShowInTaskbar = False
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tp1.ResumeLayout(False)
        Me.tp1.PerformLayout()
        Me.tp2.ResumeLayout(False)
        Me.tp3.ResumeLayout(False)
        Me.PnlRegUser.ResumeLayout(False)
        Me.PnlNewUser.ResumeLayout(False)
        Me.PnlNewUser.PerformLayout()
        Me.tp4.ResumeLayout(False)
        Me.tp4.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp5.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tp1 As System.Windows.Forms.TabPage
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tp3 As System.Windows.Forms.TabPage
    Friend WithEvents PnlNewUser As System.Windows.Forms.Panel
    Friend WithEvents chkRememberMe As System.Windows.Forms.CheckBox
    Friend WithEvents TxtCountry As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TxtPWD2 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtPWD1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtLogin As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtEMail As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtFIO As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PnlRegUser As System.Windows.Forms.Panel
    Friend WithEvents Auth As DotNetHelp.cntUserLogin
    Friend WithEvents tp2 As System.Windows.Forms.TabPage
    Friend WithEvents RBNewUser As System.Windows.Forms.RadioButton
    Friend WithEvents RBRegUser As System.Windows.Forms.RadioButton
    Friend WithEvents tp4 As System.Windows.Forms.TabPage
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tp5 As System.Windows.Forms.TabPage
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents cboHowToKnow As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
