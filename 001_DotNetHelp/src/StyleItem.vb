''' <summary>
''' Pairs a display name with a string value. ToString returns the name, so list controls that call
''' ToString show the item by its name.
''' </summary>
Public Class StyleItem
    Private _Name As String
    Private _Value As String

    Public Sub New(ByVal name As String, ByVal value As String)
        Me.Name = name
        Me.Value = value
    End Sub

    Public Overrides Function ToString() As String
        Return Me.Name
    End Function

    Public Property Name() As String
        Set(ByVal value As String)
            _Name = value
        End Set
        Get
            Return _Name
        End Get
    End Property
    Public Property Value() As String
        Set(ByVal value As String)
            _Value = value
        End Set
        Get
            Return _Value
        End Get
    End Property
End Class

''' <summary>
''' Keeps the sender and an event string in private fields, and this class has no member that
''' returns them.
''' </summary>
Public Class objectEventArgs
    Inherits EventArgs

    Private Obj As Object
    Private EventString As String

    Public Sub New(ByVal sender As Object, ByVal EventString As String)
        Me.Obj = sender
        Me.EventString = EventString
    End Sub

End Class
