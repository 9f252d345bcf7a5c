' Builds parameterised MySQL commands for the point-of-sale screens and hands each one to
' GetGenerico, which returns its result as a DataTable. The functions that return a number read
' the first row of that table and fall back to 0 when no row comes back. Several queries bind
' modGlobal.hddserial and match it against tpv_tpvs, which limits their rows to the current
' terminal's restaurant, company or zones. The two zone lookups also read UsuarioLogueado.ID to
' decide whether to filter by per-user terminal links. The remaining queries cover tickets, their
' lines and discounts, article quantities and costs, and warehouse stock below its minimum.
Imports MySql.Data.Types
Imports MySql.Data.MySqlClient

Partial Public Class clsDB

    ''' <summary>
    ''' Lists the open tickets of one zone in this terminal's restaurant, with one row per ticket.
    ''' The ticket, user, zone, client and payment values are combined on that row.
    ''' </summary>
    Public Function GetTickets(ByVal idZona As Integer) As DataTable
        ' A ticket qualifies only if it is active, has no table (Mesa NULL or empty), is not a
        ' child of a split (idTicketDividido = 0) and belongs to the given zone. The restaurant
        ' comes from the tpv_tpvs row whose hddserial matches. Command lines are LEFT JOINed, so
        ' GROUP BY T.id folds them into one row and AVG(C.id) yields a single idComanda, which is
        ' NULL when the ticket has no lines. Payment columns carry a C_ prefix and default to 0
        ' when there is no tpv_cobros row.
        Dim sql As New MySqlCommand("SELECT T.id, T.Fecha, T.idUsuario, T.idRestaurante, T.idZona, U.Nombre Usuario, AVG(C.id) idComanda, T.Mesa, T.Enviado, COALESCE(T.idCliente,0) idCliente, CL.Nombre Cliente, T.Activo, T.Enviado, T.Pagadores, T.idTicketDividido, T.Importe, COALESCE(T.Impuestos, 0) Impuestos, T.DescuentoEuros, T.DescuentoPorcentaje, COALESCE(T.DescuentoPorcentajeAplicado,0) DescuentoPorcentajeAplicado, T.Comensales, T.NumeroMesa, T.PagarPorSeparado, T.TipoEvento, T.Canon, T.Bloqueado, T.ImporteBase, T.ImpuestosIncluidos, T.PagoDivididoManual, Z.Nombre NombreZona, COALESCE(T.idFactura,0) idFactura, COALESCE(CO.FormaPago,0) C_FormaPago, COALESCE(CO.Mibelor,0) C_Mibelor, COALESCE(CO.MibelorAplicado,0) C_MibelorAplicado, COALESCE(CO.CambioDevuelto,0) C_CambioDevuelto, COALESCE(CO.CambioTransferido,0) C_CambioTransferido, COALESCE(CO.DescuentoPorcentaje,0) C_DescuentoPorcentaje, COALESCE(CO.ImporteCobrado,0) C_ImporteCobrado, COALESCE(CO.SaldoGastado,0) C_SaldoGastado, COALESCE(CO.DescuentoEuros,0) C_DescuentoEuros FROM tpv_tickets T INNER JOIN usuarios_con_administradores U ON T.idUsuario = U.id LEFT JOIN tpv_comandas C ON T.id = C.idTicket LEFT JOIN tpv_clientes CL ON T.idCliente = CL.id INNER JOIN tpv_zonas Z ON T.idZona = Z.id LEFT JOIN tpv_cobros CO ON T.id = CO.idTicket WHERE idRestaurante = (SELECT idRestaurante FROM tpv_tpvs WHERE hddserial = ?hddserial) AND (T.Mesa IS NULL OR T.Mesa = '') AND T.idTicketDividido = 0 AND T.idZona = ?idZona AND T.Activo = 1 GROUP BY T.id, T.Fecha, T.idUsuario, U.Nombre;")
        sql.Parameters.AddWithValue("?hddserial", modGlobal.hddserial)
        sql.Parameters.AddWithValue("?idZona", idZona)
        Return GetGenerico(sql)
    End Function

    ''' <summary>
    ''' Lists tickets newest first, with no terminal filter, for a history grid.
    ''' </summary>
    Public Function GetComandas() As DataTable
        ' `N. Factura` is the invoice prefix plus its number left-padded to 10 digits. For
        ' example, prefix A with number 42 gives A0000000042. The CASE has no ELSE, so tickets
        ' with idFactura 0 or NULL show NULL. Cobrado is NULL when the ticket has no tpv_cobros
        ' row, while Importe defaults to 0.
        Dim sql As New MySqlCommand("SELECT T.idFactura, T.idCliente, T.id `N. Ticket`, CASE WHEN T.idFactura > 0 THEN CONCAT(F.Prefijo, LPAD(F.Numero, 10, '0')) END `N. Factura`, DATE_FORMAT(T.Fecha,'%d/%m/%Y %H:%i:%s') Fecha, COALESCE(T.Importe,0) Importe, CO.ImporteModificado Cobrado, U.Nombre Usuario, CL.Nombre Cliente FROM tpv_tickets T INNER JOIN usuarios_con_administradores U ON T.idUsuario = U.id LEFT JOIN tpv_clientes CL ON T.idCliente = CL.id LEFT JOIN tpv_facturas F ON T.id = F.idTicket LEFT JOIN tpv_cobros CO ON T.id = CO.idTicket ORDER BY T.Fecha DESC;")
        Return GetGenerico(sql)
    End Function

    ''' <summary>
    ''' Returns the non-deleted zones linked to this terminal through tpv_zonas_tpvs. The join
    ''' condition on id_restaurante also drops any link to a zone of another restaurant.
    ''' </summary>
    Public Function GetMisZonas() As DataTable
        Dim sql As New MySqlCommand("SELECT Z.id Zona, Z.Nombre NombreZona FROM tpv_zonas Z INNER JOIN tpv_zonas_tpvs ZT ON ZT.idZona = Z.id INNER JOIN tpv_tpvs T ON T.id = ZT.idTPV AND Z.id_restaurante = T.idRestaurante WHERE T.hddserial = ?hddserial AND Z.Borrada = 0;")
        sql.Parameters.AddWithValue("?hddserial", modGlobal.hddserial)
        Return GetGenerico(sql)
    End Function

    ''' <summary>
    ''' Finds the other terminals of a zone that have an open session, meaning one with an opening
    ''' date but no closing date. The own terminal is excluded by comparing hddserial. A terminal
    ''' with several open sessions appears once per session.
    ''' </summary>
    Public Function GetTPVsZonaConSesionAbierta(ByVal idZona As Integer) As DataTable
        Dim sql As New MySqlCommand("SELECT ZT.*, T.hddserial FROM tpv_zonas_tpvs ZT INNER JOIN tpv_tpvs T ON ZT.idTPV = T.id INNER JOIN tpv_sesiones S ON T.id = S.idTPV WHERE (S.FechaApertura IS NOT NULL AND S.FechaCierre IS NULL) AND ZT.idZona = ?idZona AND T.hddserial != ?hddserial;")
        sql.Parameters.AddWithValue("?idZona", idZona)
        sql.Parameters.AddWithValue("?hddserial", modGlobal.hddserial)
        Return GetGenerico(sql)
    End Function

    ''' <summary>
    ''' Collects the distinct table states on the zone's active plan. UNION ALL then adds a state 1
    ''' when the zone has at least one active ticket without a table, so 1 can appear twice. The
    ''' result is empty when the plan has no details and no such ticket exists.
    ''' </summary>
    Public Function GetEstadosMesa(ByVal idZona As Integer) As DataTable
        Dim sql As New MySqlCommand("SELECT DISTINCT D.Estado FROM tpv_planos_detalle D INNER JOIN tpv_planos P ON D.idPlano = P.id INNER JOIN tpv_zonas Z ON P.id = Z.idPlanoActivo WHERE Z.id = ?idZona UNION ALL select DISTINCT 1 Estado From tpv_tickets where activo = 1 and (Mesa = '' or mesa is null) and idZona = ?idZona")
        sql.Parameters.AddWithValue("?idZona", idZona)
        Return GetGenerico(sql)
    End Function

    ''' <summary>
    ''' Returns this terminal's non-deleted zones, sorted by name (ORDER BY 2). The LEFT JOIN keeps
    ''' zones without an active plan, which then show idPlanoActivo 0 and Comensales 0.
    ''' </summary>
    Public Function GetZonasTPV() As DataTable
        Dim sql As MySqlCommand = Nothing
        ' When UsuarioLogueado.ID equals 6666, the tpv_usuarios_tpv join is left out and every
        ' zone of the terminal is returned. Any other user gets only the rows linked to their id,
        ' which also needs the extra ?Usuario parameter.
        If UsuarioLogueado.ID = 6666 Then
            sql = New MySqlCommand("SELECT Z.id, Z.Nombre, COALESCE(Z.idPlanoActivo,0) idPlanoActivo, P.Nombre NombrePlanoActivo, COALESCE(P.Comensales, 0) Comensales, Z.idTarifa, Z.Canon FROM tpv_zonas Z LEFT JOIN tpv_planos P ON Z.idPlanoActivo = P.id INNER JOIN tpv_zonas_tpvs ZT ON ZT.idZona = Z.id INNER JOIN tpv_tpvs T ON T.id = ZT.idTPV AND Z.id_restaurante = T.idRestaurante WHERE T.hddserial = ?hddserial AND Z.Borrada = 0 ORDER BY 2;")
            sql.Parameters.AddWithValue("?hddserial", modGlobal.hddserial)
        Else
            sql = New MySqlCommand("SELECT Z.id, Z.Nombre, COALESCE(Z.idPlanoActivo,0) idPlanoActivo, P.Nombre NombrePlanoActivo, COALESCE(P.Comensales, 0) Comensales, Z.idTarifa, Z.Canon FROM tpv_zonas Z LEFT JOIN tpv_planos P ON Z.idPlanoActivo = P.id INNER JOIN tpv_zonas_tpvs ZT ON ZT.idZona = Z.id INNER JOIN tpv_tpvs T ON T.id = ZT.idTPV AND Z.id_restaurante = T.idRestaurante INNER JOIN tpv_usuarios_tpv U ON ZT.id = U.idTPV WHERE T.hddserial = ?hddserial AND U.idUsuario = ?Usuario AND Z.Borrada = 0 ORDER BY 2;")
            sql.Parameters.AddWithValue("?hddserial", modGlobal.hddserial)
            sql.Parameters.AddWithValue("?Usuario", UsuarioLogueado.ID)
        End If
        Return GetGenerico(sql)
    End Function

    ''' <summary>
    ''' Same split on UsuarioLogueado.ID as GetZonasTPV, but it prepends a synthetic row with id 0
    ''' named 'Todas'. Its Orden value of 0 makes ORDER BY Orden, Nombre place it first, and the
    ''' real zones follow sorted as "Restaurant &gt; Zone". Here the plan join is INNER, so zones
    ''' with no active plan are omitted.
    ''' </summary>
    Public Function GetZonasConRestauranteTPV() As DataTable
        Dim sql As MySqlCommand = Nothing
        If UsuarioLogueado.ID = 6666 Then
            sql = New MySqlCommand("SELECT 0 id, 'Todas' Nombre, NULL idPlanoActivo, NULL NombrePlanoActivo, NULL Comensales, NULL idTarifa, 0 Orden UNION ALL SELECT Z.id, CONCAT(R.Nombre, ' > ', Z.Nombre) Nombre, Z.idPlanoActivo, P.Nombre NombrePlanoActivo, COALESCE(P.Comensales, 0) Comensales, Z.idTarifa, 1 Orden FROM tpv_zonas Z INNER JOIN tpv_planos P ON Z.idPlanoActivo = P.id INNER JOIN tpv_zonas_tpvs ZT ON ZT.idZona = Z.id INNER JOIN tpv_tpvs T ON T.id = ZT.idTPV AND Z.id_restaurante = T.idRestaurante INNER JOIN tpv_restaurante R ON T.idRestaurante = R.id WHERE T.hddserial = ?hddserial AND Z.Borrada = 0 ORDER BY Orden, Nombre;")
            sql.Parameters.AddWithValue("?hddserial", modGlobal.hddserial)
        Else
            sql = New MySqlCommand("SELECT 0 id, 'Todas' Nombre, NULL idPlanoActivo, NULL NombrePlanoActivo, NULL Comensales, NULL idTarifa, 0 Orden UNION ALL SELECT Z.id, CONCAT(R.Nombre, ' > ', Z.Nombre) Nombre, Z.idPlanoActivo, P.Nombre NombrePlanoActivo, COALESCE(P.Comensales, 0) Comensales, Z.idTarifa, 1 Orden FROM tpv_zonas Z INNER JOIN tpv_planos P ON Z.idPlanoActivo = P.id INNER JOIN tpv_zonas_tpvs ZT ON ZT.idZona = Z.id INNER JOIN tpv_tpvs T ON T.id = ZT.idTPV AND Z.id_restaurante = T.idRestaurante INNER JOIN tpv_usuarios_tpv U ON ZT.id = U.idTPV INNER JOIN tpv_restaurante R ON T.idRestaurante = R.id WHERE T.hddserial = ?hddserial AND U.idUsuario = ?Usuario AND Z.Borrada = 0 ORDER BY Orden, Nombre;")
            sql.Parameters.AddWithValue("?hddserial", modGlobal.hddserial)
            sql.Parameters.AddWithValue("?Usuario", UsuarioLogueado.ID)
        End If

        Return GetGenerico(sql)
    End Function

    Public Function GetComposicionMenu(ByVal idLineaComanda As Integer, ByVal idArticuloMenu As Integer) As DataTable
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns a ticket's lines, with one row per line and joined ingredient and a line with no
    ''' ingredient rows appearing once with NULL ingredient columns. The flag columns Servido,
    ''' Marchar, Solicitado and Cancelado are read from the ingredient row when GrupoMenu is set,
    ''' and from the line otherwise.
    ''' </summary>
    Public Function GetComanda(ByVal Ticket As Integer, ByVal MostrarTicketCompleto As Boolean) As DataTable
        Dim sql As MySqlCommand = Nothing
        ' The full view joins every ingredient row, including menu-group choices. It also pulls in
        ' lines of tickets whose idTicketDividido points to this ticket, so a split ticket is
        ' shown whole.
        If MostrarTicketCompleto Then
            ' The Kits and Menus subqueries use DISTINCT so that each article matches at most one
            ' row, which keeps lines from being duplicated. CosteAdicional is the ingredient's
            ' price only for extras outside a menu group, and 0 for menu choices. DestinoImpresion
            ' gives Barra precedence over Cocina and is NULL when neither flag is 1.
            sql = New MySqlCommand("SELECT C.id, C.idArticulo, CASE WHEN Menus.idArticulo IS NOT NULL THEN COALESCE(I.FormatoArticulo,1) ELSE C.FormatoArticulo END FormatoArticulo, C.Articulo, COALESCE(C.Impuesto, 0) Impuesto, C.NombreImpuesto, C.PrecioUnidad, CASE WHEN GrupoMenu IS NULL THEN COALESCE(C.Servido,0) ELSE COALESCE(I.Servido,0) END Servido, CASE WHEN GrupoMenu IS NULL THEN COALESCE(C.Marchar,0) ELSE COALESCE(I.Marchar,0) END Marchar, CASE WHEN GrupoMenu IS NULL THEN COALESCE(C.Solicitado,0) ELSE COALESCE(I.Solicitado,0) END Solicitado, COALESCE(C.Reclamado,0) Reclamado, C.Grupo, CASE WHEN Menus.IdArticulo IS NOT NULL THEN COALESCE(I.PesoGramos,0) ELSE COALESCE(C.PesoGramos,0) END PesoGramos, C.PrecioCalculado, CASE WHEN GrupoMenu IS NULL THEN COALESCE(C.Cancelado,0) ELSE COALESCE(I.Cancelado,0) END Cancelado, C.Nota, I.id idIngrediente, I.idIngrediente idArticuloMenu, I.Articulo Ingrediente, CASE WHEN I.GrupoMenu IS NULL THEN I.PrecioUnidad ELSE 0 END CosteAdicional, COALESCE(I.Quitar,0) Quitar, I.GrupoMenu, CASE WHEN Kits.idArticulo IS NULL THEN 0 ELSE 1 END Kit, CASE WHEN Menus.idArticulo IS NULL THEN 0 ELSE 1 END Menu, COALESCE(I.Cancelado,0) IngredienteCancelado, I.Nota NotaIngrediente, COALESCE(C.Pagar,0) Pagar, CASE WHEN COALESCE(C.Pagar,0) = 1 THEN 1 ELSE 0 END PagarIngrediente, COALESCE(I.ImpuestoIngrediente,0) ImpuestoIngrediente, G.NombreGrupo, C.Barra, C.Cocina, I.Barra MenuBarra, I.Cocina MenuCocina, CASE WHEN C.Barra = 1 THEN 'Barra' ELSE CASE WHEN C.Cocina = 1 THEN 'Cocina' END END DestinoImpresion, CASE WHEN I.Barra = 1 THEN 'Barra' ELSE CASE WHEN I.Cocina = 1 THEN 'Cocina' END END DestinoImpresion2, C.ImpuestosCalculados, I.ImpuestosCalculados ImpuestosCalculadosIngrediente, C.idTicket FROM tpv_comandas C LEFT JOIN tpv_comandas_ingredientes I ON C.id = I.idLineaComanda " & _
                                     "LEFT JOIN (SELECT DISTINCT idArticulo FROM tpv_ingredientes_kit) Kits ON C.idArticulo = Kits.idArticulo LEFT JOIN (SELECT DISTINCT id_Articulo idArticulo FROM tpv_grupos_menu) Menus ON C.idArticulo = Menus.idArticulo LEFT JOIN tpv_grupos_menu G ON I.GrupoMenu = G.id WHERE C.idTicket = ?Ticket OR C.idTicket IN ( SELECT id FROM tpv_tickets WHERE idTicketDividido = ?Ticket ) ORDER BY C.Grupo, C.id;")
        Else
            ' The short view joins only ingredient rows without a menu group (GrupoMenu NULL or 0)
            ' and reads just this ticket's own lines. The ORDER BY Grupo, id keeps the rows of
            ' each line together in both views.
            sql = New MySqlCommand("SELECT C.id, C.idArticulo, CASE WHEN Menus.idArticulo IS NOT NULL THEN COALESCE(I.FormatoArticulo,1) ELSE C.FormatoArticulo END FormatoArticulo, C.Articulo, COALESCE(C.Impuesto, 0) Impuesto, C.NombreImpuesto, C.PrecioUnidad, CASE WHEN GrupoMenu IS NULL THEN COALESCE(C.Servido,0) ELSE COALESCE(I.Servido,0) END Servido, CASE WHEN GrupoMenu IS NULL THEN COALESCE(C.Marchar,0) ELSE COALESCE(I.Marchar,0) END Marchar, CASE WHEN GrupoMenu IS NULL THEN COALESCE(C.Solicitado,0) ELSE COALESCE(I.Solicitado,0) END Solicitado, COALESCE(C.Reclamado,0) Reclamado, C.Grupo, CASE WHEN Menus.IdArticulo IS NOT NULL THEN COALESCE(I.PesoGramos,0) ELSE COALESCE(C.PesoGramos,0) END PesoGramos, C.PrecioCalculado, CASE WHEN GrupoMenu IS NULL THEN COALESCE(C.Cancelado,0) ELSE COALESCE(I.Cancelado,0) END Cancelado, C.Nota, I.id idIngrediente, I.idIngrediente idArticuloMenu, I.Articulo Ingrediente, CASE WHEN I.GrupoMenu IS NULL THEN I.PrecioUnidad ELSE 0 END CosteAdicional, COALESCE(I.Quitar,0) Quitar, I.GrupoMenu, CASE WHEN Kits.idArticulo IS NULL THEN 0 ELSE 1 END Kit, CASE WHEN Menus.idArticulo IS NULL THEN 0 ELSE 1 END Menu, COALESCE(I.Cancelado,0) IngredienteCancelado, I.Nota NotaIngrediente, COALESCE(C.Pagar,0) Pagar, CASE WHEN COALESCE(C.Pagar,0) = 1 THEN 1 ELSE 0 END PagarIngrediente, COALESCE(I.ImpuestoIngrediente,0) ImpuestoIngrediente, G.NombreGrupo, C.Barra, C.Cocina, I.Barra MenuBarra, I.Cocina MenuCocina, CASE WHEN C.Barra = 1 THEN 'Barra' ELSE CASE WHEN C.Cocina = 1 THEN 'Cocina' END END DestinoImpresion, CASE WHEN I.Barra = 1 THEN 'Barra' ELSE CASE WHEN I.Cocina = 1 THEN 'Cocina' END END DestinoImpresion2, C.ImpuestosCalculados, I.ImpuestosCalculados ImpuestosCalculadosIngrediente, C.idTicket FROM tpv_comandas C LEFT JOIN tpv_comandas_ingredientes I ON C.id = I.idLineaComanda AND (I.GrupoMenu IS NULL OR I.GrupoMenu = 0) LEFT JOIN (SELECT DISTINCT idArticulo FROM tpv_ingredientes_kit) Kits ON C.idArticulo = Kits.idArticulo LEFT JOIN (SELECT DISTINCT id_Articulo idArticulo FROM tpv_grupos_menu) Menus ON C.idArticulo = Menus.idArticulo LEFT JOIN tpv_grupos_menu G ON I.GrupoMenu = G.id WHERE C.idTicket = ?Ticket ORDER BY C.Grupo, C.id;")
        End If

        ' One named parameter serves both queries. In the full view it is used twice, in the
        ' subquery as well.
        sql.Parameters.AddWithValue("?Ticket", Ticket)

        Return GetGenerico(sql)
    End Function

    Public Function GetDescuentos(ByVal Ticket As Integer) As DataTable
        ' Returns at most one row, because it filters on the ticket id.
        Dim sql As New MySqlCommand("SELECT DescuentoEuros, DescuentoPorcentaje FROM tpv_tickets WHERE id = ?Ticket;")
        sql.Parameters.AddWithValue("?Ticket", Ticket)

        Return GetGenerico(sql)
    End Function

    ''' <summary>
    ''' Matches tpv_articulos by Referencia across every company, with no Borrado or EnTPV filter,
    ''' so callers can test whether the reference exists at all.
    ''' </summary>
    Public Function GetReferencia(ByVal Referencia As String) As DataTable
        Dim sql As New MySqlCommand("SELECT Referencia FROM tpv_articulos WHERE Referencia = ?Referencia;")
        sql.Parameters.AddWithValue("?hddserial", modGlobal.hddserial)
        sql.Parameters.AddWithValue("?Referencia", Referencia)
        Return GetGenerico(sql)
    End Function

    ''' <summary>
    ''' The article of this reference, of the terminal's company and on sale in the TPV, with the
    ''' columns of GetArticulosCategoria, so that the order screen adds it as a tile.
    ''' </summary>
    Public Function GetArticuloReferencia(ByVal Referencia As String) As DataTable
        ' The INNER JOINs to tpv_articulos_base and tpv_impuestos drop any article lacking a base
        ' row or a tax row. Impuesto here is the tax percentage, not the tax id.
        Dim sql As New MySqlCommand("SELECT A.id, A.DescripcionTPV, B.Familia, A.Foto, Tarifa1, Tarifa2, Tarifa3, Tarifa4, A.id_articulo, A.Referencia, A.Descripcion, A.Unidades, A.Formato, A.Rendimiento, I.Porcentaje Impuesto, I.NombreImpuesto, B.TipoArticulo, B.Barra, B.Cocina FROM tpv_articulos A INNER JOIN tpv_articulos_base B ON A.id_articulo = B.id INNER JOIN tpv_impuestos I ON B.Impuesto = I.id WHERE A.Referencia = ?Referencia AND A.Borrado = 0 AND B.Borrado = 0 AND A.EnTPV = 1 AND B.idEmpresa = (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial);")
        sql.Parameters.AddWithValue("?hddserial", modGlobal.hddserial)
        sql.Parameters.AddWithValue("?Referencia", Referencia)
        Return GetGenerico(sql)
    End Function

    ''' <summary>
    ''' Initial weight equals units times the format's kilos per unit. For example, 6 units of a 0.5
    ''' kg format give 3.
    ''' </summary>
    Public Function GetKilosInicialArticulo(ByVal idArticulo As Integer) As Decimal
        Dim sql As New MySqlCommand("SELECT A.Unidades * F.Kilos Kilos FROM tpv_articulos A INNER JOIN tpv_formatos F ON A.Formato = F.id WHERE A.id = ?idArticulo;")
        sql.Parameters.AddWithValue("?idArticulo", idArticulo)
        Dim d As DataTable = GetGenerico(sql)
        ' The INNER JOIN means no row comes back when the article is unknown or has no valid
        ' format, and both cases return 0.
        If d.Rows.Count = 0 Then
            Return 0
        Else
            Return CDec(d.Rows(0).Item("Kilos"))
        End If
    End Function

    ''' <summary>
    ''' Same scheme as GetKilosInicialArticulo, using the format's litres. For example, 12 units of
    ''' a 0.33 l format give 3.96.
    ''' </summary>
    Public Function GetLitrosInicialArticulo(ByVal idArticulo As Integer) As Decimal
        Dim sql As New MySqlCommand("SELECT A.Unidades * F.Litros Litros FROM tpv_articulos A INNER JOIN tpv_formatos F ON A.Formato = F.id WHERE A.id = ?idArticulo;")
        sql.Parameters.AddWithValue("?idArticulo", idArticulo)
        Dim d As DataTable = GetGenerico(sql)
        If d.Rows.Count = 0 Then
            Return 0
        Else
            Return CDec(d.Rows(0).Item("Litros"))
        End If
    End Function

    ''' <summary>
    ''' The Unidades column is read directly, but the format join still applies, so an article
    ''' without a valid format returns 0.
    ''' </summary>
    Public Function GetUnidadesInicialArticulo(ByVal idArticulo As Integer) As Integer
        Dim sql As New MySqlCommand("SELECT A.Unidades FROM tpv_articulos A INNER JOIN tpv_formatos F ON A.Formato = F.id WHERE A.id = ?idArticulo;")
        sql.Parameters.AddWithValue("?idArticulo", idArticulo)
        Dim d As DataTable = GetGenerico(sql)
        If d.Rows.Count = 0 Then
            Return 0
        Else
            Return CInt(d.Rows(0).Item("Unidades"))
        End If
    End Function

    ''' <summary>
    ''' Sums the purchase-based cost of the kit's ingredients of type 1. Each ingredient quantity is
    ''' costed against every purchase of that ingredient, and SUM adds those figures together.
    ''' </summary>
    Public Function GetCosteElaboracionKit(ByVal idArticulo As Integer) As Decimal
        ' The purchase format's Tipo chooses the formula. For Peso, the cost is price per kilo
        ' times the kilos used. For example, 30 for 2 units of a 5 kg format costs 3 per kg, and
        ' 0.5 of a 1 kg format costs 1.5. Volumen works the same way in litres. Any other Tipo, or
        ' a purchase with no format (F2 NULL through the LEFT JOIN), uses price per unit times the
        ' quantity. MySQL turns a division by zero into NULL, and COALESCE maps that to 0.
        Dim sql As New MySqlCommand("SELECT SUM(Coste) Coste FROM ( SELECT F.Tipo, I.Cantidad*F.Kilos CantidadEnKilos, I.Cantidad*F.Litros CantidadEnLitros, I.Cantidad CantidadEnUnidades, C.Importe, C.Cantidad * F2.Kilos KilosComprados, C.Cantidad * F2.Litros LitrosComprados, C.Cantidad UnidadesCompradas, CASE WHEN F2.Tipo = 'Peso' THEN COALESCE((C.Importe/(C.Cantidad * F2.Kilos)) * (I.Cantidad*F.Kilos), 0) ELSE CASE WHEN F2.Tipo = 'Volumen' THEN COALESCE((C.Importe/(C.Cantidad * F2.Litros)) * (I.Cantidad*F.Litros), 0) ELSE COALESCE((C.Importe/C.Cantidad) * I.Cantidad, 0) END END Coste FROM tpv_articulos A INNER JOIN tpv_ingredientes_kit I ON A.id = I.idArticulo INNER JOIN tpv_formatos F ON I.idFormato = F.id INNER JOIN tpv_compras C ON I.idIngrediente = C.idArticulo LEFT JOIN tpv_formatos F2 ON C.idFormato = F2.id WHERE A.id = ?idArticulo AND I.idTipoIngrediente = 1 ) X;")
        sql.Parameters.AddWithValue("?idArticulo", idArticulo)
        Dim d As DataTable = GetGenerico(sql)
        ' SUM returns NULL when no ingredient or purchase matches, and that case becomes 0.
        If d.Rows.Count = 0 OrElse IsDBNull(d.Rows(0).Item("Coste")) Then
            Return 0
        Else
            Return CDec(d.Rows(0).Item("Coste"))
        End If
    End Function

    ''' <summary>
    ''' Costs a plain article from its base article's purchases, using the article's own format for
    ''' both sides. For Peso, the cost is Importe / (Cantidad × Kilos) × Unidades. For example, 20
    ''' for 4 units of a 2.5 kg format gives 2 per kg, and 3 units cost 6. Each matching purchase
    ''' adds its own figure to the SUM.
    ''' </summary>
    Public Function GetCosteElaboracionSimple(ByVal idArticulo As Integer) As Decimal
        Dim sql As New MySqlCommand("SELECT SUM(Coste) Coste FROM (SELECT CASE WHEN F.Tipo = 'Peso' THEN COALESCE((C.Importe / (C.Cantidad * F.Kilos)) * A.Unidades, 0) ELSE CASE WHEN F.Tipo = 'Volumen' THEN COALESCE((C.Importe / (C.Cantidad * F.Litros)) * A.Unidades, 0) ELSE COALESCE((C.Importe/C.Cantidad) * A.Unidades, 0) END END Coste FROM tpv_articulos A INNER JOIN tpv_formatos F ON A.Formato = F.id INNER JOIN tpv_compras C ON A.id_articulo = C.idArticulo WHERE A.id = ?idArticulo) X;")
        sql.Parameters.AddWithValue("?idArticulo", idArticulo)
        Dim d As DataTable = GetGenerico(sql)
        ' No purchases leave the SUM NULL, and 0 is returned.
        If d.Rows.Count = 0 OrElse IsDBNull(d.Rows(0).Item("Coste")) Then
            Return 0
        Else
            Return CDec(d.Rows(0).Item("Coste"))
        End If
    End Function

    ''' <summary>
    ''' Lists stock below its minimum in every warehouse of the restaurants in this terminal's
    ''' company. The terminal is joined by id_empresa, not by restaurant.
    ''' </summary>
    Public Function GetStockBajos() As DataTable
        ' Each side of the result is displayed in one measure. If stock kilos are non-zero, stock
        ' and minimum show in kilos. Otherwise, non-zero stock litres switch both to litres, and
        ' anything else shows whole units. The choice follows the stock columns, not the minimum
        ' ones. For example, 0 kg, 0 l and 3 units displays "3 unidades".
        Dim sql As New MySqlCommand("SELECT idArticuloBase, idArticuloFormato, Descripcion, idFamilia, Familia, Almacen, " & _
                                           "CASE WHEN Kilos_Stock <> 0 THEN CONCAT(CAST(ROUND(Kilos_Stock,1) AS CHAR), ' kilos') " & _
                                           "     ELSE CASE WHEN Litros_Stock <> 0 THEN CONCAT(CAST(ROUND(Litros_Stock,1) AS CHAR), ' litros') ELSE CONCAT(CAST(ROUND(Unidades_Stock,0) AS CHAR), ' unidades') END " & _
                                           "END `Stock Actual`, " & _
                                           "CASE WHEN Kilos_Stock <> 0 THEN CONCAT(CAST(ROUND(Kilos_Minimo,1) AS CHAR), ' kilos') " & _
                                           "     ELSE CASE WHEN Litros_Stock <> 0 THEN CONCAT(CAST(ROUND(Litros_Minimo,1) AS CHAR), ' litros') ELSE CONCAT(CAST(ROUND(Unidades_Minimo,0) AS CHAR), ' unidades') END " & _
                                           "END `Stock Mínimo` " & _
                                    "FROM ( " & _
                                        "SELECT B.id idArticuloBase, 0 idArticuloFormato, B.Descripcion, C.id idFamilia, C.Nombre Familia, CASE WHEN AL.id = 0 THEN AL.Nombre ELSE CONCAT(R.Nombre, ' > ', AL.Nombre) END Almacen, COALESCE(Stock.Unidades, 0) Unidades_Stock, COALESCE(Stock.Kilos, 0) Kilos_Stock, COALESCE(Stock.Litros, 0) Litros_Stock, COALESCE(SM.Stock, 0) Unidades_Minimo, COALESCE(SM.Stock*F.Kilos, 0) Kilos_Minimo, COALESCE(SM.Stock*F.Litros, 0) Litros_Minimo " & _
                                        "FROM tpv_articulos_base B " & _
                                        "INNER JOIN tpv_articulos_base_restaurantes ABR ON B.id = ABR.ArticuloBase " & _
                                        "INNER JOIN tpv_restaurante R ON ABR.Restaurante = R.id " & _
                                        "LEFT JOIN tpv_categorias C ON B.Familia = C.id " & _
                                        "INNER JOIN tpv_tpvs T ON R.id_empresa = T.id_empresa " & _
                                        "LEFT JOIN ( SELECT DISTINCT * FROM (SELECT 0 id, id_Restaurante, 'Almacén general' Nombre, '' Observaciones FROM tpv_almacenes UNION ALL SELECT id, id_Restaurante, Nombre, Observaciones  FROM tpv_almacenes) Almacenes ) AL ON R.id = AL.id_Restaurante " & _
                                        "LEFT JOIN " & _
                                        "( " & _
                                            "SELECT id, idAlmacen, SUM(Unidades) Unidades, SUM(Kilos) Kilos, SUM(Litros) Litros  " & _
                                            "FROM ( " & _
                                                "SELECT Compras_Stock.id, Compras_Stock.idAlmacen, Compras_Stock.Cantidad Unidades, Cantidad*F.Kilos Kilos, Cantidad*F.Litros Litros  " & _
                                                "FROM " & _
                                                "(" & _
                                                    "SELECT B.id, C.idAlmacen, C.idFormato, C.Cantidad FROM tpv_articulos_base B  " & _
                                                    "INNER JOIN tpv_compras C ON C.idArticulo = B.id " & _
                                                    "UNION ALL " & _
                                                    "SELECT B.id, S.idAlmacen, S.idFormato, S.Cantidad FROM tpv_articulos_base B  " & _
                                                    "INNER JOIN tpv_stock S ON S.idArticuloBase = B.id " & _
                                                ") Compras_Stock " & _
                                                "INNER JOIN tpv_Formatos F ON Compras_Stock.idFormato = F.id  " & _
                                            ") Movimientos " & _
                                            "GROUP BY id, idAlmacen " & _
                                        ") Stock ON AL.id = Stock.idAlmacen AND B.id = Stock.id  " & _
                                        "LEFT JOIN tpv_stock_minimo SM ON B.id = SM.idArticuloBase AND AL.id = SM.idAlmacen " & _
                                        "LEFT JOIN tpv_formatos F ON SM.idFormato = F.id " & _
                                        "WHERE T.hddserial = ?hddserial AND AL.Nombre IS NOT NULL AND B.TipoArticulo <> 3 AND B.Borrado = 0 " & _
                                    "UNION ALL " & _
                                        "SELECT 0 idArticuloBase, A.id idArticuloFormato, A.Descripcion, C.id idFamilia, C.Nombre Familia, CASE WHEN AL.id = 0 THEN AL.Nombre ELSE CONCAT(R.Nombre, ' > ', AL.Nombre) END Almacen, COALESCE(Stock.Unidades, 0) Unidades_Stock, COALESCE(Stock.Kilos, 0) Kilos_Stock, COALESCE(Stock.Litros, 0) Litros_Stock, COALESCE(SM.Stock, 0) Unidades_Minimo, COALESCE(SM.Stock*F.Kilos, 0) Kilos_Minimo, COALESCE(SM.Stock*F.Litros, 0) Litros_Minimo " & _
                                        "FROM tpv_articulos A " & _
                                        "INNER JOIN tpv_articulos_base B ON A.id_articulo = B.id " & _
                                        "INNER JOIN tpv_articulos_base_restaurantes ABR ON B.id = ABR.ArticuloBase " & _
                                        "INNER JOIN tpv_restaurante R ON ABR.Restaurante = R.id " & _
                                        "LEFT JOIN tpv_categorias C ON B.Familia = C.id " & _
                                        "INNER JOIN tpv_tpvs T ON R.id_empresa = T.id_empresa " & _
                                        "LEFT JOIN ( SELECT DISTINCT * FROM (SELECT 0 id, id_Restaurante, 'Almacén general' Nombre, '' Observaciones FROM tpv_almacenes UNION ALL SELECT id, id_Restaurante, Nombre, Observaciones  FROM tpv_almacenes) Almacenes ) AL ON R.id = AL.id_Restaurante " & _
                                        "LEFT JOIN " & _
                                        "( " & _
                                            "SELECT id, idAlmacen, SUM(Unidades) Unidades, SUM(Kilos) Kilos, SUM(Litros) Litros   " & _
                                            "FROM ( " & _
                                                "SELECT Compras_Stock.id, Compras_Stock.idAlmacen, Compras_Stock.Cantidad Unidades, Cantidad*F.Kilos Kilos, Cantidad*F.Litros Litros   " & _
                                                "FROM  " & _
                                                "( " & _
                                                    "SELECT A.id, S.idAlmacen, S.idFormato, S.Cantidad FROM tpv_articulos A  " & _
                                                    "INNER JOIN tpv_stock S ON S.idArticuloFormato = A.id " & _
                                                ") Compras_Stock " & _
                                                "INNER JOIN tpv_Formatos F ON Compras_Stock.idFormato = F.id  " & _
                                            ") Movimientos " & _
                                            "GROUP BY id, idAlmacen " & _
                                        ") Stock ON AL.id = Stock.idAlmacen AND A.id = Stock.id  " & _
                                        "LEFT JOIN tpv_stock_minimo SM ON A.id = SM.idArticuloFormato AND AL.id = SM.idAlmacen " & _
                                        "LEFT JOIN tpv_formatos F ON SM.idFormato = F.id " & _
                                        "WHERE T.hddserial = ?hddserial AND AL.Nombre IS NOT NULL AND A.Estocable = 1 AND A.Borrado = 0 " & _
                                    ") X  " & _
                                    "WHERE Unidades_Stock < Unidades_Minimo OR Kilos_Stock < Kilos_Minimo OR Litros_Stock < Litros_Minimo;")
        ' The outer WHERE lists a row when any measure is below its minimum. For example, 2 kg in
        ' stock against a minimum of 5 units of a 1 kg format gives Kilos_Minimo 5, and since 2 <
        ' 5 the row is listed. The first half covers base articles other than type 3, with stock
        ' from purchases plus tpv_stock rows. The second half covers stockable format articles,
        ' with stock only from tpv_stock rows keyed by idArticuloFormato. Warehouse id 0 is a
        ' general warehouse built from tpv_almacenes, so a restaurant without warehouse rows has
        ' none and AL.Nombre IS NOT NULL drops it.
        sql.Parameters.AddWithValue("?hddserial", modGlobal.hddserial)
        Return GetGenerico(sql)
    End Function

End Class
