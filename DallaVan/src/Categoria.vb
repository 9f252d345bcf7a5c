''' <summary>
''' Represents one category, built either from given values or by loading it by ID through
''' db.GetCategoria. All properties are read-only, and ToString returns the name, so the category
''' displays as its name wherever ToString is used.
''' </summary>
Public Class Categoria
    Private _ID As Integer
    Private _Nombre As String
    Private _Padre As Integer
    Private _Imagen() As Byte
    Private _Hijos As Integer
    Public Sub New(ByVal ID As Integer, ByVal Nombre As String, Optional ByVal Padre As Integer = 0, Optional ByVal Imagen() As Byte = Nothing, Optional ByVal Hijos As Integer = 0)
        _ID = ID
        _Nombre = Nombre
        _Padre = Padre
        _Imagen = Imagen
        _Hijos = Hijos
    End Sub
    Public Sub New(ByVal ID As Integer)
        Dim tabla As DataTable = db.GetCategoria(ID)
        ' Fields are filled only when exactly one row comes back. Otherwise ID stays 0 and Nombre
        ' stays Nothing, so ToString returns Nothing.
        If tabla.Rows.Count = 1 Then
            _ID = ID
            _Nombre = tabla.Rows(0)("Nombre").ToString
            ' These columns are converted implicitly, so a DBNull in idPadre, Imagen or
            ' SubCategorias throws InvalidCastException.
            _Padre = tabla.Rows(0)("idPadre")
            _Imagen = tabla.Rows(0)("Imagen")
            _Hijos = tabla.Rows(0)("SubCategorias")
        End If
    End Sub
    Public ReadOnly Property ID As Integer
        Get
            Return _ID
        End Get
    End Property
    Public ReadOnly Property Nombre As String
        Get
            Return _Nombre
        End Get
    End Property
    Public ReadOnly Property Padre As Integer
        Get
            Return _Padre
        End Get
    End Property
    Public ReadOnly Property Hijos As Integer
        Get
            Return _Hijos
        End Get
    End Property
    Public ReadOnly Property Imagen As Byte()
        Get
            Return _Imagen
        End Get
    End Property
    Public Overrides Function ToString() As String
        Return _Nombre
    End Function
End Class
