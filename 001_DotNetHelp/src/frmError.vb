' Shows an exception and builds a plain-text report with application, error, system and
' referenced-assembly sections, which OK sends through the dotNetHelpService web service. The
' constructor stores the exception before Load reads its message. OK rebuilds the report just
' before sending so it includes any e-mail address typed in. When isAuth is false, the e-mail
' panel is shown, and leaving the address empty prompts before an anonymous send.
Imports PublicLib
Public Class frmError


    Dim ex As Exception

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        If Not modCommon.isAuth And Len(txtEMail.Text) = 0 Then
            ' Answering No leaves the dialog open with nothing sent.
            If MsgBox("Вы не указали обратного адреса, " & vbCrLf & "отправить анонимный отчет?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        GenerateText()

        ' The form closes only after a successful send; on failure it stays open so the user can
        ' try again.
        If SendError() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmError_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pnlEmail.Visible = Not isAuth

        lblError.Text = ex.Message
        GenerateText()
    End Sub

    Private Sub GenerateText()
        txtError.Text = "[APP INFO ver 3.0 RC 2]" & vbCrLf

        txtError.Text &= "Name: " & String.Format("{0} ({1})", Application.ProductName, Application.ProductVersion) & vbCrLf
        txtError.Text &= "Current culture: " & Application.CurrentCulture.ToString & vbCrLf
        ' Both the typed e-mail and UserName go into the report; the e-mail may be blank.
        txtError.Text &= "User name: " & txtEMail.Text & " " & UserName & vbCrLf

        txtError.Text &= vbCrLf & "-----------------------------------" & vbCrLf


        txtError.Text &= "[ERROR INFO]" & vbCrLf
        TraceError(ex)

        txtError.Text &= vbCrLf & "-----------------------------------" & vbCrLf

        txtError.Text &= "[SYSTEM INFO]" & vbCrLf
        txtError.Text &= "OS: " & Environment.OSVersion.ToString & vbCrLf
        txtError.Text &= "CLR: " & Environment.Version.ToString & vbCrLf

        txtError.Text &= vbCrLf & "-----------------------------------" & vbCrLf

        txtError.Text &= "[REF]" & vbCrLf

        ' Lists the assemblies referenced by the assembly containing this code, not every assembly
        ' loaded at runtime.
        For Each asn As System.Reflection.AssemblyName In System.Reflection.Assembly.GetExecutingAssembly.GetReferencedAssemblies()
            txtError.Text &= String.Format("{0} ({1})", asn.Name, asn.Version.ToString) & vbCrLf
        Next

    End Sub
    ''' <summary>
    ''' Recurses down the InnerException chain, outermost first, so a wrapper exception appears
    ''' before the exception it wraps.
    ''' </summary>
    Private Sub TraceError(ByVal ex As Exception)
        ' Each level writes only its own type, message and stack; ex.ToString would repeat the inner ones.
        txtError.Text &= ex.GetType.ToString & ": " & ex.Message & vbCrLf & ex.StackTrace & vbCrLf
        If ex.InnerException IsNot Nothing Then TraceError(ex.InnerException)
    End Sub

    Private Function SendError() As Boolean
        Dim dh As New DotNetHelp.dotNetHelpService.dotNetHelpService

        ' An exception from the service call is caught and reported the same way as a False
        ' result.
        Try
            If dh.SendError(UserName, txtError.Text) Then
                MsgBox("Отчет успешно отправлен")
                Return True
            Else
                MsgBox("Не удалось отправить отчет")
                Return False
            End If
        Catch ex As Exception
            MsgBox("Не удалось отправить отчет")
            Return False
        End Try
    End Function


    Public Sub New(ByVal e As Exception)

        ex = e

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

End Class
