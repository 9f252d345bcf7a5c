''' <summary>
''' Groups the lines of an order together with three flags about them. Lineas creates its list on
''' first read, so it never returns Nothing. The flags are plain stored values and are not derived
''' from the lines, so whatever changes the lines must also set them.
''' </summary>
Public Class Comanda
    Private _lineasComanda As List(Of LineaComanda) = Nothing

    Public Property Lineas As List(Of LineaComanda)
        Get
            If _lineasComanda Is Nothing Then
                _lineasComanda = New List(Of LineaComanda)
            End If
            Return _lineasComanda
        End Get
        Set(value As List(Of LineaComanda))
            ' Assigning Nothing is allowed; the next read of Lineas replaces it with a new empty
            ' list.
            _lineasComanda = value
        End Set
    End Property

    Private _tieneGrupos As Boolean = False
    Public Property TieneGrupos As Boolean
        Get
            Return _tieneGrupos
        End Get
        Set(ByVal value As Boolean)
            _tieneGrupos = value
        End Set
    End Property

    Private _tieneMenus As Boolean = False
    Public Property TieneMenus As Boolean
        Get
            Return _tieneMenus
        End Get
        Set(ByVal value As Boolean)
            _tieneMenus = value
        End Set
    End Property


    Private _tieneArticulosPorPesar As Boolean = False
    Public Property TieneArticulosPorPesar As Boolean
        Get
            Return _tieneArticulosPorPesar
        End Get
        Set(ByVal value As Boolean)
            _tieneArticulosPorPesar = value
        End Set
    End Property

End Class
