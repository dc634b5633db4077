''' <summary>
''' Shows a dialog for picking one row from the Documents table of the shared local dataset, which
''' is bound through BSDocs to the Content list. The NavOnly flag limits the list either to types 1
''' and 2, or to type 3 rows that also pass GenerateFilter. Deleted rows are always hidden, and
''' search text typed into Content narrows the list further. Moving the selection stores the row's
''' Guid and shows its name. OK closes with OK only once a document has been picked.
''' </summary>
Public Class FrmSelectDoc

    Public ReturnValue As System.Guid

    Public Sub New()
        Me.New(False)
    End Sub
    Public Sub New(NavOnly As Boolean)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.NavOnly = NavOnly
        DS = Common.DSLocal
    End Sub

    Public DocTitle As String

    Private NavOnly As Boolean
    Private DS As DSLocal

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' ReturnValue starts as an empty Guid, so this only passes after a row has been selected.
        If ReturnValue <> Nothing Then
            DocTitle = TxtName.Text
            DialogResult = Windows.Forms.DialogResult.OK
        Else
            DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Private Sub FrmSelectDoc_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If NavOnly Then
            BSDocs.Filter = "(Type=1 or Type=2) and deleted=0"
        Else
            ' The condition from GenerateFilter is put in parentheses so that its own "or" parts
            ' cannot bind to the type and deleted tests.
            BSDocs.Filter = "(" + GenerateFilter() + ") and type=3 and deleted=0"
        End If

        BSDocs.DataSource = DS
        BSDocs.DataMember = "Documents"

        Content.ItemsImageList = GetCommonImageList()
        ' The form is shown before the gradient is drawn, and the bitmap takes the form's current
        ' size.
        Show()
        Dim bmp As New Bitmap(Width, Height, Imaging.PixelFormat.Format32bppArgb)
        FillGradient(bmp, SystemColors.Window, SystemColors.Control, Drawing2D.LinearGradientMode.ForwardDiagonal)
        BackgroundImage = bmp
        Content.Focus()
    End Sub

    Private Sub Content_FilterChanged(ByVal NewFilter As String) Handles Content.FilterChanged
        ' Quotes are doubled so a name like O'Neil stays inside the literal, and *, %, [ and ] are
        ' bracketed so they match themselves. The * wildcards match the search text anywhere in the
        ' name. The types are those that Load lists.
        BSDocs.Filter = " deleted=0 and " & IIf(NavOnly, "(Type=1 or Type=2)", "(" & GenerateFilter() & ") and type=3") & _
                        IIf(Len(NewFilter) > 0, " and name like '*" & Replace(System.Text.RegularExpressions.Regex.Replace(NewFilter, "[*%\[\]]", "[$0]"), "'", "''") & "*'", "")

    End Sub

    Private Sub Content_PositionChanged() Handles Content.PositionChanged
        ' If the cast or the lookup throws, the error is ignored. ReturnValue may then already
        ' hold the new ID while TxtName still shows the earlier name.
        Try
            If Content.SelectedIndex >= 0 Then
                ReturnValue = CType(Content.SelectedValue, System.Guid)
                TxtName.Text = DS.Documents.FindByID(ReturnValue).Name
            End If
        Catch
        End Try
    End Sub

    Public Function GetName() As String
        Return TxtName.Text
    End Function
    ''' <summary>
    ''' The ID is returned as the Guid's default string form.
    ''' </summary>
    Public Function GetID() As String
        Return ReturnValue.ToString
    End Function

End Class
