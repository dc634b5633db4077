' Paints a diagonal gradient background when the dialog loads, and closes it reporting OK when the
' OK button is clicked.
Imports TelvoVan.DotNetHelp

Public Class FrmSelectLang

    Private Sub FrmSelectLang_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The bitmap matches the form's size at load time.
        Dim bImage As New Bitmap(Width, Height, Imaging.PixelFormat.Format32bppArgb)
        Common.FillGradient(bImage, SystemColors.Window, SystemColors.Control, Drawing2D.LinearGradientMode.ForwardDiagonal)
        Me.BackgroundImage = bImage

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' On a dialog shown modally, setting DialogResult closes it.
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
