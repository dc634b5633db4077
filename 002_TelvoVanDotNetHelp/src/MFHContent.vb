' Shows data-bound rows as items in LB, each with a title, publishing author, created and modified
' dates, and an icon picked from the row's flags. SetItemsCore rebuilds every item from the bound
' rows, and SetItemCore rewrites one item in place. Selection changes go out as PositionChanged,
' while mouse and key actions also raise UserPositionChanged with the index the user reached.
' Typing in the quick-search box only raises FilterChanged with the trimmed text, so the handler
' does the filtering and rebinds.
Imports System.ComponentModel

Public Class MFHContent
    Inherits ListControl

    ''' <summary>
    ''' Filled only by SetItemsCore, which maps "D" plus each row's ValueMember text to that row's
    ''' item, so ValueMember 42 gives key "D42".
    ''' </summary>
    Private collDocumListKeys As Collection
    ''' <summary>
    ''' PositionChanged follows every selection change, including ones made through SelectedIndex,
    ''' while UserPositionChanged comes only from mouse and key handlers.
    ''' </summary>
    Public Event PositionChanged()
    Public Event UserPositionChanged(ByVal NewPosition As Integer)
    Public Event FilterChanged(ByVal NewFilter As String)

    Private vCurAuthorName As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Depends on the item already having the three subitems that SetItemsCore adds, so index must
    ''' refer to an existing item in LB.
    ''' </summary>
    Protected Overrides Sub SetItemCore(ByVal index As Integer, ByVal value As Object)
        Dim DRV As DataRowView, RecID As Guid
        DRV = value
        RecID = CType(IIf(DRV("ID") Is DBNull.Value, Nothing, DRV("ID")), System.Guid)
        ' Each DBNull column falls back to a default, so a row whose Deleted is DBNull passes
        ' False to GetItemIcon.
        Dim AllowPub As Boolean = IIf(DRV("AllowPub") Is System.DBNull.Value, False, DRV("AllowPub"))
        Dim Deleted As Boolean = IIf(DRV("Deleted") Is System.DBNull.Value, False, DRV("Deleted"))
        Dim _PubAuthor As String = IIf(DRV("PubAuthor") Is System.DBNull.Value, "", DRV("PubAuthor"))
        Dim _WasPubed As Boolean = IIf(DRV("WasPubed") Is System.DBNull.Value, False, DRV("WasPubed"))
        Dim vType As Integer = IIf(DRV("Type") Is System.DBNull.Value, 0, DRV("Type"))

        ' Subitems 1 to 3 are author, created date and modified date, the order SetItemsCore adds
        ' them in.
        LB.Items(index).Text = DRV(Me.DisplayMember)
        LB.Items(index).SubItems(1).Text = _PubAuthor
        LB.Items(index).SubItems(2).Text = IIf(DRV("DateCreate") Is System.DBNull.Value, "", DRV("DateCreate"))
        LB.Items(index).SubItems(3).Text = IIf(DRV("DateModify") Is System.DBNull.Value, "", DRV("DateModify"))
        LB.Items(index).ImageIndex = Common.GetItemIcon(_PubAuthor, AllowPub, Deleted, _WasPubed, vType)
    End Sub


    ''' <summary>
    ''' Items are added in list order, so item n shows bound row n, which SelectedIndex and
    ''' SetItemCore rely on.
    ''' </summary>
    Protected Overrides Sub SetItemsCore(ByVal items As IList)
        LB.Items.Clear()
        collDocumListKeys = Nothing
        collDocumListKeys = New Collection
        Dim n As Integer, DRV As DataRowView, NewItem As ListViewItem
        For n = 0 To items.Count - 1
            DRV = items(n)
            ' A DBNull title shows as empty text.
            If DRV.Item(Me.DisplayMember) Is System.DBNull.Value Then
                NewItem = LB.Items.Add("")
            Else
                NewItem = LB.Items.Add(CStr(DRV.Item(Me.DisplayMember)))
            End If
            ' Collection keys must be unique and this Add sits outside the Try, so a duplicate
            ' ValueMember throws and ends the loop with the items added so far.
            collDocumListKeys.Add(NewItem, "D" & DRV.Item(Me.ValueMember).ToString)
            ' If a column can't be read, for example when the row lacks it, a message box appears
            ' and the loop goes on with the next row, keeping only the subitems added before the
            ' error.
            Try
                Dim RecID As Guid
                RecID = CType(IIf(DRV("ID") Is DBNull.Value, Nothing, DRV("ID")), System.Guid)
                Dim AllowPub As Boolean = IIf(DRV("AllowPub") Is System.DBNull.Value, False, DRV("AllowPub"))
                Dim Deleted As Boolean = IIf(DRV("Deleted") Is System.DBNull.Value, False, DRV("Deleted"))
                Dim _PubAuthor As String = IIf(DRV("PubAuthor") Is System.DBNull.Value, "", DRV("PubAuthor"))
                Dim _WasPubed As Boolean = IIf(DRV("WasPubed") Is System.DBNull.Value, False, DRV("WasPubed"))
                Dim vType As Integer = IIf(DRV("Type") Is System.DBNull.Value, 0, DRV("Type"))

                NewItem.ImageIndex = Common.GetItemIcon(_PubAuthor, AllowPub, Deleted, _WasPubed, vType)

                NewItem.SubItems.Add(_PubAuthor)
                NewItem.SubItems.Add(CStr(IIf(DRV("DateCreate") Is System.DBNull.Value, "", DRV("DateCreate"))))
                NewItem.SubItems.Add(CStr(IIf(DRV("DateModify") Is System.DBNull.Value, "", DRV("DateModify"))))
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Hidden from the property grid; the getter gives the first selected index, or -1.
    ''' </summary>
    <Browsable(False)> _
    Public Overrides Property SelectedIndex() As Integer
        Get
            Return GetSelectedIndex()
        End Get
        Set(ByVal Value As Integer)
            ' With no items the setter does nothing at all; a negative value clears the selection,
            ' and selecting an item can also raise PositionChanged through LB_SelectedIndexChanged
            ' besides the raise below.
            If LB.Items.Count > 0 Then
                If Value >= 0 Then
                    LB.Items.Item(Value).Selected = True
                    LB.Items.Item(Value).EnsureVisible()
                Else
                    LB.SelectedItems.Clear()
                End If
                RaiseEvent PositionChanged()
            End If
        End Set
    End Property

    Protected Overrides Sub RefreshItem(ByVal index As Integer)
    End Sub

    ''' <summary>
    ''' Reports the item under the pointer at mouse-down, and clicks on empty space raise nothing.
    ''' </summary>
    Private Sub LB_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LB.MouseDown
        Dim LVI As ListViewItem
        LVI = LB.GetItemAt(e.X, e.Y)
        If Not LVI Is Nothing Then
            RaiseEvent UserPositionChanged(LVI.Index)
            LB.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Any key release reports the current first selected index, -1 when nothing is selected.
    ''' </summary>
    Private Sub LB_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LB.KeyUp
        RaiseEvent UserPositionChanged(GetSelectedIndex)
        LB.Focus()
    End Sub

    Private Function GetSelectedIndex() As Integer
        Dim SIC As ListView.SelectedIndexCollection
        SIC = LB.SelectedIndices
        If SIC.Count > 0 Then
            Return SIC.Item(0)
        Else
            Return -1
        End If
    End Function

    ''' <summary>
    ''' The same list serves both small and large icons, so the ImageIndex from GetItemIcon resolves
    ''' in either view.
    ''' </summary>
    Public Property ItemsImageList() As ImageList
        Get
            Return IL
        End Get
        Set(ByVal Value As ImageList)
            IL = Value
            LB.SmallImageList = IL
            LB.LargeImageList = IL
        End Set
    End Property

    <Bindable(True)> _
    Public Property CurAuthorName() As String
        Get
            Return vCurAuthorName
        End Get
        Set(ByVal Value As String)
            vCurAuthorName = Value
        End Set
    End Property

    ''' <summary>
    ''' Lets Up and Down move the selection one row while typing; nothing happens without a
    ''' selection, and movement stops at the first and last item.
    ''' </summary>
    Private Sub TxtQuickSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtQuickSearch.KeyUp
        If e.KeyData = Keys.Down Then
            If LB.SelectedItems.Count > 0 Then
                If LB.Items.Count - 1 > LB.SelectedItems(0).Index Then
                    LB.Items(LB.SelectedItems(0).Index + 1).Selected = True
                End If
            End If
        End If
        If e.KeyData = Keys.Up Then
            If LB.SelectedItems.Count > 0 Then
                If LB.SelectedItems(0).Index > 0 Then
                    LB.Items(LB.SelectedItems(0).Index - 1).Selected = True
                End If
            End If
        End If
    End Sub

    Private Sub TxtQuickSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtQuickSearch.TextChanged
        ' Text "  abc " is raised as "abc".
        RaiseEvent FilterChanged(Trim(TxtQuickSearch.Text))
    End Sub

    Private Sub LB_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB.SelectedIndexChanged
        RaiseEvent PositionChanged()
    End Sub

    Public ReadOnly Property Filter() As String
        Get
            Return Trim(TxtQuickSearch.Text)
        End Get
    End Property

    Public Property FilterVisible() As Boolean
        Get
            Return TxtQuickSearch.Visible
        End Get
        Set(ByVal Value As Boolean)
            TxtQuickSearch.Visible = Value
        End Set
    End Property

    Public Property TitleWidth() As Integer
        Get
            Return LB.Columns(0).Width
        End Get
        Set(ByVal Value As Integer)
            LB.Columns(0).Width = Value
        End Set
    End Property

    ''' <summary>
    ''' Passes focus to the search box so typing starts filtering at once.
    ''' </summary>
    Private Sub MFHContent_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        TxtQuickSearch.Focus()
    End Sub
End Class
