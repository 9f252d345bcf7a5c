' Carries one ticket's data: ids, table, customer, discounts, totals, tax flags, split-payment
' settings, the amounts of its payment and an optional link to a Comanda object. The DataRow
' constructor loads everything from a query row by column name, while the long parameter
' constructor builds a ticket from explicit values, leaving the payment amounts at zero and dating
' it now. After construction every value except ID, idRestaurante, IdZona and Fecha can be changed
' through its property. No property checks or recalculates any other, so the caller must keep
' totals, taxes and payment amounts consistent.
Imports System.Data.OleDb

Public Class Ticket
    ' Datos de la tabla Comandas
    Private _id As Int32 = 0
    Private _idUsuario As Int32 = 0
    Private _idRestaurante As Int32 = 0
    Private _idZona As Int32 = 0
    Private _usuario As String = ""
    Private _mesa As String = ""
    Private _descuentoEuros As Decimal = 0
    Private _descuentoPorcentaje As Decimal = 0
    ''' <summary>
    ''' Filled only by the DataRow constructor; the parameter constructor leaves it at 0.
    ''' </summary>
    Private _descuentoPorcentajeAplicado As Decimal = 0
    Private _idCliente As Int32 = 0
    Private _cliente As String = String.Empty
    Private _comensales As Integer = 0
    Private _enviado As Boolean = False
    Private _importe As Decimal = 0
    Private _activo As Int32 = 0
    Private _numeroMesa As Int32 = 0
    Private _idTicketDividido As Int32 = 0
    ''' <summary>
    ''' The 1 here is only a default; both constructors overwrite it.
    ''' </summary>
    Private _pagadores As Int32 = 1
    Private _pagarPorSeparado As Boolean = False
    Private _tipoEvento As String = String.Empty
    Private _canon As Decimal = 0
    Private _bloqueado As Boolean = False
    Private _importeBase As Decimal = 0
    Private _impuestos As Decimal = 0
    Private _impuestosIncluidos As Boolean = False
    Private _pagoDivididoManual As Boolean = False
    Private _nombreZona As String = String.Empty
    Private _nombreTPV As String = String.Empty
    ''' <summary>
    ''' The payment fields from here to _pagoMibelorEuros are filled only by the DataRow
    ''' constructor, from columns prefixed C_; a ticket built from parameters keeps them at zero
    ''' until their setters are called.
    ''' </summary>
    Private _pagoCuponDescuento As Decimal = 0
    Private _pagoTarjetaRegalo As Decimal = 0
    Private _pagoEntrega As Decimal = 0
    Private _pagoSaldo As Decimal = 0
    Private _pagoCambioTransferido As Decimal = 0
    Private _pagoCambioDevuelto As Decimal = 0
    Private _pagoMibelor As Integer = 0
    Private _pagoMedio As Integer = 0
    Private _pagoMibelorEuros As Decimal = 0
    ''' <summary>
    ''' Neither constructor sets this, so it stays Nothing until the Comanda property is assigned.
    ''' </summary>
    Private _comanda As Comanda = Nothing
    Private _idFactura As Int32 = 0
    ''' <summary>
    ''' Nothing here is Date's default value; both constructors replace it.
    ''' </summary>
    Private _fecha As Date = Nothing

    ''' <summary>
    ''' Each value is read by column name, so a row lacking any listed column makes DataRow.Item
    ''' throw ArgumentException. Text columns go through ToString, which turns DBNull into an empty
    ''' string, while a DBNull in any other column fails its implicit conversion and throws.
    ''' </summary>
    Sub New(ByVal row As DataRow, Optional ByVal Pagadores As Int32 = 0,
            Optional ByVal PagarPorSeparado As Int32 = 1, Optional ByVal Impuestos As Decimal = 1)
        With row
            _id = .Item("id")
            _idUsuario = .Item("idUsuario")
            _idRestaurante = .Item("idRestaurante")
            _idZona = .Item("idZona")
            _usuario = .Item("Usuario").ToString
            _mesa = .Item("Mesa").ToString
            _descuentoEuros = .Item("DescuentoEuros")
            _descuentoPorcentaje = .Item("DescuentoPorcentaje")
            _descuentoPorcentajeAplicado = .Item("DescuentoPorcentajeAplicado")
            _idCliente = .Item("idCliente")
            _cliente = .Item("Cliente").ToString
            _comensales = .Item("Comensales")
            _enviado = .Item("Enviado")
            _activo = .Item("Activo")
            _numeroMesa = .Item("NumeroMesa")
            _idTicketDividido = .Item("idTicketDividido")
            ' Pagadores = 0, the default, means take the row's Pagadores column; any other value,
            ' for example 3, replaces it.
            If Pagadores = 0 Then _pagadores = .Item("Pagadores") Else _pagadores = Pagadores
            _importe = .Item("Importe")
            _impuestos = .Item("Impuestos")
            ' PagarPorSeparado = 1, the default, reads the column through CInt and then CBool; any
            ' other argument is converted directly, so 0 gives False and 2 or -1 give True.
            ' Passing 1 therefore cannot force True: it always defers to the row.
            If PagarPorSeparado = 1 Then _pagarPorSeparado = CBool(CInt(.Item("PagarPorSeparado"))) Else _pagarPorSeparado = CBool(PagarPorSeparado)
            _tipoEvento = .Item("TipoEvento").ToString
            _canon = .Item("Canon")
            _bloqueado = .Item("Bloqueado")
            _importeBase = .Item("ImporteBase")
            _impuestosIncluidos = .Item("ImpuestosIncluidos")
            _pagoDivididoManual = .Item("PagoDivididoManual")
            _nombreZona = .Item("NombreZona").ToString
            ' Taken from Config rather than the row, so a loaded ticket carries the name
            ' configured at load time.
            _nombreTPV = Config.NombreTPV
            _idFactura = .Item("idFactura")
            _pagoMedio = .Item("C_FormaPago")
            ' C_Mibelor is read as Decimal and rounded by Convert.ToInt32 to the nearest whole
            ' number with halves to even: 2.5 gives 2 and 3.5 gives 4. PagoMibelorEuros comes from
            ' its own column and is not derived from this.
            _pagoMibelor = Convert.ToInt32(CDec(.Item("C_Mibelor")))
            _pagoMibelorEuros = .Item("C_MibelorAplicado")
            _pagoCambioDevuelto = .Item("C_CambioDevuelto")
            _pagoCambioTransferido = .Item("C_CambioTransferido")
            ' Column and field names differ from here on: C_DescuentoPorcentaje feeds
            ' _pagoCuponDescuento, C_ImporteCobrado feeds _pagoEntrega, C_SaldoGastado feeds
            ' _pagoSaldo and C_DescuentoEuros feeds _pagoTarjetaRegalo; keep this mapping when
            ' adding or renaming columns.
            _pagoCuponDescuento = .Item("C_DescuentoPorcentaje")
            _pagoEntrega = .Item("C_ImporteCobrado")
            _pagoSaldo = .Item("C_SaldoGastado")
            _pagoTarjetaRegalo = .Item("C_DescuentoEuros")
            _fecha = .Item("Fecha")
        End With
    End Sub

    ''' <summary>
    ''' Each argument is stored unchanged with no validation. Unlike the DataRow constructor,
    ''' NombreTPV comes from the caller rather than Config, and PagarPorSeparado is a real Boolean.
    ''' </summary>
    Sub New(ByVal id As Int32, ByVal idUsuario As Int32, ByVal idRestaurante As Int32, ByVal Usuario As String, ByVal Mesa As String, ByVal idZona As Int32,
            ByVal DescuentoEuros As Decimal, DescuentoPorcentaje As Decimal, ByVal idCliente As Int32, ByVal Cliente As String, ByVal MaxComensales As Int32,
            ByVal Comensales As Integer, ByVal Enviado As Boolean, ByVal Activo As Int32, ByVal NumeroMesa As Int32, ByVal idTicketDividido As Int32, ByVal Pagadores As Int32,
            ByVal Importe As Decimal, ByVal Impuestos As Decimal, ByVal PagarPorSeparado As Boolean, ByVal TipoEvento As String, ByVal Canon As Decimal,
            ByVal Bloqueado As Boolean, ByVal ImporteBase As Decimal, ByVal ImpuestosIncluidos As Boolean, ByVal PagoDivididoManual As Boolean,
            ByVal NombreZona As String, ByVal NombreTPV As String, ByVal idFactura As Integer)
        _id = id
        _idUsuario = idUsuario
        _idRestaurante = idRestaurante
        _idZona = idZona
        _usuario = Usuario
        _mesa = Mesa
        _descuentoEuros = DescuentoEuros
        _descuentoPorcentaje = DescuentoPorcentaje
        _idCliente = idCliente
        _cliente = Cliente
        _comensales = Comensales
        _enviado = Enviado
        _activo = Activo
        _numeroMesa = NumeroMesa
        _idTicketDividido = idTicketDividido
        _pagadores = Pagadores
        _importe = Importe
        _pagarPorSeparado = PagarPorSeparado
        _impuestos = Impuestos
        _tipoEvento = TipoEvento
        _canon = Canon
        _bloqueado = Bloqueado
        _importeBase = ImporteBase
        _impuestosIncluidos = ImpuestosIncluidos
        _pagoDivididoManual = PagoDivididoManual
        _nombreZona = NombreZona
        _nombreTPV = NombreTPV
        _idFactura = idFactura
        ' Local clock time, so the date of a newly built ticket is the moment of construction, not
        ' any value from the database.
        _fecha = DateTime.Now
    End Sub

    ''' <summary>
    ''' Read-only: fixed at construction, either from the Fecha column or from DateTime.Now.
    ''' </summary>
    Public ReadOnly Property Fecha As Date
        Get
            Return _fecha
        End Get
    End Property

    Public Property Comanda As Comanda
        Get
            Return _comanda
        End Get
        Set(value As Comanda)
            _comanda = value
        End Set
    End Property

    Public Property PagoCuponDescuento As Decimal
        Get
            Return _pagoCuponDescuento
        End Get
        Set(value As Decimal)
            _pagoCuponDescuento = value
        End Set
    End Property

    Public Property PagoEntrega As Decimal
        Get
            Return _pagoEntrega
        End Get
        Set(value As Decimal)
            _pagoEntrega = value
        End Set
    End Property

    Public Property PagoSaldo As Decimal
        Get
            Return _pagoSaldo
        End Get
        Set(value As Decimal)
            _pagoSaldo = value
        End Set
    End Property

    ''' <summary>
    ''' PagoCambioTransferido and PagoCambioDevuelto are independent; setting one never adjusts the
    ''' other or PagoEntrega.
    ''' </summary>
    Public Property PagoCambioTransferido As Decimal
        Get
            Return _pagoCambioTransferido
        End Get
        Set(value As Decimal)
            _pagoCambioTransferido = value
        End Set
    End Property

    Public Property PagoCambioDevuelto As Decimal
        Get
            Return _pagoCambioDevuelto
        End Get
        Set(value As Decimal)
            _pagoCambioDevuelto = value
        End Set
    End Property

    Public Property PagoMibelorEuros As Decimal
        Get
            Return _pagoMibelorEuros
        End Get
        Set(value As Decimal)
            _pagoMibelorEuros = value
        End Set
    End Property

    ''' <summary>
    ''' A whole count, kept separate from the Decimal amount in PagoMibelorEuros. Setting one does
    ''' not update the other.
    ''' </summary>
    Public Property PagoMibelor As Integer
        Get
            Return _pagoMibelor
        End Get
        Set(value As Integer)
            _pagoMibelor = value
        End Set
    End Property

    ''' <summary>
    ''' Loaded from C_FormaPago and 0 after the parameter constructor; stored as a plain integer
    ''' with no lookup or range check.
    ''' </summary>
    Public Property PagoMedio As Integer
        Get
            Return _pagoMedio
        End Get
        Set(value As Integer)
            _pagoMedio = value
        End Set
    End Property

    Public Property PagoTarjetaRegalo As Decimal
        Get
            Return _pagoTarjetaRegalo
        End Get
        Set(value As Decimal)
            _pagoTarjetaRegalo = value
        End Set
    End Property

    ''' <summary>
    ''' Read-only, like idRestaurante and IdZona, so a ticket's identity cannot change after
    ''' construction.
    ''' </summary>
    Public ReadOnly Property ID As Int32
        Get
            Return _id
        End Get
    End Property

    Public Property idTicketDividido As Int32
        Get
            Return _idTicketDividido
        End Get
        Set(value As Int32)
            _idTicketDividido = value
        End Set
    End Property

    Public Property IdUsuario As Int32
        Get
            Return _idUsuario
        End Get
        Set(value As Int32)
            _idUsuario = value
        End Set
    End Property

    Public Property Activo As Int32
        Get
            Return _activo
        End Get
        Set(value As Int32)
            _activo = value
        End Set
    End Property

    Public Property NumeroMesa As Int32
        Get
            Return _numeroMesa
        End Get
        Set(value As Int32)
            _numeroMesa = value
        End Set
    End Property

    ''' <summary>
    ''' Not tied to Comensales or PagarPorSeparado; the setter accepts any value, including 0 or a
    ''' negative number.
    ''' </summary>
    Public Property Pagadores As Int32
        Get
            Return _pagadores
        End Get
        Set(value As Int32)
            _pagadores = value
        End Set
    End Property

    Public Property Comensales As Integer
        Get
            Return _comensales
        End Get
        Set(value As Integer)
            _comensales = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given; changing it leaves ImporteBase, Impuestos and Canon as they were, and they
    ''' never update it either.
    ''' </summary>
    Public Property Importe As Decimal
        Get
            Return _importe
        End Get
        Set(value As Decimal)
            _importe = value
        End Set
    End Property

    Public Property ImporteBase As Decimal
        Get
            Return _importeBase
        End Get
        Set(value As Decimal)
            _importeBase = value
        End Set
    End Property

    Public Property Impuestos As Decimal
        Get
            Return _impuestos
        End Get
        Set(value As Decimal)
            _impuestos = value
        End Set
    End Property

    Public Property Canon As Decimal
        Get
            Return _canon
        End Get
        Set(value As Decimal)
            _canon = value
        End Set
    End Property

    Public Property IdCliente As Int32
        Get
            Return _idCliente
        End Get
        Set(value As Int32)
            _idCliente = value
        End Set
    End Property

    Public ReadOnly Property idRestaurante As Int32
        Get
            Return _idRestaurante
        End Get
    End Property

    Public ReadOnly Property IdZona As Int32
        Get
            Return _idZona
        End Get
    End Property

    Public Property IdFactura As Int32
        Get
            Return _idFactura
        End Get
        Set(value As Int32)
            _idFactura = value
        End Set
    End Property

    Public Property Usuario As String
        Get
            Return _usuario
        End Get
        Set(value As String)
            _usuario = value
        End Set
    End Property

    Public Property NombreZona As String
        Get
            Return _nombreZona
        End Get
        Set(value As String)
            _nombreZona = value
        End Set
    End Property

    Public Property NombreTPV As String
        Get
            Return _nombreTPV
        End Get
        Set(value As String)
            _nombreTPV = value
        End Set
    End Property

    Public Property TipoEvento As String
        Get
            Return _tipoEvento
        End Get
        Set(value As String)
            _tipoEvento = value
        End Set
    End Property

    ''' <summary>
    ''' The setter takes a Boolean directly, without the constructor's convention that 1 means read
    ''' from the row.
    ''' </summary>
    Public Property PagarPorSeparado As Boolean
        Get
            Return _pagarPorSeparado
        End Get
        Set(value As Boolean)
            _pagarPorSeparado = value
        End Set
    End Property

    Public Property PagoDivididoManual As Boolean
        Get
            Return _pagoDivididoManual
        End Get
        Set(value As Boolean)
            _pagoDivididoManual = value
        End Set
    End Property

    Public Property Cliente As String
        Get
            Return _cliente
        End Get
        Set(value As String)
            _cliente = value
        End Set
    End Property

    Public Property Mesa As String
        Get
            Return _mesa
        End Get
        Set(value As String)
            _mesa = value
        End Set
    End Property

    Public Property DescuentoEuros As Decimal
        Get
            Return _descuentoEuros
        End Get
        Set(value As Decimal)
            _descuentoEuros = value
        End Set
    End Property

    Public Property DescuentoPorcentaje As Decimal
        Get
            Return _descuentoPorcentaje
        End Get
        Set(value As Decimal)
            _descuentoPorcentaje = value
        End Set
    End Property

    ''' <summary>
    ''' Kept apart from DescuentoPorcentaje; changing either one leaves the other unchanged.
    ''' </summary>
    Public Property DescuentoPorcentajeAplicado As Decimal
        Get
            Return _descuentoPorcentajeAplicado
        End Get
        Set(value As Decimal)
            _descuentoPorcentajeAplicado = value
        End Set
    End Property

    Public Property Enviado As Boolean
        Get
            Return _enviado
        End Get
        Set(value As Boolean)
            _enviado = value
        End Set
    End Property

    Public Property Bloqueado As Boolean
        Get
            Return _bloqueado
        End Get
        Set(value As Boolean)
            _bloqueado = value
        End Set
    End Property

    ''' <summary>
    ''' Only a flag; Importe, ImporteBase and Impuestos are not recalculated when it changes.
    ''' </summary>
    Public Property ImpuestosIncluidos As Boolean
        Get
            Return _impuestosIncluidos
        End Get
        Set(value As Boolean)
            _impuestosIncluidos = value
        End Set
    End Property
End Class
