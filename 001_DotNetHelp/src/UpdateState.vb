''' <summary>
''' Journal of the publish and update steps over a ListView: one item per message, an entry by key
''' carries a state.
''' </summary>
Public Class UpdateState

    Public Enum msgType
        Info
        Errors
        Pub
        Update
    End Enum

    Public Enum State
        executing
        finished
        done
        haserror
    End Enum

    ''' <summary>
    ''' Raised when a state is set and no entry is still executing.
    ''' </summary>
    Public Event OperationSuccess(ByVal hasErrors As Boolean)

    Public PubListItem As ListViewItem
    Public DownloadsListItem As ListViewItem

    Private LV As ListView
    Private Entries As New Dictionary(Of String, ListViewItem)

    Public Sub New(ByVal LV As ListView)
        Me.LV = LV
    End Sub

    ''' <summary>
    ''' The item becomes the entry of its key unless that key's entry is still executing.
    ''' </summary>
    Public Function AddMessage(ByVal key As String, ByVal text As String, ByVal stateText As String, ByVal type As msgType) As ListViewItem
        Dim it As New ListViewItem(New String() {text, stateText}, ImageKey(type), LV.Groups(If(type = msgType.Errors, "info", type.ToString.ToLower)))
        it.Name = key
        LV.Items.Add(it)
        If Not Entries.ContainsKey(key) OrElse Entries(key).ListView Is Nothing OrElse Not State.executing.Equals(Entries(key).Tag) Then
            Entries(key) = it
        End If
        it.EnsureVisible()
        Return it
    End Function

    Public Sub SetState(ByVal key As String, ByVal text As String, ByVal stateText As String, ByVal type As msgType, ByVal value As State)
        If Entries.ContainsKey(key) Then
            Entries(key).Text = text
            Entries(key).SubItems(1).Text = stateText
            Entries(key).ImageKey = ImageKey(type)
        End If
        SetState(key, value)
    End Sub

    Public Sub SetState(ByVal key As String, ByVal value As State)
        If Entries.ContainsKey(key) Then Entries(key).Tag = value
        Dim hasErrors As Boolean
        For Each it As ListViewItem In LV.Items
            If State.executing.Equals(it.Tag) Then Exit Sub
            hasErrors = hasErrors Or State.haserror.Equals(it.Tag) Or it.ImageKey = "error"
        Next
        RaiseEvent OperationSuccess(hasErrors)
    End Sub

    Private Function ImageKey(ByVal type As msgType) As String
        Select Case type
            Case msgType.Errors
                Return "error"
            Case msgType.Pub
                Return "pub"
            Case msgType.Update
                Return "down"
        End Select
        Return "info"
    End Function

End Class
