Imports System.IO
''' <summary>
''' Restaurant and terminal settings: company, store, printers, ticket footer and logo. Numbers
''' default to 0, texts to empty strings, and the logo to Nothing.
''' </summary>
Public Class ConfigObject
    ''' <summary>
    ''' Each Integer field holds whatever its setter last received. No setter checks range or sign,
    ''' so a zero can mean either that nothing was assigned or that zero was assigned, and callers
    ''' cannot tell the two apart.
    ''' </summary>
    Private _idEmpresa As Integer = 0
    Private _idAlmacen As Integer = 0
    Private _idRestaurante As Integer = 0
    Private _tipoAcceso As Integer = 0
    Private _tiempoBloqueo As Integer = 0
    ''' <summary>
    ''' DiferenciaHoraria takes negative values as readily as positive ones; setting -2 stores -2
    ''' and returns -2 unchanged.
    ''' </summary>
    Private _diferenciaHoraria As Integer = 0
    Private _formatoHora As Integer = 0
    ''' <summary>
    ''' Decimal keeps the amount exactly as assigned with no rounding, so a value such as 12.345
    ''' comes back from Efectivo as 12.345.
    ''' </summary>
    Private _efectivo As Decimal = 0
    ''' <summary>
    ''' Both Boolean flags start False and stay that way until their setters run.
    ''' </summary>
    Private _activo As Boolean = False
    Private _impuestosIncluidos As Boolean = False

    ''' <summary>
    ''' The empty-string defaults hold only until a setter runs. Each String setter stores its value
    ''' as given, so assigning Nothing makes the matching getter return Nothing rather than an empty
    ''' string.
    ''' </summary>
    Private _nombreEmpresa As String = String.Empty
    Private _nombreRestaurante As String = String.Empty
    ''' <summary>
    ''' The three address lines are separate fields, and this class never joins them. Setting
    ''' DireccionRestaurante leaves the second and third lines as they were.
    ''' </summary>
    Private _direccionRestaurante As String = String.Empty
    Private _direccionRestaurante2 As String = String.Empty
    Private _direccionRestaurante3 As String = String.Empty
    Private _cifRestaurante As String = String.Empty
    Private _nombreTPV As String = String.Empty
    Private _hddserial As String = String.Empty
    Private _adminPass As String = String.Empty
    ''' <summary>
    ''' The three printer names are independent. Setting Impresora does not fill ImpresoraBarra or
    ''' ImpresoraCocina, which stay empty unless set on their own.
    ''' </summary>
    Private _impresora As String = String.Empty
    Private _impresoraBarra As String = String.Empty
    Private _impresoraCocina As String = String.Empty
    Private _pieDeTicket As String = String.Empty
    ''' <summary>
    ''' Only SetLogotipo writes this field, and no property setter reaches it.
    ''' </summary>
    Private _logotipo As Image = Nothing
