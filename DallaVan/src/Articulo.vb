''' <summary>
''' Holds one article's data as an immutable record. The constructor copies every argument into a
''' private field, and each property just returns its field, so an instance never changes once
''' built. The nested TipoArticulo enum types the Tipo property. The constructor takes tipo as a
''' plain Integer and converts it implicitly, so nothing checks that the value names a member.
''' Prices come as four separate Decimal tariffs, and the photo is kept as a raw byte array.
''' </summary>
Public Class Articulo
    ''' <summary>
    ''' Members are numbered from 1, so the default TipoArticulo value of 0 matches no named member.
    ''' Because each number is written out, reordering the lines does not change any member's value.
    ''' </summary>
    Public Enum TipoArticulo
        VentaDirecta = 1
        Consumo = 2
        Kit = 3
        KitStock = 4
        Elaboracion = 5
        Menu=6
    End Enum
    ''' <summary>
    ''' All nineteen arguments are positional, and many share a type: four Strings, seven Integers
    ''' and five Decimals, four of the Decimals in a row. Swapped arguments therefore compile
    ''' without complaint and can only be caught by checking each call against this order.
    ''' </summary>
    Public Sub New(ByVal id As Integer, _
                   ByVal id_articulo As Integer, _
                   ByVal referencia As String, _
                   ByVal descripcion As String, _
                   ByVal descripciontpv As String, _
                   ByVal unidades As Integer, _
                   ByVal formato As Integer, _
                   ByVal tarifa1 As Decimal, _
                   ByVal tarifa2 As Decimal, _
                   ByVal tarifa3 As Decimal, _
                   ByVal tarifa4 As Decimal, _
                   ByVal rendimiento As Integer, _
                   ByVal foto As Byte(), _
                   ByVal categoria As Integer, _
                   ByVal impuesto As Decimal, _
                   ByVal nombreImpuesto As String, _
                   ByVal tipo As Integer, _
                   ByVal barra As Boolean, _
                   ByVal cocina As Boolean)
        _id = id
        _id_articulo = id_articulo
        _referencia = referencia
        _descripcion = descripcion
        _descripcionTPV = descripciontpv
        _unidades = unidades
        _formato = formato
        _tarifa1 = tarifa1
        _tarifa2 = tarifa2
        _tarifa3 = tarifa3
        _tarifa4 = tarifa4
        _rendimiento = rendimiento
        ' Only the array reference is stored, so the caller and the Foto property share one array,
        ' and changes to its bytes through either are seen by both. Nothing is kept as Nothing.
        _foto = foto
        _categoria = categoria
        _impuesto = impuesto
        _nombreImpuesto = nombreImpuesto
        ' The conversion from Integer to the enum is implicit and unchecked. A value such as 7 is
        ' stored as it is, and Tipo then returns an unnamed TipoArticulo.
        _tipo = tipo
        _barra = barra
        _cocina = cocina
    End Sub
    Private _id As Integer
    Private _id_articulo As Integer
    Private _referencia As String
    Private _descripcion As String
    Private _descripcionTPV As String
    Private _unidades As Integer
    Private _formato As Integer
    Private _tarifa1 As Decimal
    Private _tarifa2 As Decimal
    Private _tarifa3 As Decimal
    Private _tarifa4 As Decimal
    Private _rendimiento As Integer
    Private _foto As Byte()
    Private _categoria As Integer
    Private _impuesto As Decimal
    Private _nombreImpuesto As String
    Private _tipo As TipoArticulo
    Private _barra As Boolean = False
    Private _cocina As Boolean = False

    Public ReadOnly Property ID As Integer
        Get
            Return _id
        End Get
    End Property
    Public ReadOnly Property Tipo As TipoArticulo
        Get
            Return _tipo
        End Get
    End Property
    Public ReadOnly Property ID_Articulo As Integer
        Get
            Return _id_articulo
        End Get
    End Property
    Public ReadOnly Property Referencia As String
        Get
            Return _referencia
        End Get
    End Property
    Public ReadOnly Property Descripcion As String
        Get
            Return _descripcion
        End Get
    End Property
    Public ReadOnly Property DescripcionTPV As String
        Get
            Return _descripcionTPV
        End Get
    End Property
    Public ReadOnly Property Unidades As Integer
        Get
            Return _unidades
        End Get
    End Property
    Public ReadOnly Property Formato As Integer
        Get
            Return _formato
        End Get
    End Property
    Public ReadOnly Property Tarifa1 As Decimal
        Get
            Return _tarifa1
        End Get
    End Property
    Public ReadOnly Property Tarifa2 As Decimal
        Get
            Return _tarifa2
        End Get
    End Property
    Public ReadOnly Property Tarifa3 As Decimal
        Get
            Return _tarifa3
        End Get
    End Property
    Public ReadOnly Property Tarifa4 As Decimal
        Get
            Return _tarifa4
        End Get
    End Property
    Public ReadOnly Property Impuesto As Decimal
        Get
            Return _impuesto
        End Get
    End Property
    Public ReadOnly Property NombreImpuesto As String
        Get
            Return _nombreImpuesto
        End Get
    End Property
    Public ReadOnly Property Rendimiento As Integer
        Get
            Return _rendimiento
        End Get
    End Property
    Public ReadOnly Property Foto As Byte()
        Get
            Return _foto
        End Get
    End Property
    Public ReadOnly Property Categoria As Integer
        Get
            Return _categoria
        End Get
    End Property
    Public ReadOnly Property Barra As Boolean
        Get
            Return _barra
        End Get
    End Property
    Public ReadOnly Property Cocina As Boolean
        Get
            Return _cocina
        End Get
    End Property
End Class
