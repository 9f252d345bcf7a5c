''' <summary>
''' Restaurant and zone of this installation. Both ids stay -1 until assigned.
''' </summary>
Public Class clsInstalacion

    ''' <summary>
    ''' Both ids use -1, never 0, to mean unassigned.
    ''' </summary>
    Private _idRestaurante As Integer = -1
    Private _idZona As Integer = -1
    Private _nombreRestaurante As String = String.Empty
    Private _nombreZona As String = String.Empty

    ''' <summary>
    ''' The properties do no checking. Nothing ties a name to its id, so each pair must be set
    ''' together to stay consistent.
    ''' </summary>
    Public Property idRestaurante() As Integer
        Get
            Return _idRestaurante
        End Get
        Set(ByVal value As Integer)
            _idRestaurante = value
        End Set
    End Property

    Public Property idZona() As Integer
        Get
            Return _idZona
        End Get
        Set(ByVal value As Integer)
            _idZona = value
        End Set
    End Property

    Public Property NombreRestaurante() As String
        Get
            Return _nombreRestaurante
        End Get
        Set(ByVal value As String)
            _nombreRestaurante = value
        End Set
    End Property

    Public Property NombreZona() As String
        Get
            Return _nombreZona
        End Get
        Set(ByVal value As String)
            _nombreZona = value
        End Set
    End Property

End Class
