''' <summary>
''' Pairs an integer value with a description string; with no ToString override, a list box shows
''' the type name unless DisplayMember is set to Description.
''' </summary>
Public Class ListBoxItem

    Private _value As Integer = 0
    Private _description As String = String.Empty

    Public Property Value() As Integer
        Get
            Return _value
        End Get
        Set(ByVal value As Integer)
            _value = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal value As String)
            _description = value
        End Set
    End Property

    Public Sub New(ByVal value As Integer, ByVal description As String)
        _value = value
        _description = description
    End Sub

End Class
