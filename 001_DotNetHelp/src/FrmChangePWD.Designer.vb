<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmChangePWD
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtOldPWD = New System.Windows.Forms.TextBox
        Me.TxtNewPWD1 = New System.Windows.Forms.TextBox
        Me.TxtNewPWD2 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(120, 96)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 3
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(201, 96)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 4
        Me.Cancel_Button.Text = "Отмена"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Старый пароль"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Новый пароль"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Повторите пароль"
        '
        'TxtOldPWD
        '
        Me.TxtOldPWD.Location = New System.Drawing.Point(126, 12)
        Me.TxtOldPWD.Name = "TxtOldPWD"
        Me.TxtOldPWD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtOldPWD.Size = New System.Drawing.Size(150, 20)
        Me.TxtOldPWD.TabIndex = 0
        '
        'TxtNewPWD1
        '
        Me.TxtNewPWD1.Location = New System.Drawing.Point(126, 38)
        Me.TxtNewPWD1.MaxLength = 16
        Me.TxtNewPWD1.Name = "TxtNewPWD1"
        Me.TxtNewPWD1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtNewPWD1.Size = New System.Drawing.Size(150, 20)
        Me.TxtNewPWD1.TabIndex = 1
        '
        'TxtNewPWD2
        '
        Me.TxtNewPWD2.Location = New System.Drawing.Point(126, 64)
        Me.TxtNewPWD2.MaxLength = 16
        Me.TxtNewPWD2.Name = "TxtNewPWD2"
        Me.TxtNewPWD2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtNewPWD2.Size = New System.Drawing.Size(150, 20)
        Me.TxtNewPWD2.TabIndex = 2
        '
        'FrmChangePWD
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(288, 131)
        Me.Controls.Add(Me.TxtNewPWD2)
        Me.Controls.Add(Me.TxtNewPWD1)
        Me.Controls.Add(Me.TxtOldPWD)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmChangePWD"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Смена пароля"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtOldPWD As System.Windows.Forms.TextBox
    Friend WithEvents TxtNewPWD1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtNewPWD2 As System.Windows.Forms.TextBox

End Class
