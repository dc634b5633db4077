''' <summary>
''' Keeps a browser-style history of visited items for two ToolStripSplitButtons. Hash holds entries
''' (id, title, saved scroll offsets) in visit order, and CurStep indexes the current one. Add drops
''' every entry after the current one before appending, so going back and then adding discards the
''' forward history. Back, Forward and RemoveCurrent move CurStep, refresh each button's Enabled
''' state and drop-down list, then raise JRNChange so the host can show that entry at its saved
''' scroll position. Both buttons must be passed to the constructor, since Clear touches them at
''' once.
''' </summary>
Public Class Journal
    ''' <summary>
    ''' Raised only by navigation and RemoveCurrent, never by Add.
    ''' </summary>
    Public Event JRNChange(ByVal ID As Guid, ByVal HScroll As Integer, ByVal VScroll As Integer)
    ''' <summary>
    ''' After Clear this is 0 with an empty list; Remove resets it to Count - 1, which is -1 on an
    ''' empty list.
    ''' </summary>
    Private CurStep As Integer
    WithEvents ButtonBackward As ToolStripSplitButton
    WithEvents ButtonForward As ToolStripSplitButton
    Private Structure JRN_Hash
        Public JRN_HID As Guid
        Public JRN_HTitle As String
        Public JRN_HLeft As Integer
        Public JRN_HTop As Integer

        Public Sub New(ByVal ID As Guid, ByVal NewTitle As String)
            Me.JRN_HID = ID
            Me.JRN_HTitle = NewTitle
        End Sub
    End Structure
    Private Hash As New List(Of JRN_Hash)

    Public Sub New(ByVal btnForward As ToolStripSplitButton, ByVal btnBackward As ToolStripSplitButton)
        ButtonBackward = btnBackward
        ButtonForward = btnForward
        Me.Clear()
    End Sub

    Public Sub Clear()
        Hash.Clear()
        CurStep = 0
        ButtonBackward.Enabled = False
        ButtonForward.Enabled = False
    End Sub

    Public Sub Add(ByVal NewID As Guid, ByVal NewTitle As String, ByVal HScroll As Integer, ByVal VScroll As Integer)
        Me.Remove()
        ' The scroll offsets go in through the initializer because the structure's constructor
        ' takes only the id and title.
        Hash.Add(New JRN_Hash(NewID, NewTitle) With {.JRN_HLeft = HScroll, .JRN_HTop = VScroll})
        CurStep = Hash.Count - 1
        ButtonBackward.Enabled = CanBack()
        ButtonForward.Enabled = CanForward()
        Me.MakeForwardMenu()
        Me.MakePreviousMenu()
    End Sub

    Public Sub Add(ByVal NewID As Guid, ByVal NewTitle As String)
        Me.Add(NewID, NewTitle, 0, 0)
    End Sub

    ''' <summary>
    ''' Truncates the forward history: with 5 entries and CurStep 2, RemoveRange(3, 2) leaves 3
    ''' entries and CurStep stays 2.
    ''' </summary>
    Private Sub Remove()
        If CurStep >= 0 Then
            If Hash.Count > 0 Then
                Hash.RemoveRange(CurStep + 1, Hash.Count - CurStep - 1)
            End If
        End If
        CurStep = Hash.Count - 1
    End Sub

    Public Sub RemoveCurrent()
        If CurStep >= 0 Then
            ' Drops the current entry and everything after it: with 5 entries and CurStep 2, two
            ' remain and CurStep becomes 1. If the list empties, CurStep is -1, no event is raised
            ' and the buttons keep their old state.
            If Hash.Count > 0 Then Hash.RemoveRange(CurStep, Hash.Count - CurStep)
        End If
        CurStep = Hash.Count - 1
        If CurStep >= 0 Then
            ButtonBackward.Enabled = CanBack()
            ButtonForward.Enabled = CanForward()
            Me.MakeForwardMenu()
            Me.MakePreviousMenu()
            RaiseEvent JRNChange(Me.CurID, Hash.Item(CurStep).JRN_HLeft, Hash.Item(CurStep).JRN_HTop)
        End If
    End Sub

    ''' <summary>
    ''' CanBack checks only that CurStep is above 0; the steps value from the drop-down is at most
    ''' CurStep because that menu lists only earlier entries.
    ''' </summary>
    Public Sub Back(ByVal steps As Integer)
        If CanBack() Then
            CurStep -= steps
            ButtonBackward.Enabled = CanBack()
            ButtonForward.Enabled = CanForward()
            Me.MakeForwardMenu()
            Me.MakePreviousMenu()
            RaiseEvent JRNChange(Me.CurID, Hash.Item(CurStep).JRN_HLeft, Hash.Item(CurStep).JRN_HTop)
        End If
    End Sub

    Public Sub Back()
        Me.Back(1)
    End Sub

    Public Sub Forward(ByVal steps As Integer)
        If CanForward() Then
            CurStep += steps
            ButtonBackward.Enabled = CanBack()
            ButtonForward.Enabled = CanForward()
            Me.MakeForwardMenu()
            Me.MakePreviousMenu()
            RaiseEvent JRNChange(Me.CurID, Hash.Item(CurStep).JRN_HLeft, Hash.Item(CurStep).JRN_HTop)
        End If
    End Sub

    Public Sub Forward()
        Me.Forward(1)
    End Sub

    Public Function CurID() As Guid
        Return Hash.Item(CurStep).JRN_HID
    End Function

    Public ReadOnly Property CurTitle() As String
        Get
            Return Hash.Item(CurStep).JRN_HTitle
        End Get
    End Property

    Public Function CanBack() As Boolean
        ' Otherwise the function falls through and returns the default False.
        If CurStep > 0 Then Return True
    End Function

    Public Function CanForward() As Boolean
        If CurStep < Hash.Count - 1 Then Return True
    End Function

    Public Sub MakePreviousMenu()
        Dim Count As Integer
        ButtonBackward.DropDown.Items.Clear()
        ' Lists earlier entries nearest first, stopping after the seventh item once Count passes
        ' 6.
        For J As Integer = CurStep - 1 To 0 Step -1
            ButtonBackward.DropDown.Items.Add(Hash.Item(J).JRN_HTitle, Nothing, AddressOf MenuJournalBackClick)
            Count += 1
            If Count > 6 Then Exit Sub
        Next J
    End Sub

    Public Sub MakeForwardMenu()
        Dim Count As Integer
        ButtonForward.DropDown.Items.Clear()
        For J As Integer = CurStep + 1 To Hash.Count - 1 Step 1
            ' The Tag holds the item's position, but the click handler works from IndexOf instead.
            ButtonForward.DropDown.Items.Add(Hash.Item(J).JRN_HTitle, Nothing, AddressOf MenuJournalForwardClick).Tag = Count
            Count += 1
            If Count > 6 Then Exit Sub
        Next J
    End Sub

    Private Sub MenuJournalBackClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Item 0 is the entry just before the current one, so clicking the third item (index 2)
        ' moves back 3 steps.
        Back(ButtonBackward.DropDown.Items.IndexOf(sender) + 1)
    End Sub

    Private Sub MenuJournalForwardClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Forward(ButtonForward.DropDown.Items.IndexOf(sender) + 1)
    End Sub


    Private Sub ButtonBackward_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBackward.ButtonClick
        Me.Back()
    End Sub

    Private Sub ButtonForward_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonForward.ButtonClick
        Me.Forward()
    End Sub
End Class
