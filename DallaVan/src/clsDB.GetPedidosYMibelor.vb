' Read-only queries for the point-of-sale database, written as a partial of clsDB. Each method
' builds one parameterised MySqlCommand, binds its inputs, and returns whatever GetGenerico
' produces for it. Queries for stock, orders and pending orders are filtered by the class field
' hddserial, so they depend on it being set before they are called. Session totals use
' COALESCE(SUM(...),0), so they always return one row. Lookups that GROUP BY instead return no
' rows when nothing matches, so callers must handle both shapes.
Imports MySql.Data.MySqlClient

Partial Public Class clsDB

    Public Function GetCaducados() As DataTable
        ' Returns dated stock for terminals whose hddserial matches and that expires within three
        ' days or has already expired. DATEDIFF gives 3 for three days ahead, which is kept; 4 is
        ' dropped; negative values are kept. Quantity is shown in kilos when the format has Kilos,
        ' else in litros, else as raw units. For example, Cantidad 2.5 with Kilos 0.4 gives "1.0
        ' kilos". The AL subquery adds an id 0 row named 'Almacén General' for every warehouse
        ' row, and DISTINCT collapses the repeats. Every other warehouse is labelled "Restaurant >
        ' Warehouse".
        Dim cmd As New MySqlCommand("SELECT DISTINCT A.Descripcion, C.Nombre Familia, AL.Almacen, CASE WHEN F.Kilos > 0 THEN CONCAT(CAST(ROUND(S.Cantidad * F.Kilos, 1) AS CHAR), ' kilos') ELSE CASE WHEN F.Litros > 0 THEN CONCAT(CAST(ROUND(S.Cantidad * F.Litros, 1) AS CHAR), ' litros') ELSE CONCAT(CAST(S.Cantidad AS CHAR), ' unidades') END END Cantidad, S.Observaciones, DATE_FORMAT(S.Elaboracion, '%d-%m-%Y') Elaboracion, DATE_FORMAT(S.Caducidad, '%d-%m-%Y') Caducidad, DATEDIFF(S.Caducidad, NOW()) Diff FROM tpv_articulos A INNER JOIN tpv_stock S ON A.id = S.idArticuloFormato INNER JOIN tpv_articulos_base B ON A.id_articulo = B.id INNER JOIN tpv_articulos_base_restaurantes ABR ON B.id = ABR.ArticuloBase INNER JOIN tpv_restaurante R ON ABR.Restaurante = R.id INNER JOIN tpv_tpvs T ON R.id_empresa = T.id_empresa INNER JOIN tpv_categorias C ON B.Familia = C.id INNER JOIN tpv_formatos F ON S.idFormato = F.id INNER JOIN ( SELECT DISTINCT X.id, CASE WHEN X.id=0 THEN X.Nombre ELSE CONCAT(R.Nombre, ' > ', X.Nombre) END Almacen FROM ( SELECT 0 id, id_Restaurante, 'Almacén General' Nombre, '' Observaciones FROM tpv_almacenes UNION ALL SELECT id, id_Restaurante, Nombre, Observaciones FROM tpv_almacenes ) X INNER JOIN tpv_restaurante R ON R.id = X.id_Restaurante ) AL ON S.idAlmacen = AL.id WHERE S.Elaboracion IS NOT NULL AND S.Caducidad IS NOT NULL AND DATEDIFF(S.Caducidad, NOW()) < 4 AND T.hddserial = ?hddserial;")
        cmd.Parameters.AddWithValue("?hddserial", hddserial)
        ' The result rows come from GetGenerico. The joins through restaurant and terminal can
        ' repeat a stock row, which is why the outer SELECT is DISTINCT.
        Return GetGenerico(cmd)
    End Function


    Public Function GetIngredientesPorMovimiento(idMovimientoStock As Integer) As DataTable
        ' LEFT JOIN keeps one row for the stock movement even when the article has no kit
        ' ingredients, with the I.* columns null. Callers still get Unidades, idAlmacen and the
        ' "Elaboración #id" label in that case.
        Dim cmd As New MySqlCommand("SELECT I.*, S.Cantidad Unidades, S.idAlmacen, CONCAT('Elaboración #', CAST(S.id AS CHAR), ' ', A.Descripcion) Descripcion FROM tpv_stock S INNER JOIN tpv_articulos A ON S.idArticuloFormato = A.id LEFT JOIN tpv_ingredientes_kit I ON A.id = I.idArticulo WHERE S.id = ?idMovimientoStock;")
        cmd.Parameters.AddWithValue("?idMovimientoStock", idMovimientoStock)
        Return GetGenerico(cmd)
    End Function

    Public Function GetIngredientesPorPedido(idPedido As Integer) As DataTable
        ' Same shape as GetIngredientesPorMovimiento, but it reads from an order row. The label
        ' uses "Pedido #id - ", and units come from P.Unidades instead of the stock quantity.
        Dim cmd As New MySqlCommand("SELECT I.*, P.Unidades, P.idAlmacen, CONCAT('Pedido #', CAST(P.id AS CHAR), ' - ', A.Descripcion) Descripcion FROM tpv_pedidos P INNER JOIN tpv_articulos A ON P.idArticuloFormato = A.id LEFT JOIN tpv_ingredientes_kit I ON A.id = I.idArticulo WHERE P.id = ?idPedido;")
        cmd.Parameters.AddWithValue("?idPedido", idPedido)
        Return GetGenerico(cmd)
    End Function

    Public Function GetTemperatura(idArticulo As Integer) As DataTable
        ' Temperature is stored on the base article, so the format article id is resolved through
        ' id_articulo. An unknown id yields no rows.
        Dim cmd As New MySqlCommand("SELECT B.Temperatura FROM tpv_articulos_base B INNER JOIN tpv_articulos A ON A.id_articulo = B.id WHERE A.id = ?idArticulo;")
        cmd.Parameters.AddWithValue("?idArticulo", idArticulo)
        Return GetGenerico(cmd)
    End Function

    Public Function GetCantidad(idArticulo As Integer) As DataTable
        ' Builds a display string from the article's unit count and its format name. Six units of
        ' a format named "X" gives "6 X".
        Dim cmd As New MySqlCommand("SELECT CONCAT(CAST(A.Unidades AS CHAR), ' ', F.Formato) Cantidad FROM tpv_articulos A INNER JOIN tpv_formatos F ON A.Formato = F.id WHERE A.id = ?idArticulo;")
        cmd.Parameters.AddWithValue("?idArticulo", idArticulo)
        Return GetGenerico(cmd)
    End Function

    Public Function GetPedidosPendientesVentaDirecta() As DataTable
        ' Only Estado 0 and 1 are returned. Rows in state 2, which GetPedidos labels 'Servido',
        ' are excluded.
        Dim cmd As New MySqlCommand("SELECT * FROM pedidos_pendientes_venta_directa WHERE hddserial = ?hddserial AND Estado IN (0,1);")
        cmd.Parameters.AddWithValue("?hddserial", hddserial)
        Return GetGenerico(cmd)
    End Function

    Public Function GetPedidosPendientesConsumo() As DataTable
        ' Same filter as GetPedidosPendientesVentaDirecta, applied to the consumption-order view.
        Dim cmd As New MySqlCommand("SELECT * FROM pedidos_pendientes_consumo WHERE hddserial = ?hddserial AND Estado IN (0,1);")
        cmd.Parameters.AddWithValue("?hddserial", hddserial)
        Return GetGenerico(cmd)
    End Function

    Public Function GetPedidosPendientesElaboraciones() As DataTable
        ' Same filter, applied to the elaborations view.
        Dim cmd As New MySqlCommand("SELECT * FROM pedidos_pendientes_elaboraciones WHERE hddserial = ?hddserial AND Estado IN (0,1);")
        cmd.Parameters.AddWithValue("?hddserial", hddserial)
        Return GetGenerico(cmd)
    End Function

    Public Function GetPedidosPendientesKitStock() As DataTable
        ' Same filter, applied to the kit-with-stock view.
        Dim cmd As New MySqlCommand("SELECT * FROM pedidos_pendientes_kit_stock WHERE hddserial = ?hddserial AND Estado IN (0,1);")
        cmd.Parameters.AddWithValue("?hddserial", hddserial)
        Return GetGenerico(cmd)
    End Function

    Public Function GetPedido(idPedido As Integer) As DataTable
        ' An order points either at a base article (idArticuloBase <> 0) or at a format article
        ' (idArticuloBase = 0). Each CASE picks the matching side of the two LEFT JOINs. For a
        ' format article, units are scaled by the article's own unit count: P.Unidades 3 with
        ' A.Unidades 6 gives 18. The format also comes from the article instead of P.idFormato.
        Dim cmd As New MySqlCommand("SELECT P.id, P.idArticuloBase, P.idArticuloFormato, CASE WHEN P.idArticuloBase = 0 THEN A.Descripcion ELSE AB.Descripcion END Articulo, CASE WHEN P.idArticuloBase = 0 THEN A.Categoria ELSE AB.Categoria END Familia, CASE WHEN P.idArticuloBase = 0 THEN P.Unidades * A.Unidades ELSE P.Unidades END Unidades, CASE WHEN P.idArticuloBase = 0 THEN A.Formato ELSE P.idFormato END idFormato, P.FechaEvento, P.idAlmacen, P.idAlmacen2, P.Proveedor, P.Observaciones, CASE WHEN P.idArticuloBase = 0 THEN A.Temperatura ELSE AB.Temperatura END Temperatura, P.EventoCliente, P.EsEncargo, P.Estado FROM tpv_pedidos P " _
                                    & " LEFT JOIN (SELECT B.*, C.Nombre Categoria FROM tpv_articulos_base B INNER JOIN tpv_categorias C ON B.Familia = C.id) AB ON P.idArticuloBase = AB.id " _
                                    & " LEFT JOIN (SELECT A.*, C.Nombre Categoria, B.Temperatura FROM tpv_articulos A INNER JOIN tpv_articulos_base B ON A.id_articulo = B.id INNER JOIN tpv_categorias C ON B.Familia = C.id) A ON P.idArticuloFormato = A.id " _
                                    & " WHERE P.id = ?idPedido;")
        ' A missing id returns no rows rather than a row of nulls.
        cmd.Parameters.AddWithValue("?idPedido", idPedido)
        Return GetGenerico(cmd)
    End Function

    Public Function GetPedidos() As DataTable
        ' Merges the four pending-order views into one list, labelled by Clasificacion. UNION ALL
        ' matches columns by position, so the V.* of the first three views must line up with the
        ' explicit column list of the elaborations view. Only elaborations supply a real `Fecha
        ' Caducidad`; the others put NULL. The nested REPLACE turns Estado 0, 1 and 2 into
        ' 'Solicitado', 'Pendiente' and 'Servido'.
        Dim cmd As New MySqlCommand("SELECT 'Artículo de venta directa' Clasificacion, V.*, CAST(REPLACE(REPLACE(REPLACE(Estado, 0, 'Solicitado'), 1, 'Pendiente'), 2, 'Servido') AS CHAR) `Estado pedido`, NULL `Fecha Caducidad` FROM pedidos_pendientes_venta_directa V WHERE V.hddserial = ?hddserial " _
                                    & " UNION ALL SELECT 'Artículo de consumo' Clasificacion, V.*, CAST(REPLACE(REPLACE(REPLACE(Estado, 0, 'Solicitado'), 1, 'Pendiente'), 2, 'Servido') AS CHAR) `Estado pedido`, NULL `Fecha Caducidad` FROM pedidos_pendientes_consumo V WHERE V.hddserial = ?hddserial" _
                                    & " UNION ALL SELECT 'Kit con stock' Clasificacion, V.*, CAST(REPLACE(REPLACE(REPLACE(Estado, 0, 'Solicitado'), 1, 'Pendiente'), 2, 'Servido') AS CHAR) `Estado pedido`, NULL `Fecha Caducidad` FROM pedidos_pendientes_kit_stock V WHERE V.hddserial = ?hddserial" _
                                    & " UNION ALL SELECT 'Elaboración' Clasificacion, `Nº de pedido`,`Usuario`,`Fecha de pedido`,`idArticuloBase`,`idArticuloFormato`,`Artículo`,`Unidades de formato`,`Proveedor`,`Almacén de Origen`,`Almacén de Destino`,`Fecha de entrega prevista`,`Evento / Cliente`,`Consumir en local`,`Orden Enviada`,`hddserial`,`Estado`,`FechaRecepcion`, CAST(REPLACE(REPLACE(REPLACE(Estado, 0, 'Solicitado'), 1, 'Pendiente'), 2, 'Servido') AS CHAR) `Estado pedido`, `Fecha Caducidad` FROM pedidos_pendientes_elaboraciones V WHERE V.hddserial = ?hddserial;")
        ' One binding of ?hddserial supplies all four occurrences in the union.
        cmd.Parameters.AddWithValue("?hddserial", hddserial)
        Return GetGenerico(cmd)
    End Function

    Public Function GetMibelor(Cliente As Integer) As DataTable
        Dim cmd As MySqlCommand = Nothing
        ' Counts a client's entries that are unconsumed, not linked to a cobro, and not yet
        ' expired. An entry whose FechaCaducidad is today still counts. Valor is taken from the
        ' client's current TipoSocio, not the TipoSocio stored on each entry. When the client has
        ' none available, GROUP BY produces no rows instead of a zero count.
        cmd = New MySqlCommand("SELECT O.idCliente, V.Valor, COUNT(*) Mibelor FROM tpv_mibelor O INNER JOIN tpv_clientes C ON O.idCliente = C.id INNER JOIN tpv_mibelor_valor V ON C.TipoSocio = V.TipoSocio WHERE (ISNULL(O.Consumido) AND ISNULL(O.idCobro) AND (O.FechaCaducidad >= ?Fecha)) AND O.idCliente = ?Cliente GROUP BY O.idCliente, V.Valor")
        cmd.Parameters.AddWithValue("?Cliente", Cliente)
        ' Today's date is passed as a yyyy-MM-dd string so it compares by day against
        ' FechaCaducidad.
        cmd.Parameters.AddWithValue("?Fecha", Date.Now.ToString("yyyy-MM-dd"))
        Return GetGenerico(cmd)
    End Function

    Public Function GetSaldoCliente(idCliente As Integer) As DataTable
        ' Because of GROUP BY, a client with no balance movements gets no rows, not a row with
        ' Saldo 0.
        Dim cmd As New MySqlCommand("SELECT SUM(Movimiento) Saldo FROM tpv_clientes_saldo WHERE idCliente = ?idCliente GROUP BY idCliente;")
        cmd.Parameters.AddWithValue("?idCliente", idCliente)
        Return GetGenerico(cmd)
    End Function

    Public Function GetCanonAplicable(TipoEvento As String, Comensales As Integer) As DataTable
        Dim s As String = String.Empty
        ' Maps the event type and diner count onto the TipoEvento text stored in tpv_canon. Only
        ' "Evento familiar" and "Evento empresarial" are mapped.
        Select Case TipoEvento
            Case "Evento familiar"
                s = "Evento familiar"
            Case "Evento empresarial"
                ' Business events are banded by Comensales. 14 or fewer, including zero or
                ' negative, is the first band; 40 gives "de 15 a 60"; 61 and above is the last
                ' band.
                If Comensales <= 14 Then
                    s = "Evento empresarial hasta 14 comensales"
                ElseIf Comensales > 14 And Comensales <= 60 Then
                    s = "Evento empresarial de 15 a 60 comensales"
                ElseIf Comensales > 60 Then
                    s = "Evento empresarial a partir de 61 comensales"
                End If
        End Select

        ' The canon is found by exact text match, so these strings must match tpv_canon.TipoEvento
        ' exactly.
        Dim cmd As New MySqlCommand("SELECT Canon FROM tpv_canon WHERE TipoEvento = ?TipoEvento;")
        cmd.Parameters.AddWithValue("?TipoEvento", s)
        Return GetGenerico(cmd)
    End Function

    Public Function GetPagadores(idTicket As Integer) As DataTable
        ' Lists the sub-tickets split from idTicket. A ticket with no client shows as 'CLIENTE
        ' CONTADO'. Activo = 1 is reported as not paid, and any other value as paid.
        Dim cmd As New MySqlCommand("SELECT T.id, COALESCE(C.Nombre, 'CLIENTE CONTADO') Cliente, T.Impuestos, T.Canon, T.Importe, CASE WHEN T.Activo = 1 THEN 'No' ELSE 'Sí' END Pagado FROM tpv_tickets T LEFT JOIN tpv_clientes C ON T.idCliente = C.id WHERE T.idTicketDividido = ?idTicket;")
        cmd.Parameters.AddWithValue("?idTicket", idTicket)
        Return GetGenerico(cmd)
    End Function

    Public Function GetNumeroMesa(ByVal guid As String) As DataTable
        ' Resolves a table's number from the GUID of its entry in tpv_planos_detalle.
        Dim command As MySqlCommand = New MySqlCommand("select numero from tpv_planos_detalle where guid = ?guid;")
        command.Parameters.AddWithValue("?guid", guid)
        Return GetGenerico(command)
    End Function

    Public Function GetZ(idSesion As Integer) As DataTable
        ' Z report for a cash session. It includes only closed tickets (Activo = 0) with
        ' non-annulled cobros in that session, newest first. `Forma de Pago` is chosen in order.
        ' With ImporteModificado 10, MibelorAplicado 12 and SaldoGastado 0, it gives 'Mibelor'.
        ' With Mibelor 8 plus Saldo 5 = 13 > 10 and saldo > 0, it gives 'Mibelor/Saldo'. Saldo
        ' alone above the amount with no Mibelor gives 'Saldo'. Anything else uses the
        ' payment-method name. The inner joins on zone and summed taxes drop tickets that have no
        ' zone or no tax rows.
        Dim cmd As New MySqlCommand("SELECT T.id `N. Ticket`, DATE_FORMAT(CO.Fecha,'%d/%m/%Y %H:%i:%s') Fecha, COALESCE(C.Nombre, 'CONTADO') Cliente, COALESCE(Z.Nombre, ' - ') Zona, COALESCE(Z.idTarifa,1) Tarifa, T.Usuario, CASE WHEN CO.MibelorAplicado > CO.ImporteModificado AND CO.SaldoGastado = 0 THEN 'Mibelor' ELSE CASE WHEN (CO.MibelorAplicado+CO.SaldoGastado) > CO.ImporteModificado AND CO.SaldoGastado > 0 THEN 'Mibelor/Saldo' ELSE CASE WHEN CO.SaldoGastado > CO.ImporteModificado AND CO.MibelorAplicado = 0 THEN 'Saldo' ELSE F.Nombre END END END `Forma de Pago`, T.idUsuario,T.ImporteBase Ticket_Importe, T.DescuentoPorcentajeAplicado + T.DescuentoEuros Ticket_Descuento, CO.Canon Ticket_Canon, ROUND(T.Impuestos,2) Ticket_Impuestos, CO.DescuentoPorcentajeAplicado Caja_DescuentoEuros, CO.ImporteModificado Importe, TI.Importe Impuestos, CO.DescuentoEuros Caja_TarjetaRegalo, CO.Mibelor Caja_Mibelor, CO.MibelorAplicado Caja_MibelorValor, T.idZona, CO.SaldoGastado, CO.CambioTransferido, CASE WHEN Mibelor>0 THEN 'Sí' ELSE 'No' END `+ Mibelor`, CASE WHEN SaldoGastado>0 THEN 'Sí' ELSE 'No' END `+ Saldo`, T.ImpuestosIncluidos FROM tpv_tickets T LEFT JOIN tpv_clientes C ON T.idCliente = C.id INNER JOIN tpv_zonas Z ON T.idZona = Z.id INNER JOIN tpv_cobros CO ON T.id = CO.idTicket INNER JOIN tpv_formaspago F ON CO.FormaPago = F.id INNER JOIN (SELECT idTicket, SUM(Importe) Importe FROM tpv_tickets_impuestos GROUP BY idTicket) TI ON T.id = TI.idTicket WHERE T.Activo = 0 AND CO.idSesion = ?idSesion AND CO.Anulado = 0 ORDER BY CO.Fecha DESC;")
        cmd.Parameters.AddWithValue("?idSesion", idSesion)
        Return GetGenerico(cmd)
    End Function

    Public Function GetTicketsPendientes(idCliente As Integer) As DataTable
        Dim cmd As MySqlCommand = Nothing
        ' Only cobros with FormaPago 4 that are not annulled are listed. A positive idCliente
        ' restricts the list to that client. Zero or negative lists every client and adds the
        ' client id and name. In that case the inner join to tpv_clientes drops tickets without a
        ' client.
        If idCliente > 0 Then
            cmd = New MySqlCommand("SELECT T.id `N. Ticket`, DATE_FORMAT(C.Fecha,'%d/%m/%Y %H:%i:%s') Fecha, COALESCE(R.Nombre, '-') Restaurante, COALESCE(Z.Nombre, '-') Zona, Usuario, C.ImporteCobrado `Importe pendiente`, C.id idCobroPendiente FROM tpv_tickets T INNER JOIN tpv_cobros C ON T.id = C.idTicket LEFT JOIN tpv_restaurante R ON T.idRestaurante = R.id LEFT JOIN tpv_zonas Z ON T.idZona = Z.id WHERE C.FormaPago = 4 AND T.idCliente = ?idCliente AND C.Anulado = 0 ORDER BY C.Fecha DESC;")
            cmd.Parameters.AddWithValue("?idCliente", idCliente)
        Else
            cmd = New MySqlCommand("SELECT T.id `N. Ticket`, CL.id idCliente, CL.Nombre Cliente, DATE_FORMAT(C.Fecha,'%d/%m/%Y %H:%i:%s') Fecha, COALESCE(R.Nombre, '-') Restaurante, COALESCE(Z.Nombre, '-') Zona, Usuario, C.ImporteCobrado `Importe pendiente`, C.id idCobroPendiente FROM tpv_tickets T INNER JOIN tpv_cobros C ON T.id = C.idTicket LEFT JOIN tpv_restaurante R ON T.idRestaurante = R.id LEFT JOIN tpv_zonas Z ON T.idZona = Z.id INNER JOIN tpv_clientes CL ON T.idCliente = CL.id WHERE C.FormaPago = 4 AND C.Anulado = 0 ORDER BY C.Fecha DESC;")
        End If
        ' idCobroPendiente is returned so the caller can identify the specific cobro row behind
        ' each pending amount.
        Return GetGenerico(cmd)
    End Function

    Public Function GetPagosProveedores(idSesion As Integer) As DataTable
        ' COALESCE makes a session with no supplier payments return Importe 0 rather than NULL.
        Dim cmd As New MySqlCommand("SELECT COALESCE(SUM(Importe),0) Importe FROM tpv_pagos_proveedores WHERE idSesion = ?idSesion;")
        cmd.Parameters.AddWithValue("?idSesion", idSesion)
        Return GetGenerico(cmd)
    End Function

    Public Function GetSaldoTransferido(idSesion As Integer) As DataTable
        ' Only positive movements are added, so balance spent in the session (negative movements)
        ' does not reduce this figure.
        Dim cmd As New MySqlCommand("SELECT COALESCE(SUM(Movimiento),0) Importe FROM tpv_clientes_saldo WHERE idSesion = ?idSesion AND Movimiento > 0;")
        cmd.Parameters.AddWithValue("?idSesion", idSesion)
        Return GetGenerico(cmd)
    End Function

    Public Function GetOtros(idSesion As Integer, Sacado As Boolean) As DataTable
        Dim cmd As MySqlCommand = Nothing
        ' Sacado selects the sign. True sums only negative amounts, so the result is zero or
        ' below; false sums only positive ones. Movements of -20 and +50 give -20 or 50
        ' respectively.
        If Sacado Then
            cmd = New MySqlCommand("SELECT COALESCE(SUM(Importe),0) Importe FROM tpv_otros WHERE idSesion = ?idSesion AND Importe < 0;")
        Else
            cmd = New MySqlCommand("SELECT COALESCE(SUM(Importe),0) Importe FROM tpv_otros WHERE idSesion = ?idSesion AND Importe > 0;")
        End If
        cmd.Parameters.AddWithValue("?idSesion", idSesion)
        Return GetGenerico(cmd)
    End Function

    Public Function GetCambio(idSesion As Integer) As DataTable
        ' Adds the fifteen c and e columns within each row, then sums the rows of the session. In
        ' SQL, a NULL in any of those columns makes that row's total NULL, and SUM then skips the
        ' row. An empty session returns 0.
        Dim cmd As New MySqlCommand("SELECT COALESCE(SUM(c1+c2+c5+c10+c20+c50+e1+e2+e5+e10+e20+e50+e100+e200+e500),0) Importe FROM tpv_cambio WHERE idSesion = ?idSesion;")
        cmd.Parameters.AddWithValue("?idSesion", idSesion)
        Return GetGenerico(cmd)
    End Function

    Public Function GetEstadoMesa(Mesa As String) As DataTable
        ' Looks the table up by GUID, the same key GetNumeroMesa uses.
        Dim cmd As New MySqlCommand("SELECT Estado FROM tpv_planos_detalle WHERE GUID = ?Mesa;")
        cmd.Parameters.AddWithValue("?Mesa", Mesa)
        Return GetGenerico(cmd)
    End Function

    Public Function GetTiposSocio() As DataTable
        ' Every member type is returned, even without configuration. Missing value, expiry and
        ' assignment settings fall back to 20, 90 and 1.
        Dim cmd As New MySqlCommand("SELECT T.*, COALESCE(V.Valor, 20) Valor, COALESCE(C.Caducidad, 90) Caducidad, COALESCE(A.Asignacion, 1) Asignacion FROM tpv_socios_tipos T LEFT JOIN tpv_mibelor_valor V ON T.id = V.TipoSocio LEFT JOIN tpv_mibelor_caducidad C ON T.id = C.TipoSocio LEFT JOIN tpv_mibelor_asignacion A ON T.id = A.TipoSocio ORDER BY T.id")
        Return GetGenerico(cmd)
    End Function

    Public Function GetCanon() As DataTable
        ' Full canon table in id order. GetCanonAplicable instead picks a single row by
        ' TipoEvento.
        Dim cmd As New MySqlCommand("SELECT * FROM tpv_canon ORDER BY id;")
        Return GetGenerico(cmd)
    End Function

    Public Function GetMibelorLog(Fecha As String) As DataTable
        ' Fecha is passed as given, so the caller's string must match the stored format of
        ' tpv_mibelor_log.Fecha.
        Dim cmd As New MySqlCommand("SELECT * FROM tpv_mibelor_log WHERE Fecha = ?Fecha;")
        cmd.Parameters.AddWithValue("?Fecha", Fecha)
        Return GetGenerico(cmd)
    End Function

    Public Function GetSociosConAsignacion(Fecha As String) As DataTable
        ' Active clients with a member type above 0 and AsignarMibelor = 1 that have both
        ' assignment and expiry settings. The LEFT JOIN with O.Fecha IS NULL keeps only those with
        ' no tpv_mibelor entry on Fecha. Once entries are inserted for that date, the same call no
        ' longer returns those clients.
        Dim cmd As New MySqlCommand("SELECT C.id, A.Asignacion, CA.Caducidad, C.TipoSocio FROM tpv_clientes C  INNER JOIN tpv_mibelor_asignacion A ON C.TipoSocio = A.TipoSocio INNER JOIN tpv_mibelor_caducidad CA ON C.TipoSocio = CA.TipoSocio LEFT JOIN tpv_mibelor O ON C.id = O.idCliente AND O.Fecha = ?Fecha WHERE C.Activo = 1 AND C.TipoSocio > 0 AND C.AsignarMibelor = 1 AND O.Fecha IS NULL;")
        cmd.Parameters.AddWithValue("?Fecha", Fecha)
        Return GetGenerico(cmd)
    End Function

    Public Function GetMibelorAsignados(Optional idCliente As Integer = 0) As DataTable
        Dim cmd As MySqlCommand = Nothing
        ' An idCliente of 0 lists entries for all clients and adds the member's name. Any other
        ' value filters to that client and omits the name. Users 6666 and 9999 are shown as
        ' 'Administrador' and 'Superadministrador', and a user with no match as 'Automático'.
        If idCliente = 0 Then
            cmd = New MySqlCommand("SELECT O.id, O.Fecha, CASE WHEN O.idUsuario = 6666 THEN 'Administrador' ELSE CASE WHEN O.idUsuario = 9999 THEN 'Superadministrador' ELSE COALESCE(U.Nombre, 'Automático') END END `Asignador`, C.Nombre Socio, V.Valor FROM tpv_mibelor O INNER JOIN tpv_mibelor_valor V ON O.TipoSocio = V.TipoSocio INNER JOIN tpv_clientes C ON O.idCliente = C.id LEFT JOIN tpv_usuarios U ON O.idUsuario = U.id ORDER BY O.Fecha DESC, O.id DESC;")
        Else
            cmd = New MySqlCommand("SELECT O.id, O.Fecha, CASE WHEN O.idUsuario = 6666 THEN 'Administrador' ELSE CASE WHEN O.idUsuario = 9999 THEN 'Superadministrador' ELSE COALESCE(U.Nombre, 'Automático') END END `Asignador`, V.Valor FROM tpv_mibelor O INNER JOIN tpv_mibelor_valor V ON O.TipoSocio = V.TipoSocio LEFT JOIN tpv_usuarios U ON O.idUsuario = U.id WHERE O.idCliente = ?idCliente ORDER BY O.Fecha DESC, O.id DESC;")
            cmd.Parameters.AddWithValue("?idCliente", idCliente)
        End If
        Return GetGenerico(cmd)
    End Function

    Public Function GetMibelorDisponibles(Optional idCliente As Integer = 0) As DataTable
        Dim cmd As MySqlCommand = Nothing
        ' Available means not expired as of today, with no cobro and not consumed. Only a positive
        ' idCliente filters by client, so zero or negative lists all clients with name and expiry
        ' date. Value is taken from the TipoSocio stored on each entry.
        If idCliente > 0 Then
            cmd = New MySqlCommand("SELECT O.id, O.Fecha, CASE WHEN O.idUsuario = 6666 THEN 'Administrador' ELSE CASE WHEN O.idUsuario = 9999 THEN 'Superadministrador' ELSE COALESCE(U.Nombre, 'Automático') END END `Asignador`, V.Valor FROM tpv_mibelor O INNER JOIN tpv_mibelor_valor V ON O.TipoSocio = V.TipoSocio LEFT JOIN tpv_usuarios U ON O.idUsuario = U.id WHERE O.idCliente = ?idCliente AND O.FechaCaducidad >= ?Fecha AND O.idCobro IS NULL AND O.Consumido IS NULL ORDER BY O.Fecha DESC, O.id DESC;")
        Else
            cmd = New MySqlCommand("SELECT O.id, O.Fecha, O.FechaCaducidad, C.Nombre Socio, CASE WHEN O.idUsuario = 6666 THEN 'Administrador' ELSE CASE WHEN O.idUsuario = 9999 THEN 'Superadministrador' ELSE COALESCE(U.Nombre, 'Automático') END END `Asignador`, V.Valor FROM tpv_mibelor O INNER JOIN tpv_mibelor_valor V ON O.TipoSocio = V.TipoSocio LEFT JOIN tpv_usuarios U ON O.idUsuario = U.id INNER JOIN tpv_clientes C ON O.idCliente = C.id WHERE O.FechaCaducidad >= ?Fecha AND O.idCobro IS NULL AND O.Consumido IS NULL ORDER BY O.Fecha DESC, O.id DESC;")
        End If
        ' ?idCliente is bound in both branches; the all-clients query never references it.
        cmd.Parameters.AddWithValue("?idCliente", idCliente)
        cmd.Parameters.AddWithValue("?Fecha", Date.Now.ToString("yyyy-MM-dd"))
        Return GetGenerico(cmd)
    End Function

    Public Function GetMibelorCaducados(idCliente As Integer) As DataTable
        ' The complement of GetMibelorDisponibles for one client: entries that expired before
        ' today and were never used or consumed.
        Dim cmd As New MySqlCommand("SELECT O.id, O.Fecha, CASE WHEN O.idUsuario = 6666 THEN 'Administrador' ELSE CASE WHEN O.idUsuario = 9999 THEN 'Superadministrador' ELSE COALESCE(U.Nombre, 'Automático') END END `Asignador`, V.Valor FROM tpv_mibelor O INNER JOIN tpv_mibelor_valor V ON O.TipoSocio = V.TipoSocio LEFT JOIN tpv_usuarios U ON O.idUsuario = U.id WHERE O.idCliente = ?idCliente AND O.FechaCaducidad < ?Fecha AND O.idCobro IS NULL AND O.Consumido IS NULL ORDER BY O.Fecha DESC, O.id DESC;")
        cmd.Parameters.AddWithValue("?idCliente", idCliente)
        cmd.Parameters.AddWithValue("?Fecha", Date.Now.ToString("yyyy-MM-dd"))
        Return GetGenerico(cmd)
    End Function

    Public Function GetMibelorAnulados(Optional idCliente As Integer = 0) As DataTable
        Dim cmd As MySqlCommand = Nothing
        ' Entries that have Consumido set but no cobro. The column uses the 'Anulado por' label
        ' for the user stored on the entry. 0 lists every client; any other value filters to one.
        If idCliente = 0 Then
            cmd = New MySqlCommand("SELECT O.id, O.Fecha, CASE WHEN O.idUsuario = 6666 THEN 'Administrador' ELSE CASE WHEN O.idUsuario = 9999 THEN 'Superadministrador' ELSE COALESCE(U.Nombre, 'Automático') END END `Anulado por`, V.Valor FROM tpv_mibelor O INNER JOIN tpv_mibelor_valor V ON O.TipoSocio = V.TipoSocio LEFT JOIN tpv_usuarios U ON O.idUsuario = U.id WHERE O.Consumido IS NOT NULL AND O.idCobro IS NULL ORDER BY O.Fecha DESC, O.id DESC;")
        Else
            cmd = New MySqlCommand("SELECT O.id, O.Fecha, CASE WHEN O.idUsuario = 6666 THEN 'Administrador' ELSE CASE WHEN O.idUsuario = 9999 THEN 'Superadministrador' ELSE COALESCE(U.Nombre, 'Automático') END END `Anulado por`, V.Valor FROM tpv_mibelor O INNER JOIN tpv_mibelor_valor V ON O.TipoSocio = V.TipoSocio LEFT JOIN tpv_usuarios U ON O.idUsuario = U.id WHERE O.Consumido IS NOT NULL AND O.idCobro IS NULL AND O.idCliente = ?idCliente ORDER BY O.Fecha DESC, O.id DESC;")
            cmd.Parameters.AddWithValue("?idCliente", idCliente)
        End If
        Return GetGenerico(cmd)
    End Function

    Public Function GetMibelorConsumidos(Optional idCliente As Integer = 0) As DataTable
        Dim cmd As MySqlCommand = Nothing
        If idCliente = 0 Then
            ' Entries linked to a cobro. The inner joins through cobro, ticket, restaurant and
            ' zone keep only those whose ticket has both a restaurant and a zone, and they add the
            ' "Restaurant > Zone" where each was used. 0 lists all clients with the member's name;
            ' any other value filters to one client.
            cmd = New MySqlCommand("SELECT O.id, O.Fecha, CASE WHEN O.idUsuario = 6666 THEN 'Administrador' ELSE CASE WHEN O.idUsuario = 9999 THEN 'Superadministrador' ELSE COALESCE(U.Nombre, 'Automático') END END `Asignador`, C.Nombre Socio, V.Valor, CONCAT(R.Nombre, ' > ', Z.Nombre) Zona, T.idZona FROM tpv_mibelor O INNER JOIN tpv_mibelor_valor V ON O.TipoSocio = V.TipoSocio INNER JOIN tpv_cobros CO ON O.idCobro = CO.id INNER JOIN tpv_tickets T ON CO.idTicket = T.id INNER JOIN tpv_restaurante R ON T.idRestaurante = R.id INNER JOIN tpv_zonas Z ON T.idZona = Z.id INNER JOIN tpv_clientes C ON O.idCliente = C.id LEFT JOIN tpv_usuarios U ON O.idUsuario = U.id ORDER BY O.Fecha DESC, O.id DESC;")
        Else
            cmd = New MySqlCommand("SELECT O.id, O.Fecha, CASE WHEN O.idUsuario = 6666 THEN 'Administrador' ELSE CASE WHEN O.idUsuario = 9999 THEN 'Superadministrador' ELSE COALESCE(U.Nombre, 'Automático') END END `Asignador`, V.Valor, CONCAT(R.Nombre, ' > ', Z.Nombre) Zona, T.idZona FROM tpv_mibelor O INNER JOIN tpv_mibelor_valor V ON O.TipoSocio = V.TipoSocio INNER JOIN tpv_cobros CO ON O.idCobro = CO.id INNER JOIN tpv_tickets T ON CO.idTicket = T.id INNER JOIN tpv_restaurante R ON T.idRestaurante = R.id INNER JOIN tpv_zonas Z ON T.idZona = Z.id LEFT JOIN tpv_usuarios U ON O.idUsuario = U.id WHERE O.idCliente = ?idCliente ORDER BY O.Fecha DESC, O.id DESC;")
            cmd.Parameters.AddWithValue("?idCliente", idCliente)
        End If
        Return GetGenerico(cmd)
    End Function

End Class
