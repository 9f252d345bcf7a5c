' Inserts and updates rows for orders, customers and members, floor plans and their elements,
' payments, client balance movements, split tickets, supplier payments, other cash movements,
' ticket taxes and invoices. Each method builds one parameterised MySqlCommand and passes it to
' GetGenerico for reads or to VoidGenerico for writes. Rows tied to the till's open session find
' it by matching hddserial against tpv_tpvs and taking the tpv_sesiones row whose FechaCierre is
' NULL, so those inserts rely on the terminal having one open session. Insert methods that return
' an id pass a local set to 1 into VoidGenerico and return what it holds afterwards.
' InsertMenuItem and InsertCobro chain several statements: the first rebuilds stock after changing
' a menu line, and the second marks loyalty rows as spent with the new payment's id.
Imports MySql.Data.MySqlClient

Partial Public Class clsDB

#Region "Insertion"
    ''' <summary>
    ''' Writes the ingredient row for one menu group of an order line. When exactly one row exists
    ''' for Linea and idGrupoMenu, that row is overwritten and its stock is rebuilt. Otherwise a new
    ''' row is inserted and stock is booked for it. Zero matches and two or more matches both take
    ''' the insert branch.
    ''' </summary>
    Public Sub InsertMenuItem(Linea As Integer, idArticulo As Integer, idGrupoMenu As Integer, Ticket As Integer, FormatoArticulo As Integer,
                          TipoArticulo As Articulo.TipoArticulo, Barra As Boolean, Cocina As Boolean)
        Dim dtComanda As Data.DataTable
        ' Whole rows are fetched only to count them; the choice between update and insert depends
        ' on Rows.Count being exactly 1.
        Dim mycmdComanda As New MySqlCommand("SELECT * FROM tpv_comandas_ingredientes WHERE idLineaComanda = ?Linea AND GrupoMenu = ?GrupoMenu")
        mycmdComanda.Parameters.AddWithValue("?GrupoMenu", idGrupoMenu)
        mycmdComanda.Parameters.AddWithValue("?Linea", Linea)
        dtComanda = GetGenerico(mycmdComanda)

        If dtComanda.Rows.Count = 1 Then
            ' The Articulo text is copied from tpv_articulos at write time: DescripcionTPV when it
            ' is non-null and non-empty, else Descripcion. For an article with DescripcionTPV ''
            ' and Descripcion 'Agua', Articulo becomes 'Agua'. Later edits to the article do not
            ' reach this row.
            Dim mycmd As New MySqlCommand("UPDATE tpv_comandas_ingredientes SET FormatoArticulo = ?FormatoArticulo, Barra = ?Barra, Cocina = ?Cocina, idIngrediente = ?idArticulo, Articulo = (SELECT CASE WHEN A.DescripcionTPV IS NULL OR A.DescripcionTPV = '' THEN A.Descripcion ELSE A.DescripcionTPV END Descripcion FROM tpv_articulos A WHERE A.id = ?idArticulo) WHERE idLineaComanda = ?Linea AND GrupoMenu = ?GrupoMenu;")
            mycmd.Parameters.AddWithValue("?GrupoMenu", idGrupoMenu)
            mycmd.Parameters.AddWithValue("?Linea", Linea)
            mycmd.Parameters.AddWithValue("?idArticulo", idArticulo)
            mycmd.Parameters.AddWithValue("?FormatoArticulo", FormatoArticulo)
            mycmd.Parameters.AddWithValue("?Barra", Barra)
            mycmd.Parameters.AddWithValue("?Cocina", Cocina)
            VoidGenerico(mycmd)

            'Ahora actualizamos el stock
            Dim LineaCustom As Integer = 0
            Dim dtCustomLinea As Data.DataTable
            ' Looks up the id of the row just updated, which the stock step below needs as its
            ' sub-line key.
            Dim mycmdCustomLinea As New MySqlCommand("SELECT id FROM tpv_comandas_ingredientes WHERE idLineaComanda = ?Linea AND GrupoMenu = ?GrupoMenu;")
            mycmdCustomLinea.Parameters.AddWithValue("?GrupoMenu", idGrupoMenu)
            mycmdCustomLinea.Parameters.AddWithValue("?Linea", Linea)
            dtCustomLinea = GetGenerico(mycmdCustomLinea)
            If dtCustomLinea.Rows.Count = 1 Then
                ' This id becomes idSubLineaPedido in tpv_stock, paired with Linea as
                ' idLineaPedido. Deleting that pair removes what was booked for the previous
                ' article, so UpdateStock starts with no stock rows for this sub-line.
                LineaCustom = CInt(dtCustomLinea.Rows(0).Item("id"))
                'Primero deshacemos el stock
                Dim mycmdUnstock As New MySqlCommand("DELETE FROM tpv_stock WHERE idLineaPedido = ?idLineaPedido AND idSubLineaPedido = ?idSubLineaPedido")
                mycmdUnstock.Parameters.AddWithValue("?idLineaPedido", Linea)
                mycmdUnstock.Parameters.AddWithValue("?idSubLineaPedido", LineaCustom)
                VoidGenerico(mycmdUnstock)

                'Ahora actualizamos el nuevo stock
                UpdateStock(TipoArticulo, idArticulo, FormatoArticulo, Ticket, Linea, LineaCustom)
            End If
        Else
            'Insertamos
            Dim mycmd As New MySqlCommand("INSERT INTO tpv_comandas_ingredientes (FormatoArticulo, idLineaComanda, idIngrediente, Articulo, PrecioUnidad, Quitar, GrupoMenu, Barra, Cocina) SELECT ?FormatoArticulo FormatoArticulo, ?Linea idLineaComanda, ?idArticulo IngredienteKit, CASE WHEN A.DescripcionTPV IS NULL OR A.DescripcionTPV = '' THEN A.Descripcion ELSE A.DescripcionTPV END Descripcion, 0 CosteAdicional, 0 Quitar, ?GrupoMenu GrupoMenu, ?Barra Barra, ?Cocina Cocina FROM tpv_articulos A WHERE A.id = ?idArticulo;")
            mycmd.Parameters.AddWithValue("?GrupoMenu", idGrupoMenu)
            mycmd.Parameters.AddWithValue("?Linea", Linea)
            mycmd.Parameters.AddWithValue("?idArticulo", idArticulo)
            mycmd.Parameters.AddWithValue("?FormatoArticulo", FormatoArticulo)
            mycmd.Parameters.AddWithValue("?Barra", Barra)
            mycmd.Parameters.AddWithValue("?Cocina", Cocina)
            ' Starts at 1 and is handed to VoidGenerico; whatever it holds afterwards is passed to
            ' UpdateStock as the sub-line id.
            Dim idSubLinea As Integer = 1
            VoidGenerico(mycmd, idSubLinea)

            'Ahora actualizamos el stock de la subLinea
            UpdateStock(TipoArticulo, idArticulo, FormatoArticulo, Ticket, Linea, idSubLinea)
        End If
    End Sub

    ''' <summary>
    ''' Creates one tpv_pedidos row with Estado 0, stamped with the logged-in user and the current
    ''' local time, and returns the value VoidGenerico leaves in idPedido.
    ''' </summary>
    Public Function InsertPedido(ArticuloBase As Integer, ArticuloFormato As Integer, Unidades As Decimal, EventoCliente As String, FechaEvento As String,
                                 AlmacenOrigen As Integer, Local As Boolean, Proveedor As Integer, Formato As Integer, AlmacenDestino As Integer,
                                 Observaciones As String, Optional EsEncargo As Boolean = False) As Integer
        ' An ordinary order (EsEncargo False) with EventoCliente Nothing or "" is always stored
        ' with ConsumirLocal True, whatever Local was passed. With any non-empty EventoCliente, or
        ' with EsEncargo True, the caller's Local is kept.
        If EsEncargo = False AndAlso String.IsNullOrEmpty(EventoCliente) Then Local = True
        Dim mycmd As New MySqlCommand("INSERT INTO tpv_pedidos (idArticuloBase, idArticuloFormato, Unidades, EventoCliente, FechaEvento, idAlmacen, ConsumirLocal, Estado, Proveedor, idUsuario, Fecha, idFormato, idAlmacen2, Observaciones, EsEncargo) VALUES (?idArticuloBase, ?idArticuloFormato, ?Unidades, ?EventoCliente, ?FechaEvento, ?idAlmacen, ?ConsumirLocal, 0, ?Proveedor, ?idUsuario, ?Fecha, ?Formato, ?idAlmacen2, ?Observaciones, ?EsEncargo);")
        mycmd.Parameters.AddWithValue("?idArticuloBase", ArticuloBase)
        mycmd.Parameters.AddWithValue("?idArticuloFormato", ArticuloFormato)
        mycmd.Parameters.AddWithValue("?Unidades", Unidades)
        mycmd.Parameters.AddWithValue("?EventoCliente", EventoCliente)
        mycmd.Parameters.AddWithValue("?FechaEvento", FechaEvento)
        mycmd.Parameters.AddWithValue("?idAlmacen", AlmacenOrigen)
        mycmd.Parameters.AddWithValue("?idAlmacen2", AlmacenDestino)
        mycmd.Parameters.AddWithValue("?ConsumirLocal", Local)
        mycmd.Parameters.AddWithValue("?Proveedor", Proveedor)
        mycmd.Parameters.AddWithValue("?idUsuario", UsuarioLogueado.ID)
        mycmd.Parameters.AddWithValue("?Formato", Formato)
        mycmd.Parameters.AddWithValue("?Observaciones", Observaciones)
        mycmd.Parameters.AddWithValue("?EsEncargo", EsEncargo)
        ' The timestamp is sent as a "yyyy-MM-dd HH:mm:ss" string from the machine's local clock,
        ' not as a Date; the other methods here format their timestamps the same way.
        mycmd.Parameters.AddWithValue("?Fecha", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        Dim idPedido As Integer = 1
        VoidGenerico(mycmd, idPedido)
        Return idPedido
    End Function

    ''' <summary>
    ''' Inserts an active customer (Activo 1) and returns the value VoidGenerico leaves in
    ''' idCliente. id_empresa comes from the tpv_tpvs row whose hddserial matches this terminal. If
    ''' no row matches, the subquery gives NULL. If several rows match, MySQL rejects the statement
    ''' because the subquery returns more than one row.
    ''' </summary>
    Public Function InsertCliente(Nombre As String, NombreEmpresa As String, PersonaContacto As String, DNI As String, Telefono As String, Email As String, Direccion As String, Nacionalidad As String, Idioma As String) As Integer
        Dim mycmd As New MySqlCommand("INSERT INTO tpv_clientes (id_empresa, Nombre, NombreEmpresa, PersonaContacto, DNI, Telefono, Email, Direccion, Fecha, Activo, Nacionalidad, Idioma) VALUES ((SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial), ?Nombre, ?NombreEmpresa, ?PersonaContacto, ?DNI, ?Telefono, ?Email, ?Direccion, ?Fecha, 1, ?Nacionalidad, ?Idioma);")
        mycmd.Parameters.AddWithValue("?Nombre", Nombre)
        mycmd.Parameters.AddWithValue("?NombreEmpresa", NombreEmpresa)
        mycmd.Parameters.AddWithValue("?PersonaContacto", PersonaContacto)
        mycmd.Parameters.AddWithValue("?DNI", DNI)
        mycmd.Parameters.AddWithValue("?Telefono", Telefono)
        mycmd.Parameters.AddWithValue("?Nacionalidad", Nacionalidad)
        mycmd.Parameters.AddWithValue("?Idioma", Idioma)
        mycmd.Parameters.AddWithValue("?Email", Email)
        mycmd.Parameters.AddWithValue("?Direccion", Direccion)
        mycmd.Parameters.AddWithValue("?Fecha", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        mycmd.Parameters.AddWithValue("?hddserial", hddserial)
        Dim idCliente As Integer = 1
        VoidGenerico(mycmd, idCliente)
        Return idCliente
    End Function

    ''' <summary>
    ''' Uses the same id_empresa lookup and id return as InsertCliente. Parameters are matched by
    ''' name, so the order of the AddWithValue calls below does not matter.
    ''' </summary>
    Public Function InsertSocio(Nombre As String, NombreEmpresa As String, PersonaContacto As String, DNI As String, Telefono As String, Email As String, Direccion As String, Nacionalidad As String, Idioma As String, AsignarMibelor As Boolean, TipoSocio As Integer) As Integer
        ' Members are stored in tpv_clientes like customers, with AsignarMibelor and TipoSocio
        ' added.
        Dim mycmd As New MySqlCommand("INSERT INTO tpv_clientes (id_empresa, Nombre, NombreEmpresa, PersonaContacto, DNI, Telefono, Email, Direccion, Fecha, Activo, Nacionalidad, Idioma, AsignarMibelor, TipoSocio) VALUES ((SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial), ?Nombre, ?NombreEmpresa, ?PersonaContacto, ?DNI, ?Telefono, ?Email, ?Direccion, ?Fecha, 1, ?Nacionalidad, ?Idioma, ?AsignarMibelor, ?TipoSocio);")
        mycmd.Parameters.AddWithValue("?Nombre", Nombre)
        mycmd.Parameters.AddWithValue("?NombreEmpresa", NombreEmpresa)
        mycmd.Parameters.AddWithValue("?PersonaContacto", PersonaContacto)
        mycmd.Parameters.AddWithValue("?DNI", DNI)
        mycmd.Parameters.AddWithValue("?Telefono", Telefono)
        mycmd.Parameters.AddWithValue("?Nacionalidad", Nacionalidad)
        mycmd.Parameters.AddWithValue("?Idioma", Idioma)
        mycmd.Parameters.AddWithValue("?Email", Email)
        mycmd.Parameters.AddWithValue("?AsignarMibelor", AsignarMibelor)
        mycmd.Parameters.AddWithValue("?TipoSocio", TipoSocio)
        mycmd.Parameters.AddWithValue("?Direccion", Direccion)
        mycmd.Parameters.AddWithValue("?Fecha", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        mycmd.Parameters.AddWithValue("?hddserial", hddserial)
        Dim idSocio As Integer = 1
        VoidGenerico(mycmd, idSocio)
        Return idSocio
    End Function

    ''' <summary>
    ''' Creates an active floor plan in a zone and returns the value left in idPlano;
    ''' InsertDetallesPlano takes that id to add the plan's elements.
    ''' </summary>
    Public Function InsertPlano(idZona As Integer, NombrePlano As String, Comensales As Integer) As Integer
        Dim mycmd As New MySqlCommand("INSERT INTO tpv_planos (idZona, Nombre, Comensales, Activa) VALUES (?idZona, ?Nombre, ?Comensales, 1);")
        mycmd.Parameters.AddWithValue("?idZona", idZona)
        mycmd.Parameters.AddWithValue("?Nombre", NombrePlano)
        mycmd.Parameters.AddWithValue("?Comensales", Comensales)
        Dim idPlano As Integer = 1
        VoidGenerico(mycmd, idPlano)
        Return idPlano
    End Function

    ''' <summary>
    ''' Adds one element to a floor plan: its number, seats, colours, shape, position and size, plus
    ''' the size of the panel it was laid out on (pnlAlto, pnlAncho). UA and UC both take the
    ''' server's sysdate() rather than the client clock used elsewhere here.
    ''' </summary>
    Public Sub InsertDetallesPlano(idPlano As Integer, numero As Integer, comensales As Integer, color As Integer, forma As Integer,
                                   colorfondo As Integer, izquierda As Integer, arriba As Integer, ancho As Integer, alto As Integer, pnlAlto As Integer,
                                   pnlAncho As Integer, GUID As String, Estado As Integer)
        Dim mycmd As MySqlCommand = Nothing
        ' When GUID is Nothing or empty, MySQL generates one with UUID(); any other value is
        ' stored as given.
        If String.IsNullOrEmpty(GUID) Then
            mycmd = New MySqlCommand("INSERT INTO tpv_planos_detalle (idPlano, numero, comensales, color, forma, colorFondo, izquierda, arriba, ancho, alto, pnlAlto, pnlAncho, UA, UC, GUID, Estado) VALUES (?idPlano, ?numero, ?comensales, ?color, ?forma, ?colorfondo, ?izquierda, ?arriba, ?ancho, ?alto, ?pnlAlto, ?pnlAncho, sysdate(), sysdate(), UUID(), ?Estado);")
        Else
            mycmd = New MySqlCommand("INSERT INTO tpv_planos_detalle (idPlano, numero, comensales, color, forma, colorFondo, izquierda, arriba, ancho, alto, pnlAlto, pnlAncho, UA, UC, GUID, Estado) VALUES (?idPlano, ?numero, ?comensales, ?color, ?forma, ?colorfondo, ?izquierda, ?arriba, ?ancho, ?alto, ?pnlAlto, ?pnlAncho, sysdate(), sysdate(), ?GUID, ?Estado);")
        End If
        mycmd.Parameters.AddWithValue("?idPlano", idPlano)
        mycmd.Parameters.AddWithValue("?numero", numero)
        mycmd.Parameters.AddWithValue("?comensales", comensales)
        mycmd.Parameters.AddWithValue("?color", color)
        mycmd.Parameters.AddWithValue("?forma", forma)
        mycmd.Parameters.AddWithValue("?colorfondo", colorfondo)
        mycmd.Parameters.AddWithValue("?izquierda", izquierda)
        mycmd.Parameters.AddWithValue("?arriba", arriba)
        mycmd.Parameters.AddWithValue("?ancho", ancho)
        mycmd.Parameters.AddWithValue("?alto", alto)
        mycmd.Parameters.AddWithValue("?pnlAlto", pnlAlto)
        mycmd.Parameters.AddWithValue("?pnlAncho", pnlAncho)
        mycmd.Parameters.AddWithValue("?GUID", GUID)
        mycmd.Parameters.AddWithValue("?Estado", Estado)
        VoidGenerico(mycmd)
    End Sub

    ''' <summary>
    ''' Records one payment against a ticket in the terminal's open session. Then, when Mibelor is
    ''' positive, it spends that many of the client's loyalty rows and links them to the new
    ''' payment. No transaction is opened here: the payment insert and each point update are
    ''' separate calls to VoidGenerico.
    ''' </summary>
    Public Sub InsertCobro(idTicket As Integer, ImporteTicket As Decimal, ImporteCobrado As Decimal, SaldoGastado As Decimal, FormaPago As Integer, DescuentoPorcentaje As Decimal, DescuentoPorcentajeAplicado As Decimal, DescuentoEuros As Decimal, Mibelor As Integer, MibelorAplicado As Decimal, CambioDevuelto As Decimal, CambioTransferido As Decimal, ImporteModificado As Decimal, idCliente As Integer, Canon As Decimal)
        ' The subquery must find exactly one open session for this hddserial. With none, idSesion
        ' is NULL; with more than one, MySQL refuses the insert.
        Dim mycmd As New MySqlCommand("INSERT INTO tpv_cobros (idSesion, idUsuario, idTicket, ImporteTicket, ImporteCobrado, SaldoGastado, FormaPago, Fecha, DescuentoPorcentaje, DescuentoPorcentajeAplicado, DescuentoEuros, Mibelor, MibelorAplicado, CambioDevuelto, CambioTransferido, hddserial, ImporteModificado, Canon) VALUES ((select S.id FROM tpv_sesiones S INNER JOIN tpv_tpvs C ON S.idTPV = C.id WHERE C.hddserial = ?hddserial AND FechaCierre IS NULL), ?idUsuario, ?idTicket, ?ImporteTicket, ?ImporteCobrado, ?SaldoGastado, ?FormaPago, ?Fecha, ?DescuentoPorcentaje, ?DescuentoPorcentajeAplicado, ?DescuentoEuros, ?Mibelor, ?MibelorAplicado, ?CambioDevuelto, ?CambioTransferido, ?hddserial, ?ImporteModificado, ?Canon);")
        mycmd.Parameters.AddWithValue("?idTicket", idTicket)
        mycmd.Parameters.AddWithValue("?idUsuario", UsuarioLogueado.ID)
        mycmd.Parameters.AddWithValue("?ImporteTicket", ImporteTicket)
        mycmd.Parameters.AddWithValue("?ImporteCobrado", ImporteCobrado)
        mycmd.Parameters.AddWithValue("?ImporteModificado", ImporteModificado)
        mycmd.Parameters.AddWithValue("?SaldoGastado", SaldoGastado)
        mycmd.Parameters.AddWithValue("?FormaPago", FormaPago)
        mycmd.Parameters.AddWithValue("?DescuentoPorcentaje", DescuentoPorcentaje)
        mycmd.Parameters.AddWithValue("?DescuentoPorcentajeAplicado", DescuentoPorcentajeAplicado)
        mycmd.Parameters.AddWithValue("?DescuentoEuros", DescuentoEuros)
        mycmd.Parameters.AddWithValue("?Mibelor", Mibelor)
        mycmd.Parameters.AddWithValue("?MibelorAplicado", MibelorAplicado)
        mycmd.Parameters.AddWithValue("?CambioDevuelto", CambioDevuelto)
        mycmd.Parameters.AddWithValue("?CambioTransferido", CambioTransferido)
        mycmd.Parameters.AddWithValue("?Canon", Canon)
        mycmd.Parameters.AddWithValue("?hddserial", hddserial)
        mycmd.Parameters.AddWithValue("?Fecha", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        ' The value left in idCobro after VoidGenerico is what the loyalty rows below are linked
        ' to, so it has to be the new tpv_cobros id.
        Dim idCobro As Integer = 1
        VoidGenerico(mycmd, idCobro)

        ' Loyalty points are rows in tpv_mibelor, one per point, and Mibelor is the count to
        ' consume. The oldest unexpired, unconsumed rows are taken first, up to that count. If the
        ' client has 5 valid points and Mibelor is 3, the 3 with the earliest Fecha are marked.
        ' If fewer are available, only those are marked and nothing signals the shortfall.
        If Mibelor > 0 Then
            Dim dtMibelor As DataTable
            ' Expiry is compared by date only, so a point whose FechaCaducidad is today still
            ' counts. LIMIT 0,?Mibelor keeps the first Mibelor rows in Fecha order.
            Dim mycmdMibelor As New MySqlCommand("SELECT id FROM tpv_mibelor WHERE idCliente = ?idCliente AND idCobro IS NULL AND Consumido IS NULL AND FechaCaducidad >= ?Fecha ORDER BY Fecha ASC LIMIT 0,?Mibelor;")
            mycmdMibelor.Parameters.AddWithValue("?idCliente", idCliente)
            mycmdMibelor.Parameters.AddWithValue("?Fecha", Date.Now.ToString("yyyy-MM-dd"))
            mycmdMibelor.Parameters.AddWithValue("?Mibelor", Mibelor)
            dtMibelor = GetGenerico(mycmdMibelor)

            If dtMibelor.Rows.Count > 0 Then
                Dim mycmdOliveiro As MySqlCommand = Nothing
                ' Each point row is updated by its own statement, which means one round trip per
                ' point.
                For Each rowOliveiro As DataRow In dtMibelor.Rows
                    ' Consumido stores only the date, while the payment's Fecha also carries the
                    ' time.
                    mycmdOliveiro = New MySqlCommand("UPDATE tpv_mibelor SET idCobro = ?idCobro, Consumido = ?Fecha WHERE id = ?idOliveiro;")
                    mycmdOliveiro.Parameters.AddWithValue("?idCobro", idCobro)
                    mycmdOliveiro.Parameters.AddWithValue("?idOliveiro", rowOliveiro.Item("id"))
                    mycmdOliveiro.Parameters.AddWithValue("?Fecha", Date.Now.ToString("yyyy-MM-dd"))
                    VoidGenerico(mycmdOliveiro)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds one movement to a client's balance ledger in the open session. Saldo is written
    ''' unchanged into Movimiento, and nothing here checks its sign or compares it with the current
    ''' balance.
    ''' </summary>
    Public Sub InsertSaldoCliente(idTicket As Integer, idCliente As Integer, Saldo As Decimal)
        Dim mycmd As New MySqlCommand("INSERT INTO `tpv_clientes_saldo` (`idCliente`,`idTicket`,`Movimiento`,`Fecha`, idSesion) VALUES (?idCliente, ?idTicket, ?Movimiento, ?Fecha, (select S.id FROM tpv_sesiones S INNER JOIN tpv_tpvs C ON S.idTPV = C.id WHERE C.hddserial = ?hddserial AND FechaCierre IS NULL));")
        mycmd.Parameters.AddWithValue("?idCliente", idCliente)
        mycmd.Parameters.AddWithValue("?idTicket", idTicket)
        mycmd.Parameters.AddWithValue("?Movimiento", Saldo)
        mycmd.Parameters.AddWithValue("?hddserial", hddserial)
        mycmd.Parameters.AddWithValue("?Fecha", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        VoidGenerico(mycmd)
    End Sub

    ''' <summary>
    ''' Creates a child ticket from an existing one. Restaurant, zone, table fields, diners, Activo,
    ''' Enviado, TipoEvento and Bloqueado are copied from the ticket idTicketDividido, while amounts
    ''' and discounts come from the arguments. The child gets idCliente 0, one payer, the current
    ''' user and session, and an idTicketDividido pointing at the parent.
    ''' </summary>
    Public Function InsertSubTicket(idTicketDividido As Integer, Importe As Decimal, ImporteBase As Decimal, Impuestos As Decimal, Canon As Decimal, ImpuestosIncluidos As Boolean, DescuentoEuros As Decimal, DescuentoPorcentaje As Decimal, DescuentoPorcentajeAplicado As Decimal) As Integer
        ' If idTicketDividido matches no ticket, the SELECT returns nothing and no row is
        ' inserted; idSubTicket then holds whatever VoidGenerico leaves in it.
        Dim mycmd As New MySqlCommand("INSERT INTO tpv_tickets (idSesion, Fecha, idCliente, idUsuario, idRestaurante, idZona, Usuario, DescuentoEuros, DescuentoPorcentaje, DescuentoPorcentajeAplicado, Mesa, NumeroMesa, Comensales, Activo, Enviado, Pagadores, idTicketDividido, ImporteBase, Importe, Impuestos, Canon, ImpuestosIncluidos, TipoEvento, Bloqueado) SELECT (select S.id FROM tpv_sesiones S INNER JOIN tpv_tpvs C ON S.idTPV = C.id WHERE C.hddserial = ?hddserial AND FechaCierre IS NULL), ?Fecha Fecha, 0 idCliente, ?idUsuario idUsuario, idRestaurante, idZona, ?Usuario Usuario, ?DescuentoEuros DescuentoEuros, ?DescuentoPorcentaje DescuentoPorcentaje, ?DescuentoPorcentajeAplicado DescuentoPorcentajeAplicado, Mesa, NumeroMesa, Comensales, Activo, Enviado, 1 Pagadores, ?idTicketDividido idTicketDividido, ?ImporteBase ImporteBase, ?Importe Importe, ?Impuestos Impuestos, ?Canon Canon, ?ImpuestosIncluidos ImpuestosIncluidos, TipoEvento, Bloqueado FROM tpv_tickets WHERE id = ?idTicketDividido;")
        mycmd.Parameters.AddWithValue("?idTicketDividido", idTicketDividido)
        mycmd.Parameters.AddWithValue("?Importe", Importe)
        mycmd.Parameters.AddWithValue("?ImporteBase", ImporteBase)
        ' Only the tax is rounded, to 2 decimals with Math.Round's default round-half-to-even. So
        ' 1.005 becomes 1.00 and 1.015 becomes 1.02. Importe, ImporteBase and Canon are stored as
        ' passed.
        mycmd.Parameters.AddWithValue("?Impuestos", Math.Round(Impuestos, 2))
        mycmd.Parameters.AddWithValue("?Canon", Canon)
        mycmd.Parameters.AddWithValue("?idUsuario", UsuarioLogueado.ID)
        mycmd.Parameters.AddWithValue("?Usuario", UsuarioLogueado.Nombre)
        mycmd.Parameters.AddWithValue("?ImpuestosIncluidos", ImpuestosIncluidos)
        mycmd.Parameters.AddWithValue("?hddserial", hddserial)
        mycmd.Parameters.AddWithValue("?Fecha", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        mycmd.Parameters.AddWithValue("?DescuentoEuros", DescuentoEuros)
        mycmd.Parameters.AddWithValue("?DescuentoPorcentaje", DescuentoPorcentaje)
        mycmd.Parameters.AddWithValue("?DescuentoPorcentajeAplicado", DescuentoPorcentajeAplicado)

        Dim idSubTicket As Integer = 1
        VoidGenerico(mycmd, idSubTicket)
        Return idSubTicket
    End Function

    ''' <summary>
    ''' Records a payment to a supplier, tied to the open session and stamped with this terminal's
    ''' hddserial and the current time.
    ''' </summary>
    Public Sub InsertPagoProveedor(idProveedor As Integer, Numero As String, Comentario As String, Importe As Decimal)
        Dim mycmd As New MySqlCommand("INSERT INTO tpv_pagos_proveedores (idSesion, idProveedor, Numero, Comentario, Importe, Fecha, hddserial) VALUES ((select S.id FROM tpv_sesiones S INNER JOIN tpv_tpvs C ON S.idTPV = C.id WHERE C.hddserial = ?hddserial AND FechaCierre IS NULL), ?idProveedor, ?Numero, ?Comentario, ?Importe, ?Fecha, ?hddserial);")
        mycmd.Parameters.AddWithValue("?idProveedor", idProveedor)
        mycmd.Parameters.AddWithValue("?Numero", Numero)
        mycmd.Parameters.AddWithValue("?Comentario", Comentario)
        mycmd.Parameters.AddWithValue("?Importe", Importe)
        mycmd.Parameters.AddWithValue("?hddserial", hddserial)
        mycmd.Parameters.AddWithValue("?Fecha", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        VoidGenerico(mycmd)
    End Sub

    ''' <summary>
    ''' Stores an amount with a comment in tpv_otros, tied to the open session in the same way as
    ''' InsertPagoProveedor; Importe is stored unchanged, sign included.
    ''' </summary>
    Public Sub InsertOtroMovimiento(Importe As Decimal, Comentario As String)
        Dim mycmd As New MySqlCommand("INSERT INTO tpv_otros (idSesion, Comentario, Importe, Fecha, hddserial) VALUES ((select S.id FROM tpv_sesiones S INNER JOIN tpv_tpvs C ON S.idTPV = C.id WHERE C.hddserial = ?hddserial AND FechaCierre IS NULL), ?Comentario, ?Importe, ?Fecha, ?hddserial);")
        mycmd.Parameters.AddWithValue("?Comentario", Comentario)
        mycmd.Parameters.AddWithValue("?Importe", Importe)
        mycmd.Parameters.AddWithValue("?hddserial", hddserial)
        mycmd.Parameters.AddWithValue("?Fecha", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        VoidGenerico(mycmd)
    End Sub

    ''' <summary>
    ''' Stores one tax line for a ticket: the tax name with its amount and base. Nothing here checks
    ''' for an existing row with the same idTicket and NombreImpuesto.
    ''' </summary>
    Public Sub InsertImpuestoTicket(idTicket As Integer, NombreImpuesto As String, Importe As Decimal, Base As Decimal)
        Dim mycmd As New MySqlCommand("INSERT INTO tpv_tickets_impuestos(idTicket, NombreImpuesto, Importe, Base) VALUES (?idTicket, ?NombreImpuesto, ?Importe, ?Base);")
        mycmd.Parameters.AddWithValue("?idTicket", idTicket)
        mycmd.Parameters.AddWithValue("?NombreImpuesto", NombreImpuesto)
        mycmd.Parameters.AddWithValue("?Importe", Importe)
        mycmd.Parameters.AddWithValue("?Base", Base)
        VoidGenerico(mycmd)
    End Sub

    ''' <summary>
    ''' Numbers invoices per restaurant. The prefix is "FR", then GetRestauranteActual, then "_",
    ''' and the number is one more than the highest already stored under that prefix. For restaurant
    ''' 3 with invoices numbered 1 to 41 under "FR3_", the new one gets 42. The first invoice under
    ''' a prefix gets 1, because COALESCE turns the NULL maximum into 0. Returns the new id, or 0
    ''' when the insert branch is skipped.
    ''' </summary>
    Public Function InsertFactura(idTicket As Integer, idCliente As Integer, Fecha As Date, Cliente As String, CIF_cliente As String, Direccion_cliente As String, Proveedor As String, CIF_proveedor As String, Direccion_proveedor As String) As Integer
        ' An aggregate without GROUP BY returns one row, so the Rows.Count = 1 check below holds
        ' whenever this query succeeds.
        Dim mycmdFacturaPedido As New MySqlCommand("(SELECT COALESCE(MAX(Numero),0)+1 AS Numero FROM tpv_facturas WHERE Prefijo = ?Prefijo)")
        mycmdFacturaPedido.Parameters.AddWithValue("?Prefijo", String.Format("FR{0}_", GetRestauranteActual.ToString))
        Dim dtFacturaPedido As Data.DataTable = GetGenerico(mycmdFacturaPedido)

        Dim Numero As Integer = 0
        Dim idFactura As Integer = 0

        If dtFacturaPedido.Rows.Count = 1 Then
            Numero = CInt(dtFacturaPedido.Rows(0).Item("Numero"))
            Dim mycmd As New MySqlCommand("INSERT INTO tpv_facturas (idTicket, Numero, Prefijo, Fecha, idCliente, Cliente, CIF_cliente, Direccion_cliente, Proveedor, CIF_proveedor, Direccion_proveedor) VALUES (?idTicket, ?Numero, ?Prefijo, ?Fecha, ?idCliente, ?Cliente, ?CIF_cliente, ?Direccion_cliente, ?Proveedor, ?CIF_proveedor, ?Direccion_proveedor);")
            mycmd.Parameters.AddWithValue("?idTicket", idTicket)
            mycmd.Parameters.AddWithValue("?Numero", Numero)
            ' The prefix is built the same way as for the lookup; if the two ever differ,
            ' numbering restarts under a different prefix.
            mycmd.Parameters.AddWithValue("?Prefijo", String.Format("FR{0}_", GetRestauranteActual.ToString))
            ' Fecha is passed as a Date here, taken from the caller rather than the clock, unlike
            ' the formatted timestamp strings used elsewhere in this file.
            mycmd.Parameters.AddWithValue("?Fecha", Fecha)
            mycmd.Parameters.AddWithValue("?idCliente", idCliente)
            mycmd.Parameters.AddWithValue("?Cliente", Cliente)
            mycmd.Parameters.AddWithValue("?CIF_cliente", CIF_cliente)
            mycmd.Parameters.AddWithValue("?Direccion_cliente", Direccion_cliente)
            mycmd.Parameters.AddWithValue("?Proveedor", Proveedor)
            mycmd.Parameters.AddWithValue("?CIF_proveedor", CIF_proveedor)
            mycmd.Parameters.AddWithValue("?Direccion_proveedor", Direccion_proveedor)
            Dim idInsertado As Integer = 1
            VoidGenerico(mycmd, idInsertado)
            idFactura = idInsertado
        End If

        Return idFactura
    End Function

#End Region

#Region "Updates"
    ''' <summary>
    ''' Overwrites the date and the customer and supplier identity fields of one invoice by id.
    ''' idTicket, Numero and Prefijo are left untouched, so the invoice keeps its number. An id that
    ''' matches nothing updates no rows, and SQL raises no error for it.
    ''' </summary>
    Public Sub UpdateFactura(idFactura As Integer, idCliente As Integer, Fecha As Date, Cliente As String, CIF_cliente As String, Direccion_cliente As String, Proveedor As String, CIF_proveedor As String, Direccion_proveedor As String)
        Dim mycmdFacturaPedido As New MySqlCommand("UPDATE tpv_facturas SET Fecha = ?Fecha, idCliente = ?idCliente, Cliente = ?Cliente, CIF_cliente = ?CIF_cliente, Direccion_cliente = ?Direccion_cliente, Proveedor = ?Proveedor, CIF_proveedor = ?CIF_proveedor, Direccion_proveedor = ?Direccion_proveedor WHERE id = ?idFactura")
        mycmdFacturaPedido.Parameters.AddWithValue("?idFactura", idFactura)
        mycmdFacturaPedido.Parameters.AddWithValue("?Fecha", Fecha)
        mycmdFacturaPedido.Parameters.AddWithValue("?idCliente", idCliente)
        mycmdFacturaPedido.Parameters.AddWithValue("?Cliente", Cliente)
        mycmdFacturaPedido.Parameters.AddWithValue("?CIF_cliente", CIF_cliente)
        mycmdFacturaPedido.Parameters.AddWithValue("?Direccion_cliente", Direccion_cliente)
        mycmdFacturaPedido.Parameters.AddWithValue("?Proveedor", Proveedor)
        mycmdFacturaPedido.Parameters.AddWithValue("?CIF_proveedor", CIF_proveedor)
        mycmdFacturaPedido.Parameters.AddWithValue("?Direccion_proveedor", Direccion_proveedor)
        VoidGenerico(mycmdFacturaPedido)
    End Sub

#End Region
End Class