#Region "Propiedades"
    ''' <summary>
    ''' Every property in this region passes straight through to its backing field. Reading one
    ''' returns exactly the last value written, and the object does no conversion or validation.
    ''' </summary>
    Public Property IdEmpresa As Integer
        Get
            Return _idEmpresa
        End Get
        Set(ByVal value As Integer)
            _idEmpresa = value
        End Set
    End Property

    Public Property IdAlmacen As Integer
        Get
            Return _idAlmacen
        End Get
        Set(ByVal value As Integer)
            _idAlmacen = value
        End Set
    End Property

    Public Property IdRestaurante As Integer
        Get
            Return _idRestaurante
        End Get
        Set(ByVal value As Integer)
            _idRestaurante = value
        End Set
    End Property

    Public Property TipoAcceso As Integer
        Get
            Return _tipoAcceso
        End Get
        Set(ByVal value As Integer)
            _tipoAcceso = value
        End Set
    End Property

    Public Property TiempoBloqueo As Integer
        Get
            Return _tiempoBloqueo
        End Get
        Set(ByVal value As Integer)
            _tiempoBloqueo = value
        End Set
    End Property

    Public Property DiferenciaHoraria As Integer
        Get
            Return _diferenciaHoraria
        End Get
        Set(ByVal value As Integer)
            _diferenciaHoraria = value
        End Set
    End Property

    Public Property FormatoHora As Integer
        Get
            Return _formatoHora
        End Get
        Set(ByVal value As Integer)
            _formatoHora = value
        End Set
    End Property

    Public Property Efectivo As Decimal
        Get
            Return _efectivo
        End Get
        Set(ByVal value As Decimal)
            _efectivo = value
        End Set
    End Property

    Public Property Activo As Boolean
        Get
            Return _activo
        End Get
        Set(ByVal value As Boolean)
            _activo = value
        End Set
    End Property

    Public Property ImpuestosIncluidos As Boolean
        Get
            Return _impuestosIncluidos
        End Get
        Set(ByVal value As Boolean)
            _impuestosIncluidos = value
        End Set
    End Property

    Public Property NombreEmpresa As String
        Get
            Return _nombreEmpresa
        End Get
        Set(ByVal value As String)
            _nombreEmpresa = value
        End Set
    End Property

    Public Property NombreRestaurante As String
        Get
            Return _nombreRestaurante
        End Get
        Set(ByVal value As String)
            _nombreRestaurante = value
        End Set
    End Property

    Public Property DireccionRestaurante As String
        Get
            Return _direccionRestaurante
        End Get
        Set(ByVal value As String)
            _direccionRestaurante = value
        End Set
    End Property

    Public Property DireccionRestaurante2 As String
        Get
            Return _direccionRestaurante2
        End Get
        Set(ByVal value As String)
            _direccionRestaurante2 = value
        End Set
    End Property

    Public Property DireccionRestaurante3 As String
        Get
            Return _direccionRestaurante3
        End Get
        Set(ByVal value As String)
            _direccionRestaurante3 = value
        End Set
    End Property

    Public Property CIFRestaurante As String
        Get
            Return _cifRestaurante
        End Get
        Set(ByVal value As String)
            _cifRestaurante = value
        End Set
    End Property

    Public Property NombreTPV As String
        Get
            Return _nombreTPV
        End Get
        Set(ByVal value As String)
            _nombreTPV = value
        End Set
    End Property

    Public Property HDDSerial As String
        Get
            Return _hddserial
        End Get
        Set(ByVal value As String)
            _hddserial = value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores the given String and the getter returns that same String, with no
    ''' transformation in this class.
    ''' </summary>
    Public Property AdminPass As String
        Get
            Return _adminPass
        End Get
        Set(ByVal value As String)
            _adminPass = value
        End Set
    End Property

    Public Property Impresora As String
        Get
            Return _impresora
        End Get
        Set(ByVal value As String)
            _impresora = value
        End Set
    End Property

    Public Property ImpresoraBarra As String
        Get
            Return _impresoraBarra
        End Get
        Set(ByVal value As String)
            _impresoraBarra = value
        End Set
    End Property

    Public Property ImpresoraCocina As String
        Get
            Return _impresoraCocina
        End Get
        Set(ByVal value As String)
            _impresoraCocina = value
        End Set
    End Property

    Public Property PieDeTicket As String
        Get
            Return _pieDeTicket
        End Get
        Set(ByVal value As String)
            _pieDeTicket = value
        End Set
    End Property

    ''' <summary>
    ''' This stays Nothing until SetLogotipo is called; it cannot be assigned directly.
    ''' </summary>
    Public ReadOnly Property Logotipo As Image
        Get
            ' Returns the stored Image reference itself, so all callers share one object.
            ' Disposing it through one reference affects every reader of Logotipo until
            ' SetLogotipo replaces it.
            Return _logotipo
        End Get
    End Property

    ''' <summary>
    ''' Builds the logo from raw image bytes. A null array makes the MemoryStream constructor throw,
    ''' and bytes that are not a readable image make Image.FromStream throw. In both cases the
    ''' previous logo is kept.
    ''' </summary>
    Public Sub SetLogotipo(ByVal img As Byte())
        ' The stream is left open because an Image created from a stream needs that stream for as
        ' long as the image is used.
        Dim ms As MemoryStream = New MemoryStream(img)
        ' Each call wraps the given array in a new stream, and a MemoryStream built from an array
        ' uses that array as its buffer. The caller should therefore leave those bytes unchanged
        ' while the image is in use.
        _logotipo = Image.FromStream(ms)
    End Sub
#End Region
End Class
