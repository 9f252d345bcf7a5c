' Records sales: it inserts order lines into tpv_comandas and kit-ingredient changes into
' tpv_comandas_ingredientes, and it writes stock movement rows into tpv_stock.
' InsertArticuloComanda writes the order line, then hands that line's number to UpdateStock. The
' kit methods read a kit's component rows and send each row to the writer for its article type
' (VentaDirecta, Consumo or Elaboracion). The ingredient add and remove methods write the
' ingredient row first and then record stock for that single ingredient with a quantity of -1 or
' 1. Every stock row takes its user from UsuarioLogueado.ID and its company from Config.IdEmpresa,
' and it resolves its warehouse from hddserial; all SQL runs through VoidGenerico or GetGenerico.
Imports MySql.Data.MySqlClient

Partial Public Class clsDB

    ''' <summary>
    ''' Inserts one order line and returns a text log whose START and END marks bracket the insert,
    ''' followed by whatever text UpdateStock returns for the same line.
    ''' </summary>
    Public Function InsertArticuloComanda(ByVal Ticket As Integer, ByVal Usuario As Integer, ByVal Articulo As Integer, _
                                          ByVal Descripcion As String, ByVal PrecioUnidad As Decimal, ByVal FormatoArticulo As Integer, _
                                          ByVal Grupo As Integer, ByVal Impuesto As Decimal, ByVal NombreImpuesto As String, ByVal TipoArticulo As Articulo.TipoArticulo, ByVal Barra As Boolean, ByVal Cocina As Boolean, ByVal ImpuestosIncluidos As Boolean) As String

        Dim myCmd As MySqlCommand = Nothing
        Dim ImpuestosCalculados As Decimal = 0
        Dim LineaComanda As Integer
        Dim Log As String

        ' The tax amount is worked out from the unit price either way: with tax included, 12.10 at
        ' 21 gives 12.10 - 12.10/1.21 = 2.10; with tax excluded, 10 at 21 gives 10*21/100 = 2.10.
        If ImpuestosIncluidos Then
            ImpuestosCalculados = PrecioUnidad - (PrecioUnidad / (1 + (Impuesto / 100)))
        Else
            ImpuestosCalculados = (PrecioUnidad * Impuesto) / 100
        End If

        ' The two statements differ only in PrecioCalculado: format 4 leaves it NULL, and every
        ' other format stores PrecioUnidad in it. Servido, Marchar, Reclamado and PesoGramos
        ' always start at 0.
        If FormatoArticulo = 4 Then
            myCmd = New MySqlCommand("INSERT INTO tpv_comandas (idTicket, idUsuario, idArticulo, Articulo, Impuesto, NombreImpuesto, PrecioUnidad, FormatoArticulo, Servido, Marchar, Reclamado, Grupo, PesoGramos, PrecioCalculado, Barra, Cocina, ImpuestosCalculados, ImpuestosIncluidos) VALUES (?Ticket, ?Usuario, ?Articulo, ?Descripcion, ?Impuesto, ?NombreImpuesto, ?PrecioUnidad, ?FormatoArticulo, 0, 0, 0, ?Grupo, 0, NULL, ?Barra, ?Cocina, ?ImpuestosCalculados, ?ImpuestosIncluidos);")
        Else
            myCmd = New MySqlCommand("INSERT INTO tpv_comandas (idTicket, idUsuario, idArticulo, Articulo, Impuesto, NombreImpuesto, PrecioUnidad, FormatoArticulo, Servido, Marchar, Reclamado, Grupo, PesoGramos, PrecioCalculado, Barra, Cocina, ImpuestosCalculados, ImpuestosIncluidos) VALUES (?Ticket, ?Usuario, ?Articulo, ?Descripcion, ?Impuesto, ?NombreImpuesto, ?PrecioUnidad, ?FormatoArticulo, 0, 0, 0, ?Grupo, 0, ?PrecioUnidad, ?Barra, ?Cocina, ?ImpuestosCalculados, ?ImpuestosIncluidos);")
        End If
        myCmd.Parameters.AddWithValue("?Ticket", Ticket)
        myCmd.Parameters.AddWithValue("?Usuario", Usuario)
        myCmd.Parameters.AddWithValue("?Articulo", Articulo)
        myCmd.Parameters.AddWithValue("?Descripcion", Descripcion)
        myCmd.Parameters.AddWithValue("?Impuesto", Impuesto)
        myCmd.Parameters.AddWithValue("?NombreImpuesto", NombreImpuesto)
        myCmd.Parameters.AddWithValue("?PrecioUnidad", PrecioUnidad)
        myCmd.Parameters.AddWithValue("?FormatoArticulo", FormatoArticulo)
        myCmd.Parameters.AddWithValue("?Grupo", Grupo)
        myCmd.Parameters.AddWithValue("?Barra", Barra)
        myCmd.Parameters.AddWithValue("?Cocina", Cocina)
        myCmd.Parameters.AddWithValue("?ImpuestosCalculados", ImpuestosCalculados)
        myCmd.Parameters.AddWithValue("?ImpuestosIncluidos", ImpuestosIncluidos)
        ' LineaComanda is passed into VoidGenerico, and the value it holds after that call is the
        ' order line number that UpdateStock receives.
        LineaComanda = 1

        ' Timestamps use a 12-hour clock with milliseconds and AM/PM, for example "[03:07:09.125
        ' PM]", and each entry ends with a newline.
        Log = String.Format("[{0}] InsertArticuloComanda START{1}", DateTime.Now.ToString("hh:mm:ss.fff tt"), vbNewLine)

        VoidGenerico(myCmd, LineaComanda)

        Log &= String.Format("[{0}] InsertArticuloComanda END{1}", DateTime.Now.ToString("hh:mm:ss.fff tt"), vbNewLine)
        ' The stock update runs only after the order line insert, because it needs the line number
        ' filled in by that insert; its returned text is appended to this method's log.
        Log &= UpdateStock(TipoArticulo, Articulo, FormatoArticulo, Ticket, LineaComanda, 0)

        Return Log
    End Function

    ''' <summary>
    ''' Writes one "Venta" stock row for a direct-sale article. Which of the two SQL texts runs
    ''' depends on whether the caller already knows the base article.
    ''' </summary>
    Public Sub InsertDesestocajeVentaDirecta(ByVal Articulo As Integer, ByVal FormatoArticulo As Integer, ByVal Ticket As Integer, ByVal LineaComanda As Integer, ByVal Cantidad As Decimal, Optional ByVal idArticuloBase As Integer = 0, Optional ByVal SubLinea As Integer = 0)
        Dim myCmd As MySqlCommand = Nothing
        Dim LineaStock As Integer

        If idArticuloBase = 0 Then
            ' With idArticuloBase = 0, the base id and the unit multiplier are both looked up from
            ' the tpv_articulos row Articulo. Cantidad 2 with unidades 6 stores 12. The warehouse
            ' subquery left-joins terminals on this machine's hddserial; sorting idAlmacen
            ' descending puts the matched warehouse ahead of the NULL rows, and COALESCE turns a
            ' miss into 0. The same warehouse fills both idAlmacen and idAlmacenOrigen, while
            ' idAlmacenDestino stays NULL.
            myCmd = New MySqlCommand("INSERT INTO tpv_stock (idUsuario, idArticuloBase, idArticuloFormato, idEmpresa, idAlmacen, idFormato, Cantidad, Observaciones, Fecha, idAlmacenOrigen, idAlmacenDestino, Movimiento, idLineaPedido, idSubLineaPedido) VALUES (?idUsuario, (SELECT id_articulo FROM tpv_articulos WHERE id = ?idArticulo), ?idArticuloFormato, ?idEmpresa, (SELECT COALESCE(T.idAlmacen, 0) idAlmacen FROM tpv_almacenes A LEFT JOIN tpv_tpvs T ON A.id = T.idAlmacen AND T.hddserial = ?hddserial ORDER BY T.idAlmacen DESC LIMIT 0,1), ?idFormato, (?Cantidad * (SELECT unidades FROM tpv_articulos WHERE id = ?idArticulo)), ?Observaciones, ?Fecha, (SELECT COALESCE(T.idAlmacen, 0) idAlmacen FROM tpv_almacenes A LEFT JOIN tpv_tpvs T ON A.id = T.idAlmacen AND T.hddserial = ?hddserial ORDER BY T.idAlmacen DESC LIMIT 0,1), NULL, ?Movimiento, ?idLineaPedido, ?idSubLineaPedido);")
        Else
            ' With a known base article, the id and Cantidad are stored exactly as passed, and no
            ' unidades multiplier is applied.
            myCmd = New MySqlCommand("INSERT INTO tpv_stock (idUsuario, idArticuloBase, idArticuloFormato, idEmpresa, idAlmacen, idFormato, Cantidad, Observaciones, Fecha, idAlmacenOrigen, idAlmacenDestino, Movimiento, idLineaPedido, idSubLineaPedido) VALUES (?idUsuario, ?idArticuloBase, ?idArticuloFormato, ?idEmpresa, (SELECT COALESCE(T.idAlmacen, 0) idAlmacen FROM tpv_almacenes A LEFT JOIN tpv_tpvs T ON A.id = T.idAlmacen AND T.hddserial = ?hddserial ORDER BY T.idAlmacen DESC LIMIT 0,1), ?idFormato, ?Cantidad, ?Observaciones, ?Fecha, (SELECT COALESCE(T.idAlmacen, 0) idAlmacen FROM tpv_almacenes A LEFT JOIN tpv_tpvs T ON A.id = T.idAlmacen AND T.hddserial = ?hddserial ORDER BY T.idAlmacen DESC LIMIT 0,1), NULL, ?Movimiento, ?idLineaPedido, ?idSubLineaPedido);")
        End If
        myCmd.Parameters.AddWithValue("?idUsuario", UsuarioLogueado.ID)
        ' This writer always stores idArticuloFormato as 0, so the row is tied to the base article
        ' only.
        myCmd.Parameters.AddWithValue("?idArticuloFormato", 0)

        ' Each branch adds only the id parameter that its own SQL text names: ?idArticulo for the
        ' lookup form and ?idArticuloBase for the direct form.
        If idArticuloBase = 0 Then
            myCmd.Parameters.AddWithValue("?idArticulo", Articulo)
        Else
            myCmd.Parameters.AddWithValue("?idArticuloBase", idArticuloBase)
        End If

        myCmd.Parameters.AddWithValue("?idEmpresa", Config.IdEmpresa)
        myCmd.Parameters.AddWithValue("?idFormato", FormatoArticulo)
        myCmd.Parameters.AddWithValue("?Cantidad", Cantidad)
        myCmd.Parameters.AddWithValue("?Observaciones", String.Format("Ticket #{0}", Ticket))
        ' Fecha is sent as a 24-hour "yyyy-MM-dd HH:mm:ss" string taken from the local clock.
        myCmd.Parameters.AddWithValue("?Fecha", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        myCmd.Parameters.AddWithValue("?Movimiento", "Venta")
        myCmd.Parameters.AddWithValue("?idLineaPedido", LineaComanda)
        ' hddserial is the key both warehouse subqueries use to find this terminal's tpv_tpvs row.
        myCmd.Parameters.AddWithValue("?hddserial", hddserial)
        myCmd.Parameters.AddWithValue("?idSubLineaPedido", SubLinea)
        VoidGenerico(myCmd, LineaStock)
    End Sub

    ''' <summary>
    ''' Same as the direct-sale writer, except that for format 4 the movement is still written but
    ''' with a zero quantity.
    ''' </summary>
    Public Sub InsertDesestocajeConsumo(ByVal Articulo As Integer, ByVal FormatoArticulo As Integer, ByVal Ticket As Integer, ByVal LineaComanda As Integer, ByVal Cantidad As Decimal, Optional ByVal idArticuloBase As Integer = 0, Optional ByVal SubLinea As Integer = 0)
        Dim myCmd As MySqlCommand = Nothing
        Dim LineaStock As Integer

        If idArticuloBase = 0 Then
            myCmd = New MySqlCommand("INSERT INTO tpv_stock (idUsuario, idArticuloBase, idArticuloFormato, idEmpresa, idAlmacen, idFormato, Cantidad, Observaciones, Fecha, idAlmacenOrigen, idAlmacenDestino, Movimiento, idLineaPedido, idSubLineaPedido) VALUES (?idUsuario, (SELECT id_articulo FROM tpv_articulos WHERE id = ?idArticulo), ?idArticuloFormato, ?idEmpresa, (SELECT COALESCE(T.idAlmacen, 0) idAlmacen FROM tpv_almacenes A LEFT JOIN tpv_tpvs T ON A.id = T.idAlmacen AND T.hddserial = ?hddserial ORDER BY T.idAlmacen DESC LIMIT 0,1), ?idFormato, (?Cantidad * (SELECT unidades FROM tpv_articulos WHERE id = ?idArticulo)), ?Observaciones, ?Fecha, (SELECT COALESCE(T.idAlmacen, 0) idAlmacen FROM tpv_almacenes A LEFT JOIN tpv_tpvs T ON A.id = T.idAlmacen AND T.hddserial = ?hddserial ORDER BY T.idAlmacen DESC LIMIT 0,1), NULL, ?Movimiento, ?idLineaPedido, ?idSubLineaPedido);")
        Else
            myCmd = New MySqlCommand("INSERT INTO tpv_stock (idUsuario, idArticuloBase, idArticuloFormato, idEmpresa, idAlmacen, idFormato, Cantidad, Observaciones, Fecha, idAlmacenOrigen, idAlmacenDestino, Movimiento, idLineaPedido, idSubLineaPedido) VALUES (?idUsuario, ?idArticuloBase, ?idArticuloFormato, ?idEmpresa, (SELECT COALESCE(T.idAlmacen, 0) idAlmacen FROM tpv_almacenes A LEFT JOIN tpv_tpvs T ON A.id = T.idAlmacen AND T.hddserial = ?hddserial ORDER BY T.idAlmacen DESC LIMIT 0,1), ?idFormato, ?Cantidad, ?Observaciones, ?Fecha, (SELECT COALESCE(T.idAlmacen, 0) idAlmacen FROM tpv_almacenes A LEFT JOIN tpv_tpvs T ON A.id = T.idAlmacen AND T.hddserial = ?hddserial ORDER BY T.idAlmacen DESC LIMIT 0,1), NULL, ?Movimiento, ?idLineaPedido, ?idSubLineaPedido);")
        End If
        myCmd.Parameters.AddWithValue("?idUsuario", UsuarioLogueado.ID)
        myCmd.Parameters.AddWithValue("?idArticuloFormato", 0)

        If idArticuloBase = 0 Then
            myCmd.Parameters.AddWithValue("?idArticulo", Articulo)
        Else
            myCmd.Parameters.AddWithValue("?idArticuloBase", idArticuloBase)
        End If

        myCmd.Parameters.AddWithValue("?idEmpresa", Config.IdEmpresa)
        myCmd.Parameters.AddWithValue("?idFormato", FormatoArticulo)
        ' Format 4 stores Cantidad 0. In the lookup form this gives 0 * unidades = 0, so the row
        ' exists but moves no stock.
        If FormatoArticulo = 4 Then
            myCmd.Parameters.AddWithValue("?Cantidad", 0)
        Else
            myCmd.Parameters.AddWithValue("?Cantidad", Cantidad)
        End If
        myCmd.Parameters.AddWithValue("?Observaciones", String.Format("Ticket #{0}", Ticket))
        myCmd.Parameters.AddWithValue("?Fecha", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        myCmd.Parameters.AddWithValue("?Movimiento", "Venta")
        myCmd.Parameters.AddWithValue("?idLineaPedido", LineaComanda)
        myCmd.Parameters.AddWithValue("?hddserial", hddserial)
        myCmd.Parameters.AddWithValue("?idSubLineaPedido", SubLinea)
        VoidGenerico(myCmd, LineaStock)
    End Sub

    ''' <summary>
    ''' Expands a sold kit into one stock row per component of ingredient type 1, using the kit's
    ''' sold quantity multiplied by each component's amount.
    ''' </summary>
    Public Sub InsertDesestocajeKit(ByVal Articulo As Integer, ByVal FormatoArticulo As Integer, ByVal Ticket As Integer, ByVal LineaComanda As Integer, ByVal Cantidad As Integer, Optional ByVal SubLinea As Integer = 0)
        ' The first half of the UNION matches components that point straight at a base article and
        ' reports idArticuloFormato 0. The second half reaches the base through a formatted
        ' article and reports that article's id. UNION ALL keeps both halves, including any
        ' duplicates.
        Dim myCmd1 As New MySqlCommand("SELECT * FROM ( " & _
                                       "SELECT K.idArticulo idKit, B.id idArticulo, 0 idArticuloFormato, K.Cantidad, K.idFormato, B.TipoArticulo FROM tpv_ingredientes_kit K INNER JOIN tpv_articulos_base B ON K.idIngrediente = B.id WHERE K.idTipoIngrediente = 1 " & _
                                       "UNION ALL " & _
                                       "SELECT K.idArticulo idKit, B.id idArticulo, A.id idArticuloFormato, K.Cantidad, K.idFormato, B.TipoArticulo FROM tpv_ingredientes_kit K INNER JOIN tpv_articulos A ON K.idIngredienteFormato = A.id INNER JOIN tpv_articulos_base B ON A.id_articulo = B.id WHERE K.idTipoIngrediente = 1 " & _
                                       ") X WHERE idKit = ?idKit;")
        myCmd1.Parameters.AddWithValue("?idKit", Articulo)

        Dim oReader As DataTable = GetGenerico(myCmd1)
        Dim DesestocajeKit As DataRow

        For Each DesestocajeKit In oReader.Rows
            ' VB cases do not fall through: only Elaboracion rows reach the elaboration call.
            Select Case CInt(DesestocajeKit("TipoArticulo"))
                ' The type is written out in full because, inside this method, the Integer
                ' parameter named Articulo hides the Articulo type name.
                Case DallaVan.Articulo.TipoArticulo.VentaDirecta
                    ' Articulo is passed as 0 and the base id as idArticuloBase, so the writer
                    ' takes its direct branch with no unidades lookup. Selling 2 kits of a
                    ' component with Cantidad 3 records 6. CInt rounds the stored amount to a
                    ' whole number using banker's rounding, so 2.5 becomes 2.
                    InsertDesestocajeVentaDirecta(0, CInt(DesestocajeKit("idFormato")), Ticket, LineaComanda, Cantidad * CInt(DesestocajeKit("Cantidad")), CInt(DesestocajeKit("idArticulo")), SubLinea)
                Case DallaVan.Articulo.TipoArticulo.Consumo
                    InsertDesestocajeConsumo(0, CInt(DesestocajeKit("idFormato")), Ticket, LineaComanda, Cantidad * CInt(DesestocajeKit("Cantidad")), CInt(DesestocajeKit("idArticulo")), SubLinea)
                Case DallaVan.Articulo.TipoArticulo.Elaboracion
                    ' The argument order differs here: InsertDesestocajeElaboracion takes Cantidad
                    ' before Ticket. It receives idArticuloFormato, which is 0 for rows that came
                    ' from the first half of the UNION.
                    InsertDesestocajeElaboracion(CInt(DesestocajeKit("idArticuloFormato")), CInt(DesestocajeKit("idFormato")), Cantidad * CInt(DesestocajeKit("Cantidad")), Ticket, LineaComanda, SubLinea)
                ' Rows of type Kit, and rows of any type not listed here, write no stock row.
                Case DallaVan.Articulo.TipoArticulo.Kit
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Records stock for one kit ingredient row identified by its own id, scaled by Cantidad. The
    ''' ingredient callers in this class pass 1 when removing an ingredient and -1 when adding one.
    ''' </summary>
    Public Sub InsertDesestocajeKitIngredienteExtra(ByVal Ticket As Integer, ByVal LineaComanda As Integer, ByVal Cantidad As Integer, ByVal idIngredienteKit As Integer, ByVal SubLinea As Integer)
        ' The query has the same shape as the kit query, but it filters on the ingredient row id
        ' K.id and has no idTipoIngrediente condition. This lets any single ingredient row be
        ' moved on its own.
        Dim myCmd1 As New MySqlCommand("SELECT * FROM ( " & _
            "SELECT K.idArticulo idKit, B.id idArticulo, 0 idArticuloFormato, K.Cantidad, K.idFormato, B.TipoArticulo FROM tpv_ingredientes_kit K INNER JOIN tpv_articulos_base B ON K.idIngrediente = B.id WHERE K.id = ?idIngredienteKit " & _
            "UNION ALL " & _
            "SELECT K.idArticulo idKit, B.id idArticulo, A.id idArticuloFormato, K.Cantidad, K.idFormato, B.TipoArticulo FROM tpv_ingredientes_kit K INNER JOIN tpv_articulos A ON K.idIngredienteFormato = A.id INNER JOIN tpv_articulos_base B ON A.id_articulo = B.id WHERE K.id = ?idIngredienteKit" & _
        ") X;")
        myCmd1.Parameters.AddWithValue("?idIngredienteKit", idIngredienteKit)

        Dim oReader As DataTable = GetGenerico(myCmd1)
        Dim DesestocajeKit As DataRow

        For Each DesestocajeKit In oReader.Rows
            Select Case CInt(DesestocajeKit("TipoArticulo"))
                Case Articulo.TipoArticulo.VentaDirecta
                    InsertDesestocajeVentaDirecta(0, CInt(DesestocajeKit("idFormato")), Ticket, LineaComanda, Cantidad * CInt(DesestocajeKit("Cantidad")), CInt(DesestocajeKit("idArticulo")), SubLinea)
                Case Articulo.TipoArticulo.Consumo
                    InsertDesestocajeConsumo(0, CInt(DesestocajeKit("idFormato")), Ticket, LineaComanda, Cantidad * CInt(DesestocajeKit("Cantidad")), CInt(DesestocajeKit("idArticulo")), SubLinea)
                Case Articulo.TipoArticulo.Elaboracion
                    InsertDesestocajeElaboracion(CInt(DesestocajeKit("idArticuloFormato")), CInt(DesestocajeKit("idFormato")), Cantidad * CInt(DesestocajeKit("Cantidad")), Ticket, LineaComanda, SubLinea)
                Case Articulo.TipoArticulo.Kit
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Writes a "Venta" row against a formatted article: idArticuloFormato is set to Articulo,
    ''' idArticuloBase is 0, and Cantidad is stored exactly as given.
    ''' </summary>
    Public Sub InsertDesestocajeKitStock(ByVal Articulo As Integer, ByVal FormatoArticulo As Integer, ByVal Ticket As Integer, ByVal LineaComanda As Integer, ByVal Cantidad As Integer, Optional ByVal SubLinea As Integer = 0)
        Dim LineaStock As Integer
        Dim myCmd As MySqlCommand = New MySqlCommand("INSERT INTO tpv_stock (idUsuario, idArticuloBase, idArticuloFormato, idEmpresa, idAlmacen, idFormato, Cantidad, Observaciones, Fecha, idAlmacenOrigen, idAlmacenDestino, Movimiento, idLineaPedido, idSubLineaPedido) VALUES (?idUsuario, ?idArticuloBase, ?idArticuloFormato, ?idEmpresa, (SELECT COALESCE(T.idAlmacen, 0) idAlmacen FROM tpv_almacenes A LEFT JOIN tpv_tpvs T ON A.id = T.idAlmacen AND T.hddserial = ?hddserial ORDER BY T.idAlmacen DESC LIMIT 0,1), ?idFormato, ?Cantidad, ?Observaciones, ?Fecha, (SELECT COALESCE(T.idAlmacen, 0) idAlmacen FROM tpv_almacenes A LEFT JOIN tpv_tpvs T ON A.id = T.idAlmacen AND T.hddserial = ?hddserial ORDER BY T.idAlmacen DESC LIMIT 0,1), NULL, ?Movimiento, ?idLineaPedido, ?idSubLineaPedido);")
        myCmd.Parameters.AddWithValue("?idUsuario", UsuarioLogueado.ID)
        myCmd.Parameters.AddWithValue("?idArticuloFormato", Articulo)
        myCmd.Parameters.AddWithValue("?idArticuloBase", 0)
        myCmd.Parameters.AddWithValue("?idEmpresa", Config.IdEmpresa)
        myCmd.Parameters.AddWithValue("?idFormato", FormatoArticulo)
        myCmd.Parameters.AddWithValue("?Cantidad", Cantidad)
        myCmd.Parameters.AddWithValue("?Observaciones", String.Format("Ticket #{0}", Ticket))
        myCmd.Parameters.AddWithValue("?Fecha", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        myCmd.Parameters.AddWithValue("?Movimiento", "Venta")
        myCmd.Parameters.AddWithValue("?idLineaPedido", LineaComanda)
        myCmd.Parameters.AddWithValue("?hddserial", hddserial)
        myCmd.Parameters.AddWithValue("?idSubLineaPedido", SubLinea)
        VoidGenerico(myCmd, LineaStock)
    End Sub

    ''' <summary>
    ''' Writes the same row shape as InsertDesestocajeKitStock, with Cantidad taking the third
    ''' position in the argument list. The kit dispatchers depend on that order.
    ''' </summary>
    Public Sub InsertDesestocajeElaboracion(ByVal Articulo As Integer, ByVal FormatoArticulo As Integer, ByVal Cantidad As Integer, ByVal Ticket As Integer, ByVal LineaComanda As Integer, Optional ByVal SubLinea As Integer = 0)
        Dim LineaStock As Integer
        Dim myCmd As MySqlCommand = New MySqlCommand("INSERT INTO tpv_stock (idUsuario, idArticuloBase, idArticuloFormato, idEmpresa, idAlmacen, idFormato, Cantidad, Observaciones, Fecha, idAlmacenOrigen, idAlmacenDestino, Movimiento, idLineaPedido, idSubLineaPedido) VALUES (?idUsuario, ?idArticuloBase, ?idArticuloFormato, ?idEmpresa, (SELECT COALESCE(T.idAlmacen, 0) idAlmacen FROM tpv_almacenes A LEFT JOIN tpv_tpvs T ON A.id = T.idAlmacen AND T.hddserial = ?hddserial ORDER BY T.idAlmacen DESC LIMIT 0,1), ?idFormato, ?Cantidad, ?Observaciones, ?Fecha, (SELECT COALESCE(T.idAlmacen, 0) idAlmacen FROM tpv_almacenes A LEFT JOIN tpv_tpvs T ON A.id = T.idAlmacen AND T.hddserial = ?hddserial ORDER BY T.idAlmacen DESC LIMIT 0,1), NULL, ?Movimiento, ?idLineaPedido, ?idSubLineaPedido);")
        myCmd.Parameters.AddWithValue("?idUsuario", UsuarioLogueado.ID)
        myCmd.Parameters.AddWithValue("?idArticuloFormato", Articulo)
        myCmd.Parameters.AddWithValue("?idArticuloBase", 0)
        myCmd.Parameters.AddWithValue("?idEmpresa", Config.IdEmpresa)
        myCmd.Parameters.AddWithValue("?idFormato", FormatoArticulo)
        myCmd.Parameters.AddWithValue("?Cantidad", Cantidad)
        myCmd.Parameters.AddWithValue("?Observaciones", String.Format("Ticket #{0}", Ticket))
        myCmd.Parameters.AddWithValue("?Fecha", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        myCmd.Parameters.AddWithValue("?Movimiento", "Venta")
        myCmd.Parameters.AddWithValue("?idLineaPedido", LineaComanda)
        myCmd.Parameters.AddWithValue("?hddserial", hddserial)
        myCmd.Parameters.AddWithValue("?idSubLineaPedido", SubLinea)
        VoidGenerico(myCmd, LineaStock)
    End Sub

    ''' <summary>
    ''' Records that a kit ingredient was removed from order line Linea, then writes the matching
    ''' stock row with quantity 1, using the new ingredient row as the sub-line.
    ''' </summary>
    Public Sub InsertIngredienteQuitar(ByVal Linea As Integer, ByVal IngredienteKit As Integer, ByVal Ticket As Integer, ByVal ImpuestosIncluidos As Boolean)
        Dim myCmd As MySqlCommand = Nothing

        ' INSERT ... SELECT maps columns by position, so aliases such as IngredienteKit and
        ' CosteAdicional are only labels. When the base-article join finds no description, the
        ' description and tax rate come from the formatted article's side instead. The price and
        ' computed tax are fixed at 0. If no kit row has this id, nothing is inserted.
        myCmd = New MySqlCommand("INSERT INTO tpv_comandas_ingredientes (idLineaComanda, idIngrediente, Articulo, PrecioUnidad, Quitar, ImpuestoIngrediente, ImpuestosIncluidos, ImpuestosCalculados) " & _
                                 "SELECT ?Linea idLineaComanda, ?IngredienteKit IngredienteKit, " & _
                                 "CASE WHEN BASE.Descripcion IS NULL THEN A.Descripcion ELSE BASE.Descripcion END Descripcion, " & _
                                 "0 CosteAdicional, 1 Quitar, CASE WHEN BASE.Descripcion IS NULL THEN I2.Porcentaje ELSE I.Porcentaje END ImpuestoIngrediente, ?ImpuestosIncluidos ImpuestosIncluidos, 0 ImpuestosCalculados " & _
                                 "FROM tpv_ingredientes_kit KIT " & _
                                 "LEFT JOIN tpv_articulos_base BASE ON KIT.idIngrediente = BASE.id " & _
                                 "LEFT JOIN tpv_impuestos I ON BASE.Impuesto = I.id " & _
                                 "LEFT JOIN tpv_articulos A ON KIT.idIngredienteFormato = A.id " & _
                                 "LEFT JOIN tpv_articulos_base B2 ON A.id_articulo = B2.id " & _
                                 "LEFT JOIN tpv_impuestos I2 ON B2.Impuesto = I2.id " & _
                                 "WHERE KIT.id = ?IngredienteKit;")
        myCmd.Parameters.AddWithValue("?Linea", Linea)
        myCmd.Parameters.AddWithValue("?IngredienteKit", IngredienteKit)
        myCmd.Parameters.AddWithValue("?ImpuestosIncluidos", ImpuestosIncluidos)

        ' The value LineaComanda holds after VoidGenerico is what the stock call below uses as its
        ' sub-line.
        Dim LineaComanda As Integer = 1

        VoidGenerico(myCmd, LineaComanda)
        ' Linea becomes the stock row's order line and the ingredient row becomes its sub-line,
        ' which links the movement back to this removal.
        InsertDesestocajeKitIngredienteExtra(Ticket, Linea, 1, IngredienteKit, LineaComanda)
    End Sub

    ''' <summary>
    ''' Records that a kit ingredient was added to order line Linea at the kit's extra cost. It then
    ''' computes that row's tax in the database and writes the stock row with quantity -1.
    ''' </summary>
    Public Sub InsertIngredientePoner(ByVal Linea As Integer, ByVal IngredienteKit As Integer, ByVal Ticket As Integer, ByVal ImpuestosIncluidos As Boolean)
        Dim myCmd As MySqlCommand = Nothing

        ' Price comes from KIT.CosteAdicional, and Barra and Cocina come from whichever base
        ' article matched, in the same way as the description. ImpuestosCalculados is left out
        ' here because the UPDATE below fills it in.
        myCmd = New MySqlCommand("INSERT INTO tpv_comandas_ingredientes (idLineaComanda, idIngrediente, Articulo, PrecioUnidad, Quitar, ImpuestoIngrediente, Barra, Cocina, ImpuestosIncluidos) " & _
                                 "SELECT ?Linea idLineaComanda, ?IngredienteKit IngredienteKit, " & _
                                 " CASE WHEN BASE.Descripcion IS NULL THEN A.Descripcion ELSE BASE.Descripcion END Descripcion, " & _
                                 "KIT.CosteAdicional, 0 Quitar, CASE WHEN BASE.Descripcion IS NULL THEN I2.Porcentaje ELSE I.Porcentaje END ImpuestoIngrediente, CASE WHEN BASE.Descripcion IS NULL THEN B2.Barra ELSE BASE.Barra END Barra, CASE WHEN BASE.Descripcion IS NULL THEN B2.Cocina ELSE BASE.Cocina END Cocina, ?ImpuestosIncluidos " & _
                                 "FROM tpv_ingredientes_kit KIT " & _
                                 " LEFT JOIN tpv_articulos_base BASE ON KIT.idIngrediente = BASE.id " & _
                                 " LEFT JOIN tpv_impuestos I ON BASE.Impuesto = I.id" & _
                                 " LEFT JOIN tpv_articulos A ON KIT.idIngredienteFormato = A.id " & _
                                 " LEFT JOIN tpv_articulos_base B2 ON A.id_articulo = B2.id" & _
                                 " LEFT JOIN tpv_impuestos I2 ON B2.Impuesto = I2.id" & _
                                 " WHERE KIT.id = ?IngredienteKit;")
        myCmd.Parameters.AddWithValue("?Linea", Linea)
        myCmd.Parameters.AddWithValue("?IngredienteKit", IngredienteKit)
        myCmd.Parameters.AddWithValue("?ImpuestosIncluidos", ImpuestosIncluidos)

        Dim LineaComanda As Integer = 1

        VoidGenerico(myCmd, LineaComanda)

        Dim MyCmd2 As MySqlCommand = Nothing

        ' The tax formulas match InsertArticuloComanda but run in SQL on the stored row. An extra
        ' cost of 1.21 at 21% gives 0.21 with tax included, and 1.00 gives 0.21 with tax excluded.
        If ImpuestosIncluidos Then
            MyCmd2 = New MySqlCommand("UPDATE tpv_comandas_ingredientes SET ImpuestosCalculados = PrecioUnidad - (PrecioUnidad / (1+(ImpuestoIngrediente/100))) WHERE id = ?id")
        Else
            MyCmd2 = New MySqlCommand("UPDATE tpv_comandas_ingredientes SET ImpuestosCalculados = (PrecioUnidad * ImpuestoIngrediente) / 100 WHERE id = ?id")
        End If

        ' The UPDATE targets the row whose id is the value LineaComanda holds after the insert, so
        ' it must run after that insert.
        MyCmd2.Parameters.AddWithValue("?id", LineaComanda)
        VoidGenerico(MyCmd2, 0)
        ' The stock call comes last and uses the same ingredient row as its sub-line, recording -1
        ' for this addition.
        InsertDesestocajeKitIngredienteExtra(Ticket, Linea, -1, IngredienteKit, LineaComanda)
    End Sub

End Class
