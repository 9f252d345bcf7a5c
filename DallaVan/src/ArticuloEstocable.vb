''' <summary>
''' A stockable article in the article combos: a base article (idArticuloFormato 0) or a sale
''' format (idArticuloFormato > 0). The combo shows its description.
''' </summary>
Public Class ArticuloEstocable
    Private _idArticulo As Integer
    Private _idArticuloFormato As Integer
    Private _descripcion As String
    Private _tipo As String
    Private _foto As Byte()

    Public Sub New(ByVal idArticulo As Integer, ByVal idArticuloFormato As Integer, ByVal Descripcion As String, ByVal Tipo As String, ByVal Foto As Object)
        _idArticulo = idArticulo
        _idArticuloFormato = idArticuloFormato
        _descripcion = Descripcion
        _tipo = Tipo
        _foto = TryCast(Foto, Byte())
    End Sub

    Public ReadOnly Property idArticulo As Integer
        Get
            Return _idArticulo
        End Get
    End Property

    Public ReadOnly Property idArticuloFormato As Integer
        Get
            Return _idArticuloFormato
        End Get
    End Property

    Public ReadOnly Property Descripcion As String
        Get
            Return _descripcion
        End Get
    End Property

    ''' <summary>
    ''' The article's Clasificacion text, e.g. "Artículo de venta directa".
    ''' </summary>
    Public ReadOnly Property Tipo As String
        Get
            Return _tipo
        End Get
    End Property

    Public ReadOnly Property Foto As Byte()
        Get
            Return _foto
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return _descripcion
    End Function
End Class
