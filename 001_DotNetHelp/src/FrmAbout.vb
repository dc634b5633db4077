Public Class FrmAbout
    Dim S As String

    Private Sub FrmAbout_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        ' S starts as Nothing, which concatenation treats as empty; Chr turns the key code into a
        ' character, so the A key (65) gives "A", lowered to "a".
        S = S & LCase(Chr(e.KeyCode))
    End Sub

    Private Sub FrmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ver As New Version(My.Application.Info.Version.ToString)
        LblVersion.Text = ver.Major & "." & ver.Minor & " (Build " & ver.Build & ")"
        LblAuthors.Text = "Ivan Petrov"
        LblCpr.Text = "Copyright (c) TelvoVan. 2001-2008" & vbCrLf & "Все статьи справочника являются (c) их авторов" & vbCrLf & "WARNING: This computer program is protected by copyright law and international treaties. Unauthorized duplication or distribution of this program, or any portion of it, may result in severe civil or criminal penalties, and will be prosecuted to the maximum extent possible under the law."

        ' Len of Nothing is 0, so an unset UserName also takes the not-registered text.
        LblReg.Text = IIf(Len(UserName) > 0, "This program was registred to user " & UserName, "This program was not registred to user")

    End Sub

    Private Sub LnkSite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkSite.LinkClicked
        ' Any exception from Process.Start is caught by the bare Catch and turned into a message
        ' box.
        Try
            Process.Start("http://www.telvovan.ru")
        Catch
            MsgBox("Не удалось запустить обозреватель интернета", MsgBoxStyle.Information, "Ошибка")
        End Try
    End Sub
End Class
