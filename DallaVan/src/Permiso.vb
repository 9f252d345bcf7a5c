''' <summary>
''' Pairs an integer id with a name; only the id is a property, and ToString returns the name for
''' display.
''' </summary>
Public Class Permiso
    Private _id As Integer = -1
    Private _nombre As String = String.Empty
    Public ReadOnly Property id As Integer
        Get
            Return _id
        End Get
    End Property
    Public Sub New(id As Integer, Nombre As String)
        _id = id
        _nombre = Nombre
    End Sub
    Public Overrides Function ToString() As String
        Return _nombre
    End Function
End Class
