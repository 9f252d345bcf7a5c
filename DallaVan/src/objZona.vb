' Read-only description of a zone holding an id, a name, the id and name of its active plan, a
' diner count, a tariff number and a canon flag, all fixed by the constructor. ToString returns
' only the name.
Imports System.Data.OleDb

Public Class objZona
    Private _id As Integer
    Private _nombre As String
    Private _nombrePlanoActivo As String
    Private _planoActivo As Integer
    Private _comensales As Integer
    Private _tarifa As Integer
    Private _canon As Boolean

    Sub New(ByVal id As Integer, ByVal Nombre As String, ByVal NombrePlanoActivo As String, ByVal PlanoActivo As Integer, ByVal Comensales As Integer, ByVal Tarifa As Integer,
            ByVal Canon As Boolean)
        _id = id
        _nombre = Nombre
        _nombrePlanoActivo = NombrePlanoActivo
        _planoActivo = PlanoActivo
        _comensales = Comensales
        _tarifa = Tarifa
        _canon = Canon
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

    ''' <summary>
    ''' Returns _nombrePlanoActivo. This and PlanoActivo arrive as separate arguments, and nothing
    ''' checks that they refer to the same plan.
    ''' </summary>
    Public ReadOnly Property NombrePlano() As String
        Get
            Return _nombrePlanoActivo
        End Get
    End Property

    Public ReadOnly Property PlanoActivo() As Integer
        Get
            Return _planoActivo
        End Get
    End Property

    Public ReadOnly Property Comensales() As Integer
        Get
            Return _comensales
        End Get
    End Property

    ''' <summary>
    ''' Held exactly as passed, with no range check.
    ''' </summary>
    Public ReadOnly Property Tarifa() As Integer
        Get
            Return _tarifa
        End Get
    End Property

    ''' <summary>
    ''' Only a stored flag; this class computes no canon amount.
    ''' </summary>
    Public ReadOnly Property Canon() As Boolean
        Get
            Return _canon
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return _nombre
    End Function

End Class
