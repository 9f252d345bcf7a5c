' Updates rows in a point-of-sale MySQL database: orders and their reception into stock, tickets
' and their tax lines, table states, payments, loyalty entries and the settings for each member
' type, taxes and weighed stock. Each method builds a parameterized MySqlCommand and runs its
' direct writes through VoidGenerico, using GetGenerico where a value must be read first. The
' reception overloads of UpdatePedido first mark the order as received and then add purchase or
' stock movements. UpdateTicketFixAmounts rescales a ticket's tax lines before it rewrites the
' ticket totals. UpdateOliveiroRenovar reads the day count that UpdateCaducidad stores.
Imports System.Web
Imports MySql.Data.Types
Imports MySql.Data.MySqlClient
Imports System.Math
Partial Public Class clsDB

#Region "METODOS"

    ''' <summary>
    ''' Edits only the header fields of an order and leaves Estado unchanged. Fecha goes into
    ''' FechaEvento here, while the reception overloads below write FechaRecepcion.
    ''' </summary>
    Public Sub UpdatePedido(ByVal idPedido As Integer, ByVal Almacen As Integer, ByVal Proveedor As Integer, ByVal Fecha As Date, ByVal Observaciones As String)
        Dim mysqlCmd As New MySqlCommand
        mysqlCmd = New MySqlCommand("UPDATE tpv_pedidos SET idAlmacen = ?Almacen, Proveedor = ?Proveedor, FechaEvento = ?Fecha, Observaciones = ?Observaciones WHERE id = ?idPedido;")
        mysqlCmd.Parameters.AddWithValue("?idPedido", idPedido)
        mysqlCmd.Parameters.AddWithValue("?Almacen", Almacen)
        mysqlCmd.Parameters.AddWithValue("?Proveedor", Proveedor)
        mysqlCmd.Parameters.AddWithValue("?Fecha", Fecha)
        mysqlCmd.Parameters.AddWithValue("?Observaciones", Observaciones)
        VoidGenerico(mysqlCmd)
    End Sub

    ''' <summary>
    ''' The destination store (idAlmacen2) of a kit or elaboration order.
    ''' </summary>
    Public Sub UpdatePedidoDestino(ByVal idPedido As Integer, ByVal Almacen As Integer)
        Dim mysqlCmd As New MySqlCommand("UPDATE tpv_pedidos SET idAlmacen2 = ?Almacen WHERE id = ?idPedido;")
        mysqlCmd.Parameters.AddWithValue("?idPedido", idPedido)
        mysqlCmd.Parameters.AddWithValue("?Almacen", Almacen)
        VoidGenerico(mysqlCmd)
    End Sub

    ''' <summary>
    ''' Receives a supplier order. It sets Estado to 2, records UsuarioLogueado.ID as the receiving
    ''' user, stores the prices, and then calls InsertCompra with the same supplier, store, total
    ''' and notes. Each call runs InsertCompra again, so calling it twice for one order repeats the
    ''' purchase call.
    ''' </summary>
    Public Sub UpdatePedido(ByVal idArticulo As Integer, ByVal idPedido As Integer, ByVal Unidades As Integer, ByVal Formato As Integer, ByVal Almacen As Integer, ByVal Proveedor As Integer, ByVal Fecha As Date, ByVal Observaciones As String, ByVal PrecioUnidad As Decimal, ByVal PrecioTotal As Decimal)
        Dim mysqlCmd As New MySqlCommand
        mysqlCmd = New MySqlCommand("UPDATE tpv_pedidos SET idAlmacen = ?Almacen, Proveedor = ?Proveedor, FechaRecepcion = ?Fecha, UsuarioRecepcion = ?Usuario, Observaciones = ?Observaciones, PrecioUnidad = ?PrecioUnidad, PrecioTotal = ?PrecioTotal, Estado = 2 WHERE id = ?idPedido;")
        mysqlCmd.Parameters.AddWithValue("?idPedido", idPedido)
        mysqlCmd.Parameters.AddWithValue("?Almacen", Almacen)
        mysqlCmd.Parameters.AddWithValue("?Proveedor", Proveedor)
        mysqlCmd.Parameters.AddWithValue("?Fecha", Fecha)
        mysqlCmd.Parameters.AddWithValue("?Observaciones", Observaciones)
        mysqlCmd.Parameters.AddWithValue("?PrecioUnidad", PrecioUnidad)
        mysqlCmd.Parameters.AddWithValue("?PrecioTotal", PrecioTotal)
        mysqlCmd.Parameters.AddWithValue("?Usuario", UsuarioLogueado.ID)
        VoidGenerico(mysqlCmd)
        ' Runs only after the order row is updated, using the unit count and format passed in, not
        ' values read back from tpv_pedidos.
        InsertCompra(idArticulo, Unidades, Formato, PrecioTotal, Proveedor, Almacen, Observaciones, UsuarioLogueado.ID)
    End Sub

    ''' <summary>
    ''' Receives a kit or elaboration order. Almacen is written to idAlmacen2 as the destination and
    ''' AlmacenOrigen to idAlmacen. The order row is updated first, then each ingredient is taken
    ''' out of stock, and last the finished product is added to Almacen.
    ''' </summary>
    Public Sub UpdatePedido(ByVal idArticulo As Integer, ByVal idPedido As Integer, ByVal Unidades As Integer, ByVal Formato As Integer, ByVal Almacen As Integer, ByVal AlmacenOrigen As Integer, ByVal Fecha As Date, ByVal Observaciones As String, ByVal Caducidad As Date, ByVal Lote As String, ByVal ConsumoLocal As Boolean, Optional ByVal TipoProducto As Integer = 0)
        Dim mysqlCmd As New MySqlCommand
        mysqlCmd = New MySqlCommand("UPDATE tpv_pedidos SET idAlmacen2 = ?Almacen, idAlmacen = ?AlmacenOrigen, FechaRecepcion = ?Fecha, UsuarioRecepcion = ?Usuario, Observaciones = ?Observaciones, Estado = 2, ConsumirLocal = ?ConsumoLocal WHERE id = ?idPedido;")
        mysqlCmd.Parameters.AddWithValue("?idPedido", idPedido)
        mysqlCmd.Parameters.AddWithValue("?Almacen", Almacen)
        mysqlCmd.Parameters.AddWithValue("?AlmacenOrigen", AlmacenOrigen)
        mysqlCmd.Parameters.AddWithValue("?Fecha", Fecha)
        mysqlCmd.Parameters.AddWithValue("?Observaciones", Observaciones)
        mysqlCmd.Parameters.AddWithValue("?ConsumoLocal", ConsumoLocal)
        mysqlCmd.Parameters.AddWithValue("?Usuario", UsuarioLogueado.ID)
        VoidGenerico(mysqlCmd)
        Dim Concepto As String = "Pedido recibido"
        ' Only TipoProducto 5 gets a suffix, chosen by ConsumoLocal. Every other type keeps the
        ' plain "Pedido recibido" concept.
        If TipoProducto = 5 Then
            If ConsumoLocal Then
                Concepto += " (Local)"
            Else
                Concepto += " (Encargo)"
            End If
        End If
        'Si es de elaboracion descontamos los ingredientes de stock
        Dim ds As DataTable = db.GetIngredientesPorPedido(idPedido)
        ' One row per ingredient of the order. CInt fails on a DBNull in any of these columns,
        ' which aborts the loop after the order row has already been marked received.
        For Each MiRowPedido As DataRow In ds.Rows
            ' A positive idIngrediente is passed as the first id argument. Otherwise
            ' idIngredienteFormato is passed as the second. The quantity is negated: Cantidad 2
            ' with Unidades 3 gives -6.
            If CInt(MiRowPedido("idIngrediente")) > 0 Then
                db.InsertStock(CInt(MiRowPedido("idIngrediente")), 0, -1 * CInt(MiRowPedido("Cantidad")) * CInt(MiRowPedido("Unidades")), CInt(MiRowPedido("idFormato")), CInt(MiRowPedido("idAlmacen")), MiRowPedido("Descripcion").ToString, UsuarioLogueado.ID, AlmacenOrigen, -1, "Elaboración Pedido", , , , False, idPedido)
            Else
                db.InsertStock(0, CInt(MiRowPedido("idIngredienteFormato")), -1 * CInt(MiRowPedido("Cantidad")) * CInt(MiRowPedido("Unidades")), CInt(MiRowPedido("idFormato")), CInt(MiRowPedido("idAlmacen")), MiRowPedido("Descripcion").ToString, UsuarioLogueado.ID, AlmacenOrigen, -1, "Elaboración Pedido", , , , False, idPedido)
            End If
        Next

        ' The product movement is positive (Unidades) and carries the caducity date, lot and the
        ' concept built above, so it is told apart from the "Elaboración Pedido" deductions.
        InsertStock(0, idArticulo, Unidades, Formato, Almacen, Observaciones, UsuarioLogueado.ID, AlmacenOrigen, Almacen, Concepto, Fecha, Caducidad, Lote, ConsumoLocal, idPedido)
    End Sub

    ''' <summary>
    ''' Stores a per-article elaboration cost. Nothing here recomputes it from ingredients.
    ''' </summary>
    Public Sub UpdateCosteElaboracion(ByVal idArticulo As Integer, ByVal Coste As Decimal)
        Dim mysqlCmd As New MySqlCommand
        mysqlCmd = New MySqlCommand("UPDATE tpv_articulos SET CosteElaboracion = ?Coste WHERE id = ?idArticulo;")
        mysqlCmd.Parameters.AddWithValue("?idArticulo", idArticulo)
        mysqlCmd.Parameters.AddWithValue("?Coste", Coste)
        VoidGenerico(mysqlCmd)
    End Sub

    ''' <summary>
    ''' Selects which floor plan a zone shows. Only the zone row changes, and no table state is
    ''' touched.
    ''' </summary>
    Public Sub UpdatePlanoActivo(ByVal idZona As Integer, ByVal idPlanoActivo As Integer)
        Dim mysqlCmd As New MySqlCommand
        mysqlCmd = New MySqlCommand("UPDATE tpv_zonas SET idPlanoActivo = ?idPlanoActivo WHERE id = ?idZona;")
        mysqlCmd.Parameters.AddWithValue("?idZona", idZona)
        mysqlCmd.Parameters.AddWithValue("?idPlanoActivo", idPlanoActivo)
        VoidGenerico(mysqlCmd)
    End Sub

    ''' <summary>
    ''' Overwrites every listed column of the ticket from the Ticket object, so any field left unset
    ''' on the object replaces the stored value.
    ''' </summary>
    Public Sub UpdateTicket(ByVal Ticket As Ticket)
        Dim mysqlCmd As New MySqlCommand
        ' MySQL evaluates single-table UPDATE assignments left to right.
        ' DescuentoPorcentajeAplicado is therefore computed from the new ?ImporteBase parameter,
        ' not from the stored column. For example, stored 50, new 80 and 10%
        ' gives 8.00. The order of the SET list does not change this result.
        mysqlCmd = New MySqlCommand("UPDATE tpv_tickets SET idCliente = ?idCliente, Impuestos = ?Impuestos, idTicketDividido = ?idTicketDividido, idRestaurante = ?idRestaurante, DescuentoEuros = ?DescuentoEuros, DescuentoPorcentaje = ?DescuentoPorcentaje, DescuentoPorcentajeAplicado = ((?ImporteBase * ?DescuentoPorcentaje) / 100), Mesa = ?Mesa, Comensales = ?Comensales, Enviado = ?Enviado, Activo = ?Activo, Pagadores = ?Pagadores, ImporteBase = ?ImporteBase, Importe = ?Importe, NumeroMesa = ?NumeroMesa, PagarPorSeparado = ?PagarPorSeparado, TipoEvento = ?TipoEvento, Canon = ?Canon, Bloqueado = ?Bloqueado, ImpuestosIncluidos = ?ImpuestosIncluidos, PagoDivididoManual = ?PagoDivididoManual, idFactura = ?idFactura WHERE id = ?ID;")
        mysqlCmd.Parameters.AddWithValue("?Activo", Ticket.Activo)
        mysqlCmd.Parameters.AddWithValue("?Bloqueado", Ticket.Bloqueado)
        mysqlCmd.Parameters.AddWithValue("?Canon", Ticket.Canon)
        mysqlCmd.Parameters.AddWithValue("?Comensales", Ticket.Comensales)
        mysqlCmd.Parameters.AddWithValue("?DescuentoEuros", Ticket.DescuentoEuros)
        mysqlCmd.Parameters.AddWithValue("?DescuentoPorcentaje", Ticket.DescuentoPorcentaje)
        mysqlCmd.Parameters.AddWithValue("?Enviado", Ticket.Enviado)
        mysqlCmd.Parameters.AddWithValue("?ID", Ticket.ID)
        mysqlCmd.Parameters.AddWithValue("?idCliente", Ticket.IdCliente)
        mysqlCmd.Parameters.AddWithValue("?idRestaurante", Ticket.idRestaurante)
        mysqlCmd.Parameters.AddWithValue("?idTicketDividido", Ticket.idTicketDividido)
        mysqlCmd.Parameters.AddWithValue("?Importe", Ticket.Importe)
        mysqlCmd.Parameters.AddWithValue("?ImporteBase", Ticket.ImporteBase)
        ' Math.Round with no mode rounds half to even: 1.005 becomes 1.00 and 1.015 becomes 1.02.
        mysqlCmd.Parameters.AddWithValue("?Impuestos", Math.Round(Ticket.Impuestos, 2))
        mysqlCmd.Parameters.AddWithValue("?ImpuestosIncluidos", Ticket.ImpuestosIncluidos)
        mysqlCmd.Parameters.AddWithValue("?Mesa", Ticket.Mesa)
        mysqlCmd.Parameters.AddWithValue("?NumeroMesa", Ticket.NumeroMesa)
        mysqlCmd.Parameters.AddWithValue("?Pagadores", Ticket.Pagadores)
        mysqlCmd.Parameters.AddWithValue("?PagarPorSeparado", Ticket.PagarPorSeparado)
        mysqlCmd.Parameters.AddWithValue("?PagoDivididoManual", Ticket.PagoDivididoManual)
        mysqlCmd.Parameters.AddWithValue("?TipoEvento", Ticket.TipoEvento)
        mysqlCmd.Parameters.AddWithValue("?idFactura", Ticket.IdFactura)
        VoidGenerico(mysqlCmd)
    End Sub

    ''' <summary>
    ''' Rescales a ticket to a new Importe. Each tax line is multiplied by Importe divided by the
    ''' stored Importe. If the ticket row is not found exactly once, nothing at all is written.
    ''' </summary>
    Public Sub UpdateTicketFixAmounts(ByVal idTicket As Integer, ByVal Impuestos As Decimal, ByVal Canon As Decimal, ByVal Importe As Decimal)
        Dim ImporteActual As Decimal
        Dim mysqlCmd As New MySqlCommand
        mysqlCmd = New MySqlCommand("SELECT Importe FROM tpv_tickets WHERE id = ?idTicket;")
        mysqlCmd.Parameters.AddWithValue("?idTicket", idTicket)
        Dim dt As DataTable = GetGenerico(mysqlCmd)
        ' When there are no tax lines the loop is skipped and only the ticket totals are
        ' rewritten.
        If dt.Rows.Count = 1 Then
            ImporteActual = dt.Rows(0)("Importe")
            Dim ImporteGeneraImpuestos As Decimal
            Dim MiPorcentaje As Decimal
            Dim Base As Decimal
            Dim ImporteImpuesto As Decimal
            Dim PromediaImpuestos As Decimal
            ' The counter starts at 1 so that it equals Rows.Count exactly on the last tax line.
            ' Every line gets its scaled tax; that last line absorbs the rounding and gets its base.
            Dim SumaImpuestosTickets As Integer = 1
            Dim ImpuestosLineaTickets As DataTable
            Dim mysqlCmd2 As New MySqlCommand
            mysqlCmd2 = New MySqlCommand("SELECT * FROM tpv_tickets_impuestos WHERE idTicket = ?idTicket;")
            mysqlCmd2.Parameters.AddWithValue("?idTicket", idTicket)
            ImpuestosLineaTickets = GetGenerico(mysqlCmd2)
            For Each MiRowDistribucionTickets As DataRow In ImpuestosLineaTickets.Rows
                MiPorcentaje = MiRowDistribucionTickets("Base")
                ImporteImpuesto = MiRowDistribucionTickets("Importe")
                ' Example: stored Importe 100, new 110, line tax 10 gives 11.00. A stored Importe
                ' of zero makes this Decimal division throw DivideByZeroException.
                ImporteGeneraImpuestos = Math.Round((Importe * ImporteImpuesto) / ImporteActual, 2)
                PromediaImpuestos = PromediaImpuestos + ImporteGeneraImpuestos
                If SumaImpuestosTickets = ImpuestosLineaTickets.Rows.Count Then

                    ' Example: scaled taxes 11.00 and 12.10 add up to 23.10. With Impuestos 23.11
                    ' the last line becomes 23.11 - (23.10 - 12.10) = 12.11.
                    If PromediaImpuestos <> Impuestos Then
                        'Lo ajustamos al impuesto que falte o sobre  +-0,01 
                        ImporteGeneraImpuestos = Impuestos - (PromediaImpuestos - ImporteGeneraImpuestos)
                    End If

                    'UPDATE DE LA BASE PARA EL TICKET
                    Dim mysqlCmd4 As New MySqlCommand
                    ' Gives the last line whatever base is left after the other lines. Example:
                    ' ImporteBase 100 less a 10 discount is 90, and bases 40 and 45 give 90 - (85
                    ' - 45) = 50. Only this line's Base changes, and the stored ticket values are
                    ' read here, before the ticket update at the end.
                    mysqlCmd4 = New MySqlCommand("SELECT (select ImporteBase-DescuentoPorcentajeAplicado from tpv_tickets WHERE id = ?idTicket)-((select SUM(Base) from tpv_tickets_impuestos WHERE idTicket = ?idTicket)-(SELECT Base from tpv_tickets_impuestos WHERE id = ?id)) baseNueva")
                    mysqlCmd4.Parameters.AddWithValue("?id", CInt(MiRowDistribucionTickets("id")))
                    mysqlCmd4.Parameters.AddWithValue("?idTicket", idTicket)
                    Dim dtB As DataTable = GetGenerico(mysqlCmd4)
                    Dim baseNueva As Decimal = 0
                    ' If the query yields no row, baseNueva stays 0 and is written as the line's
                    ' base.
                    If dtB.Rows.Count = 1 Then
                        baseNueva = dtB.Rows(0)("baseNueva")
                    End If

                    Dim mysqlCmd3 As New MySqlCommand
                    mysqlCmd3 = New MySqlCommand("UPDATE tpv_tickets_impuestos SET Importe = ?impuestoNuevo, Base = ?baseNueva WHERE id = ?id;")
                    mysqlCmd3.Parameters.AddWithValue("?id", CInt(MiRowDistribucionTickets("id")))
                    mysqlCmd3.Parameters.AddWithValue("?impuestoNuevo", ImporteGeneraImpuestos)
                    mysqlCmd3.Parameters.AddWithValue("?baseNueva", baseNueva)
                    VoidGenerico(mysqlCmd3)
                Else
                    Dim mysqlCmd6 As New MySqlCommand
                    mysqlCmd6 = New MySqlCommand("UPDATE tpv_tickets_impuestos SET Importe = ?impuestoNuevo WHERE id = ?id;")
                    mysqlCmd6.Parameters.AddWithValue("?id", CInt(MiRowDistribucionTickets("id")))
                    mysqlCmd6.Parameters.AddWithValue("?impuestoNuevo", ImporteGeneraImpuestos)
                    VoidGenerico(mysqlCmd6)
                End If
                SumaImpuestosTickets = SumaImpuestosTickets + 1
            Next
            ' Runs after all tax lines are rewritten. Impuestos is rounded half to even as in
            ' UpdateTicket, and Canon and Importe are stored as passed.
            Dim mysqlCmd5 As New MySqlCommand
            mysqlCmd5 = New MySqlCommand("UPDATE tpv_tickets SET Impuestos = ?Impuestos, Canon = ?Canon, Importe = ?Importe WHERE id = ?idTicket;")
            mysqlCmd5.Parameters.AddWithValue("?idTicket", idTicket)
            mysqlCmd5.Parameters.AddWithValue("?Impuestos", Math.Round(Impuestos, 2))
            mysqlCmd5.Parameters.AddWithValue("?Canon", Canon)
            mysqlCmd5.Parameters.AddWithValue("?Importe", Importe)
            VoidGenerico(mysqlCmd5)
        End If
    End Sub

    ''' <summary>
    ''' Mesa is the table's GUID in tpv_planos_detalle, the same key UpdateMesaTraspaso uses.
    ''' </summary>
    Public Sub UpdateEstadoMesa(ByVal Mesa As String, ByVal Estado As Integer)
        Dim mysqlCmd As New MySqlCommand
        mysqlCmd = New MySqlCommand("UPDATE tpv_planos_detalle SET Estado = ?Estado WHERE GUID = ?Mesa;")
        mysqlCmd.Parameters.AddWithValue("?Mesa", Mesa)
        mysqlCmd.Parameters.AddWithValue("?Estado", Estado)
        VoidGenerico(mysqlCmd)
    End Sub

    ''' <summary>
    ''' Moves the open tickets of one table to another. Only tickets with Activo = 1 move. The
    ''' destination takes EstadoMesa and the origin is reset to 0.
    ''' </summary>
    Public Sub UpdateMesaTraspaso(ByVal Origen As String, ByVal Destino As String, ByVal EstadoMesa As Integer)
        Dim mysqlCmd As New MySqlCommand
        mysqlCmd = New MySqlCommand("UPDATE tpv_tickets SET Mesa = ?Destino WHERE Mesa = ?Origen AND Activo = 1;")
        mysqlCmd.Parameters.AddWithValue("?Origen", Origen)
        mysqlCmd.Parameters.AddWithValue("?Destino", Destino)
        VoidGenerico(mysqlCmd)
        Dim mysqlCmd2 As New MySqlCommand
        mysqlCmd2 = New MySqlCommand("UPDATE tpv_planos_detalle SET Estado = ?EstadoMesa WHERE GUID = ?Destino;")
        mysqlCmd2.Parameters.AddWithValue("?EstadoMesa", EstadoMesa)
        mysqlCmd2.Parameters.AddWithValue("?Destino", Destino)
        VoidGenerico(mysqlCmd2)
        Dim mysqlCmd3 As New MySqlCommand
        ' This step runs last. If Origen equals Destino, the table ends with state 0, not
        ' EstadoMesa.
        mysqlCmd3 = New MySqlCommand("UPDATE tpv_planos_detalle SET Estado = 0 WHERE GUID = ?Origen;")
        mysqlCmd3.Parameters.AddWithValue("?Origen", Origen)
        VoidGenerico(mysqlCmd3)
    End Sub

    ''' <summary>
    ''' Estado is written into the Activo column, the column UpdateMesaTraspaso filters on.
    ''' </summary>
    Public Sub UpdateEstadoTicket(ByVal idTicket As Integer, ByVal Estado As Integer)
        Dim mysqlCmd As New MySqlCommand
        mysqlCmd = New MySqlCommand("UPDATE tpv_tickets SET Activo = ?Estado WHERE id = ?idTicket;")
        mysqlCmd.Parameters.AddWithValue("?idTicket", idTicket)
        mysqlCmd.Parameters.AddWithValue("?Estado", Estado)
        VoidGenerico(mysqlCmd)
    End Sub

    ''' <summary>
    ''' Reassigns order lines from one ticket to another. With idLinea 0 every line of idViejo
    ''' moves. With any other value only that line moves, and only if it still belongs to idViejo.
    ''' </summary>
    Public Sub UpdateComanda(idViejo As Integer, idNuevo As Integer, Optional ByVal idLinea As Integer = 0)
        Dim mysqlCmd As MySqlCommand = Nothing
        If idLinea = 0 Then
            mysqlCmd = New MySqlCommand("UPDATE tpv_comandas SET idTicket = ?idNuevo WHERE idTicket = ?idViejo;")
            mysqlCmd.Parameters.AddWithValue("?idViejo", idViejo)
            mysqlCmd.Parameters.AddWithValue("?idNuevo", idNuevo)
            VoidGenerico(mysqlCmd)
        Else
            mysqlCmd = New MySqlCommand("UPDATE tpv_comandas SET idTicket = ?idNuevo WHERE idTicket = ?idViejo AND id = ?idLinea;")
            mysqlCmd.Parameters.AddWithValue("?idViejo", idViejo)
            mysqlCmd.Parameters.AddWithValue("?idNuevo", idNuevo)
            mysqlCmd.Parameters.AddWithValue("?idLinea", idLinea)
            VoidGenerico(mysqlCmd)
        End If

    End Sub

    ''' <summary>
    ''' Confirms a payment. ImporteCobrado is copied from the row's own ImporteModificado column,
    ''' not from an argument.
    ''' </summary>
    Public Sub UpdateCobro(ByVal idCobro As Integer, ByVal SaldoGastado As Decimal, ByVal CambioDevuelto As Decimal, ByVal CambioTransferido As Decimal, ByVal FormaPago As Integer, ByVal Mibelor As Integer, ByVal MibelorAplicado As Decimal)
        Dim mysqlCmd As New MySqlCommand
        mysqlCmd = New MySqlCommand("UPDATE tpv_cobros SET ImporteCobrado = ImporteModificado, SaldoGastado = ?SaldoGastado, CambioDevuelto = ?CambioDevuelto, CambioTransferido = ?CambioTransferido, FormaPago = ?FormaPago, Fecha = ?Fecha, Mibelor = ?Mibelor, MibelorAplicado = ?MibelorAplicado WHERE id = ?idCobro;")
        mysqlCmd.Parameters.AddWithValue("?idCobro", idCobro)
        mysqlCmd.Parameters.AddWithValue("?SaldoGastado", SaldoGastado)
        mysqlCmd.Parameters.AddWithValue("?CambioDevuelto", CambioDevuelto)
        mysqlCmd.Parameters.AddWithValue("?CambioTransferido", CambioTransferido)
        mysqlCmd.Parameters.AddWithValue("?FormaPago", FormaPago)
        ' The date comes from this machine's clock, formatted as text, and not from the database
        ' server.
        mysqlCmd.Parameters.AddWithValue("?Fecha", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        mysqlCmd.Parameters.AddWithValue("?Mibelor", Mibelor)
        mysqlCmd.Parameters.AddWithValue("?MibelorAplicado", MibelorAplicado)
        VoidGenerico(mysqlCmd)
    End Sub

    ''' <summary>
    ''' Keyed by TipoSocio. If no row exists for that member type, nothing is inserted and the
    ''' update affects no rows.
    ''' </summary>
    Public Sub UpdateAsignacion(ByVal TipoSocio As Integer, ByVal Asignacion As Integer)
        Dim mysqlCmd As New MySqlCommand
        mysqlCmd = New MySqlCommand("UPDATE tpv_mibelor_asignacion SET Asignacion = ?Asignacion WHERE TipoSocio = ?TipoSocio;")
        mysqlCmd.Parameters.AddWithValue("?TipoSocio", TipoSocio)
        mysqlCmd.Parameters.AddWithValue("?Asignacion", Asignacion)
        VoidGenerico(mysqlCmd)
    End Sub

    ''' <summary>
    ''' The value stored here is read by UpdateOliveiroRenovar as a number of days.
    ''' </summary>
    Public Sub UpdateCaducidad(ByVal TipoSocio As Integer, ByVal Caducidad As Integer)
        Dim mysqlCmd As New MySqlCommand
        mysqlCmd = New MySqlCommand("UPDATE tpv_mibelor_caducidad SET Caducidad = ?Caducidad WHERE TipoSocio = ?TipoSocio;")
        mysqlCmd.Parameters.AddWithValue("?TipoSocio", TipoSocio)
        mysqlCmd.Parameters.AddWithValue("?Caducidad", Caducidad)
        VoidGenerico(mysqlCmd)
    End Sub

    ''' <summary>
    ''' Stores the value per member type. UpdateOliveiroAnular joins this table when it looks up
    ''' entries.
    ''' </summary>
    Public Sub UpdateValor(ByVal TipoSocio As Integer, ByVal Valor As Decimal)
        Dim mysqlCmd As New MySqlCommand
        mysqlCmd = New MySqlCommand("UPDATE tpv_mibelor_valor SET Valor = ?Valor WHERE TipoSocio = ?TipoSocio;")
        mysqlCmd.Parameters.AddWithValue("?TipoSocio", TipoSocio)
        mysqlCmd.Parameters.AddWithValue("?Valor", Valor)
        VoidGenerico(mysqlCmd)
    End Sub

    ''' <summary>
    ''' Changes one canon row by its id. Tickets already saved keep their own Canon column.
    ''' </summary>
    Public Sub UpdateCanon(ByVal idCanon As Integer, ByVal Valor As Decimal)
        Dim mysqlCmd As New MySqlCommand
        mysqlCmd = New MySqlCommand("UPDATE tpv_canon SET Canon = ?Valor WHERE id = ?idCanon;")
        mysqlCmd.Parameters.AddWithValue("?idCanon", idCanon)
        mysqlCmd.Parameters.AddWithValue("?Valor", Valor)
        VoidGenerico(mysqlCmd)
    End Sub

    ''' <summary>
    ''' Renews the loyalty entry of a client that expired earliest, provided it is not yet charged
    ''' or consumed. Its new expiry is Fecha plus the day count for the client's member type.
    ''' </summary>
    Public Sub UpdateOliveiroRenovar(ByVal idCliente As Integer, ByVal Fecha As String, Optional ByVal idUsuario As Integer = 0)
        'Buscamos la caducidad

        Dim mysqlCmd2 As New MySqlCommand
        Dim Caducidad As Integer = 0
        mysqlCmd2 = New MySqlCommand("SELECT CA.Caducidad FROM tpv_clientes C INNER JOIN tpv_mibelor_caducidad CA ON C.TipoSocio = CA.TipoSocio WHERE C.id = ?idCliente")
        mysqlCmd2.Parameters.AddWithValue("?idCliente", idCliente)
        Dim dt As DataTable = GetGenerico(mysqlCmd2)
        ' When the client or its member type has no caducity row, Caducidad stays 0 and the new
        ' expiry equals Fecha.
        If dt.Rows.Count = 1 Then
            Caducidad = dt.Rows(0)("Caducidad")
        End If

        ' Convert.ToDateTime parses Fecha with the current culture, while the same string is
        ' passed to MySQL unchanged. Both must read as the same day.
        Dim FechaAct As Date = Convert.ToDateTime(Fecha)
        Dim FechaVto As Date = FechaAct.AddDays(Caducidad)

        Dim m As New MySqlCommand
        ' Only entries whose FechaCaducidad is strictly before Fecha qualify, and LIMIT 0,1 takes
        ' the oldest of them. Example: with Caducidad 30 its expiry becomes Fecha plus 30 days.
        m = New MySqlCommand("SELECT id FROM tpv_mibelor WHERE idCliente = ?idCliente AND FechaCaducidad < ?Fecha AND idCobro IS NULL AND Consumido IS NULL ORDER BY FechaCaducidad ASC LIMIT 0,1;")
        m.Parameters.AddWithValue("?idCliente", idCliente)
        m.Parameters.AddWithValue("?Fecha", Fecha)
        Dim dt2 As DataTable = GetGenerico(m)
        If dt2.Rows.Count = 1 Then
            Dim idO As Integer = dt2.Rows(0)("id")
            Dim mysqlCmd As New MySqlCommand
            mysqlCmd = New MySqlCommand("UPDATE tpv_mibelor SET idUsuario = ?idUsuario, Fecha = ?Fecha, FechaCaducidad = ?FechaCaducidad WHERE id = ?id;")
            mysqlCmd.Parameters.AddWithValue("?idUsuario", idUsuario)
            mysqlCmd.Parameters.AddWithValue("?id", idO)
            mysqlCmd.Parameters.AddWithValue("?Fecha", Fecha)
            mysqlCmd.Parameters.AddWithValue("?FechaCaducidad", FechaVto.ToString("yyyy-MM-dd"))
            VoidGenerico(mysqlCmd)
        End If
    End Sub

    ''' <summary>
    ''' Sets only the invoice link, and leaves the other ticket columns that UpdateTicket would
    ''' rewrite unchanged.
    ''' </summary>
    Public Sub UpdateTicketFactura(ByVal idTicket As Integer, ByVal idFactura As Integer)
        Dim mysqlCmd As New MySqlCommand
        mysqlCmd = New MySqlCommand("UPDATE tpv_tickets SET idFactura = ?idFactura WHERE id = ?idTicket")
        mysqlCmd.Parameters.AddWithValue("?idFactura", idFactura)
        mysqlCmd.Parameters.AddWithValue("?idTicket", idTicket)
        VoidGenerico(mysqlCmd)
    End Sub

    ''' <summary>
    ''' Sets only the client of the ticket.
    ''' </summary>
    Public Sub UpdateTicketCliente(ByVal idTicket As Integer, ByVal idCliente As Integer)
        Dim mysqlCmd As New MySqlCommand
        mysqlCmd = New MySqlCommand("UPDATE tpv_tickets SET idCliente = ?idCliente WHERE id = ?idTicket")
        mysqlCmd.Parameters.AddWithValue("?idCliente", idCliente)
        mysqlCmd.Parameters.AddWithValue("?idTicket", idTicket)
        VoidGenerico(mysqlCmd)
    End Sub

    ''' <summary>
    ''' Marks one still-valid loyalty entry of the client as consumed. Validity is checked against
    ''' today's date on this machine, not against Fecha. Fecha is only the value stored in
    ''' Consumido.
    ''' </summary>
    Public Sub UpdateOliveiroAnular(ByVal idCliente As Integer, ByVal Fecha As String, Optional ByVal idUsuario As Integer = 0)

        Dim mysqlCmd As New MySqlCommand
        mysqlCmd = New MySqlCommand("SELECT O.id, O.Fecha, CASE WHEN O.idUsuario = 6666 THEN 'Administrador' ELSE CASE WHEN O.idUsuario = 9999 THEN 'Superadministrador' ELSE COALESCE(U.Nombre, 'Automático') END END `Asignador`, V.Valor FROM tpv_mibelor O INNER JOIN tpv_mibelor_valor V ON O.TipoSocio = V.TipoSocio LEFT JOIN tpv_usuarios U ON O.idUsuario = U.id WHERE O.idCliente = ?idCliente AND O.FechaCaducidad >= ?Fecha AND O.idCobro IS NULL AND O.Consumido IS NULL ORDER BY O.Fecha DESC, O.id DESC;")
        mysqlCmd.Parameters.AddWithValue("?idCliente", idCliente)
        mysqlCmd.Parameters.AddWithValue("?Fecha", Date.Now.ToString("yyyy-MM-dd"))
        Dim dt As DataTable = GetGenerico(mysqlCmd)
        ' Rows come newest first (Fecha, then id), so the most recently assigned entry is the one
        ' consumed.
        If dt.Rows.Count > 0 Then
            Dim idO As Integer = dt.Rows(0)("id")
            Dim mysqlCmd2 As New MySqlCommand
            mysqlCmd2 = New MySqlCommand("UPDATE tpv_mibelor SET idUsuario = ?idUsuario, Consumido = ?Fecha WHERE id = ?id;")
            mysqlCmd2.Parameters.AddWithValue("?idUsuario", idUsuario)
            mysqlCmd2.Parameters.AddWithValue("?id", idO)
            mysqlCmd2.Parameters.AddWithValue("?Fecha", Fecha)
            VoidGenerico(mysqlCmd2)
        End If
    End Sub

    ''' <summary>
    ''' Renames a tax and changes its percentage. Stored ticket tax lines keep their amounts.
    ''' </summary>
    Public Sub UpdateImpuesto(ByVal id As Integer, ByVal Nombre As String, ByVal Porcentaje As Decimal)
        Dim mysqlCmd As New MySqlCommand
        mysqlCmd = New MySqlCommand("UPDATE tpv_impuestos SET NombreImpuesto = ?NombreImpuesto, Porcentaje = ?Porcentaje WHERE id = ?id;")
        mysqlCmd.Parameters.AddWithValue("?NombreImpuesto", Nombre)
        mysqlCmd.Parameters.AddWithValue("?id", id)
        mysqlCmd.Parameters.AddWithValue("?Porcentaje", Porcentaje)
        VoidGenerico(mysqlCmd)

    End Sub

    ''' <summary>
    ''' The company row is found through the terminal whose hddserial matches this instance's
    ''' hddserial. If none matches, no row is updated.
    ''' </summary>
    Public Sub UpdateImpuestoGeneral(ByVal Incluidos As Boolean)
        Dim mysqlCmd As New MySqlCommand
        mysqlCmd = New MySqlCommand("UPDATE tpv_empresa SET ImpuestosIncluidos = ?ImpuestosIncluidos WHERE id = (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial);")
        mysqlCmd.Parameters.AddWithValue("?hddserial", hddserial)
        mysqlCmd.Parameters.AddWithValue("?ImpuestosIncluidos", Incluidos)
        VoidGenerico(mysqlCmd)
    End Sub

    ''' <summary>
    ''' Rewrites every stock row tied to the order line. The weighed quantity is stored negated (250
    ''' becomes -250), with the format set to 3.
    ''' </summary>
    Public Sub UpdatePesoEnStock(ByVal Linea As Integer, ByVal CantidadPesada As Integer)
        Dim mysqlCmd2 As New MySqlCommand
        mysqlCmd2 = New MySqlCommand("UPDATE tpv_stock SET idFormato = ?idFormato, Cantidad = -1 * ?CantidadPesada WHERE idLineaPedido = ?Linea")
        mysqlCmd2.Parameters.AddWithValue("?idFormato", 3)
        mysqlCmd2.Parameters.AddWithValue("?CantidadPesada", CantidadPesada)
        mysqlCmd2.Parameters.AddWithValue("?Linea", Linea)
        VoidGenerico(mysqlCmd2)
    End Sub


#End Region

End Class
