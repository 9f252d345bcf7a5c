' Read-only record pairing an id and a name with a decimal value, an integer expiry figure and an
' integer assignment, all set once by the constructor; ToString returns the name.
Imports System.Data.OleDb

Public Class TipoSocio
    Private _id As Int32 = 0
    Private _nombre As String = String.Empty
    Private _valorOliveiro As Decimal = 0
    Private _caducidadOliveiro As Int32 = 0
    ''' <summary>
    ''' The zero defaults never survive, because the constructor always assigns every field.
    ''' </summary>
    Private _asignacion As Int32 = 0

    Sub New(ByVal id As Int32, ByVal nombre As String, ByVal valor As Decimal, ByVal caducidad As Int32, ByVal asignacion As Int32)
        _id = id
        _nombre = nombre
        _valorOliveiro = valor
        _caducidadOliveiro = caducidad
        _asignacion = asignacion
    End Sub

    Public ReadOnly Property ID As Int32
        Get
            Return _id
        End Get
    End Property

    Public ReadOnly Property Nombre As String
        Get
            Return _nombre
        End Get
    End Property

    Public ReadOnly Property ValorOliveiro As Decimal
        Get
            Return _valorOliveiro
        End Get
    End Property

    ''' <summary>
    ''' Returns _caducidadOliveiro, the constructor's caducidad argument; the property drops the
    ''' Oliveiro suffix that ValorOliveiro keeps.
    ''' </summary>
    Public ReadOnly Property Caducidad As Int32
        Get
            Return _caducidadOliveiro
        End Get
    End Property

    Public ReadOnly Property Asignacion As Int32
        Get
            Return _asignacion
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return _nombre
    End Function
End Class
