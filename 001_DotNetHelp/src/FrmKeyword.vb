''' <summary>
''' Dialog for editing a keyword's name and full name. The constructor pre-fills both text boxes,
''' and after OK the caller reads the edited values from the public fields.
''' </summary>
Public Class FrmKeyword

    Public KeywordName As String
    Public KeywordFullName As String

    Public Sub New(ByVal name As String, ByVal fullName As String)


        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        TxtFullName.Text = fullName
        Txtname.Text = name
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' The fields are written only on OK; on Cancel they keep their previous values.
        KeywordFullName = TxtFullName.Text
        KeywordName = Txtname.Text
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
