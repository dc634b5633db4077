' Password-recovery dialog: it sends the typed e-mail or login to the web service's RemPWD call
' and reports the outcome. On load it paints a diagonal gradient background.
Imports System.Drawing.Imaging
Imports TelvoVan.DotNetHelp.Common

Public Class frmLostPWD
    Inherits System.Windows.Forms.Form

#Region " Code généré par le Concepteur Windows Form "

    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

    End Sub

#End Region

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Dim objWs As New dotNetHelpService.dotNetHelpService
        Try
            ' A True reply shows the mail notice and sets DialogResult to OK, which ends a modal
            ' ShowDialog. False leaves the dialog open for another try.
            If objWs.RemPWD(TxtEMailOrLogin.Text) = True Then
                MsgBox(My.Resources.Messages.PWDMail, MsgBoxStyle.Information)
                Me.DialogResult = DialogResult.OK
            Else
                MsgBox(My.Resources.Messages.PWDNotFound, MsgBoxStyle.Exclamation)
            End If
        Catch
            MsgBox(My.Resources.Messages.NoConnect, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub FrmLostPWD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The bitmap is sized to the form at load time before the gradient fills it.
        Dim bmp As New Bitmap(Me.Width, Me.Height, PixelFormat.Format32bppArgb)
        FillGradient(bmp, SystemColors.Window, SystemColors.Control, Drawing2D.LinearGradientMode.ForwardDiagonal)
        Me.BackgroundImage = bmp
    End Sub

End Class
