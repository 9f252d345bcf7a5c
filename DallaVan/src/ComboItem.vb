''' <summary>
''' Holds an integer id, a display name and an optional password. ToString returns only the name, so
''' a list control that shows its items through ToString displays the name while id and Password
''' stay reachable from the selected item.
''' </summary>
Public Class ComboItem
    Private _id As Integer = -1
    Public ReadOnly Property id As Integer
        Get
            Return _id
        End Get
    End Property

    Private _nombre As String = String.Empty
    Private _password As String = String.Empty

    Public Sub New(ByVal id As Integer, ByVal Nombre As String, Optional ByVal Password As String = "")
        _id = id
        _nombre = Nombre
        ' Password is an empty string when the constructor's third argument is omitted.
        _password = Password
    End Sub

    Public ReadOnly Property Password As String
        Get
            Return _password
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return _nombre
    End Function
End Class
