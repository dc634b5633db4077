''' <summary>
''' Shows a dialog for editing a link's URL and display name, keeping the scheme combo box and the
''' URL text in step. Load fills the combo box and a parallel Values array, then picks the entry
''' whose prefix the URL starts with. Changing the entry swaps the URL's prefix for the new one. OK
''' copies the text into ReturnValue, and NameLink reads or sets the name box.
''' </summary>
Public Class FrmInsertLink

    Public Sub New(Optional ByVal URL As String = "")
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        If Len(URL) > 0 Then
            TxtLink.Text = URL
        End If
    End Sub

    Public ReturnValue As String
    Public DocTitle As String
    Private Values As String()
    Private Sub FrmInsertLink_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CBType.Items.AddRange(New Object() {"http:", "https:", "file:", "ftp:", "gopher:", "mailto:", "news:", "telnet:", "wais:", "(Other)"})
        ' Values lines up with the combo box items by index. Its empty last entry stands for
        ' "(Other)" and matches any text.
        Values = New String() {"http:", "https:", "file:", "ftp:", "gopher:", "mailto:", "news:", "telnet:", "wais:", ""}
        ' The background comes first: a known prefix below returns early.
        Dim bmp As New Bitmap(Width, Height, Imaging.PixelFormat.Format32bppArgb)
        FillGradient(bmp, SystemColors.Window, SystemColors.Control, Drawing2D.LinearGradientMode.ForwardDiagonal)
        BackgroundImage = bmp
        If Len(TxtLink.Text) > 0 Then
            Dim i As Integer
            For i = 0 To Values.Length - 1
                If LCase(TxtLink.Text).StartsWith(Values(i)) Then
                    CBType.SelectedIndex = i
                    Return
                End If
            Next
            CBType.SelectedIndex = Values.Length - 1
        Else
            ' An empty URL starts on "file:".
            CBType.SelectedIndex = 2
        End If

    End Sub

    Private Sub CBType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBType.SelectedIndexChanged
        Dim NewValue As String = Values(CBType.SelectedIndex)
        Dim i As Integer
        For i = 0 To Values.Length - 1
            If LCase(TxtLink.Text).StartsWith(Values(i)) Then
                TxtLink.Text = TxtLink.Text.Substring(Len(Values(i)))
            End If
        Next
        TxtLink.Text = NewValue & TxtLink.Text
        TxtLink.Focus()
        TxtLink.Select(Len(NewValue), Len(TxtLink.Text) - Len(NewValue))
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ReturnValue = TxtLink.Text
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Public Property NameLink() As String
        Get
            Return txtName.Text
        End Get
        Set(ByVal Value As String)
            txtName.Text = Value
        End Set
    End Property
End Class
