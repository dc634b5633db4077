''' <summary>
''' Edits the proxy options. The load handler copies the modCommon proxy properties into the
''' controls, and OK writes them back, saves My.Settings, then closes with OK.
''' </summary>
Public Class frmSettings

    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ChkUseProxy.Checked = useProxy
        TxtProxyHost.Text = proxyHost
        NumProxyPort.Value = proxyPort
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        useProxy = ChkUseProxy.Checked
        proxyHost = TxtProxyHost.Text
        proxyPort = NumProxyPort.Value
        My.Settings.Save()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
