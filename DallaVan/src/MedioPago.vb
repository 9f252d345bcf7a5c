' Holds a read-only integer id and a name, both set only by the constructor; ToString returns the
' name, so anything that formats the object through ToString shows just the name.
Imports System.Data.OleDb

Public Class MedioPago
    Private _id As Integer = 0
    Private _nombre As String = String.Empty

    Sub New(ByVal id As Integer, ByVal Nombre As String)
        _id = id
        _nombre = Nombre
    End Sub

    Public ReadOnly Property [id] As Integer
        Get
            Return _id
        End Get
    End Property

    Public ReadOnly Property Nombre() As String
        Get
            Return _nombre
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return _nombre
    End Function

End Class
