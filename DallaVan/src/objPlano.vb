' Read-only record of a plan entry holding an id, a name, a diner count, an active flag and a zone
' name, all fixed by the constructor.
Imports System.Data.OleDb

Public Class objPlano
    Private _id As Integer
    Private _nombre As String
    Private _comensales As Integer
    Private _activo As Boolean
    ''' <summary>
    ''' These fields have no initializers, so the strings stay Nothing until the constructor assigns
    ''' them.
    ''' </summary>
    Private _zona As String

    Sub New(ByVal id As Integer, ByVal nombre As String, ByVal comensales As Integer, ByVal activo As Boolean, ByVal zona As String)
        _id = id
        _nombre = nombre
        _comensales = comensales
        _activo = activo
        _zona = zona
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

    Public ReadOnly Property Zona() As String
        Get
            Return _zona
        End Get
    End Property

    Public ReadOnly Property Comensales As Integer
        Get
            Return _comensales
        End Get
    End Property

    Public ReadOnly Property Activo As Boolean
        Get
            Return _activo
        End Get
    End Property

    Public Overrides Function ToString() As String
        ' Zone comes first, then name: zona "Terraza" and nombre "Mesa 4" give "Terraza > Mesa 4",
        ' while a Nothing zona formats as empty and gives " > Mesa 4".
        Return String.Format("{0} > {1}", _zona, _nombre)
    End Function
End Class
