Imports System.Windows.Forms
Imports TelvoVan.DotNetHelp

' FrmInsertLink's scheme rules, run through the shown form (Load and CBType events).
Public Class FrmInsertLinkTests
    ''' <summary>
    ''' The form is shown so its Load handler runs and CBType's selection events fire.
    ''' </summary>
    Private Function Shown(ByVal url As String) As FrmInsertLink
        Dim f As New FrmInsertLink(url)
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub KnownPrefixSelectsItsScheme()
        ' The prefix matches regardless of case: "MAILTO:" selects "mailto:".
        Using f = Shown("MAILTO:a@b.ru")
            Assert.Equal("mailto:", CType(f.Controls("CBType"), ComboBox).SelectedItem)
            Assert.NotNull(f.BackgroundImage) ' the gradient, also for an address given
        End Using
    End Sub

    <Fact>
    Public Sub SwitchingSchemeReplacesPrefix()
        Using f = Shown("http://x.ru")
            Dim cb = CType(f.Controls("CBType"), ComboBox)
            cb.SelectedIndex = 9
            Assert.Equal("//x.ru", f.Controls("TxtLink").Text)
            cb.SelectedIndex = 1
            CType(f.Controls("BtnOK"), Button).PerformClick()
            Assert.Equal("https://x.ru", f.ReturnValue)
        End Using
    End Sub

    <Fact>
    Public Sub EmptyAddressStartsOnFile()
        ' An empty address selects "file:" and puts that prefix alone in the text box.
        Using f = Shown("")
            Assert.Equal("file:", CType(f.Controls("CBType"), ComboBox).SelectedItem)
            Assert.Equal("file:", f.Controls("TxtLink").Text)
        End Using
    End Sub
End Class
