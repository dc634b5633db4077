Imports TelvoVan.DotNetHelp

' Opens FrmInsertLink with an address (first argument), prints what it returns, then shows an MFLine.
Module Program
    ''' <summary>
    ''' Windows Forms dialogs need a single-threaded apartment on the main thread.
    ''' </summary>
    <STAThread>
    Sub Main(ByVal args As String())
        ' With no arguments, the dialog starts from a fixed sample address.
        Dim url As String = If(args.Length > 0, args(0), "http://example.com")
        Using dlg As New FrmInsertLink(url)
            dlg.NameLink = "Пример"
            ' Results are printed only when the dialog closes with OK; any other result counts as
            ' cancelled.
            If dlg.ShowDialog() = DialogResult.OK Then
                Console.WriteLine("ReturnValue: " & dlg.ReturnValue)
                Console.WriteLine("NameLink: " & dlg.NameLink)
            Else
                Console.WriteLine("Отменено")
            End If
        End Using
        Dim frm As New Form With {.Text = "MFLine", .ClientSize = New Size(300, 60)}
        Dim line As New MFLine With {.Location = New Point(10, 25), .Size = New Size(280, 6)}
        frm.Controls.Add(line)
        line.LineColor = Color.Blue
        ' Runs a message loop until the window is closed.
        Application.Run(frm)
    End Sub
End Module
