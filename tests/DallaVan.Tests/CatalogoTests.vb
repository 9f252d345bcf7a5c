Imports System.Reflection
Imports Xunit
Imports DallaVan

''' <summary>
''' Catalogue screens (frmArticulos, frmArticulosShow, frmMenu, frmModificadores, frmProveedores)
''' and the pending-order lists, driven through their own handlers.
''' </summary>
Public Class CatalogoTests

    ''' <summary>
    ''' Appends the first 8 hex digits of a new GUID (format "N" has no dashes), for example "Harina
    ''' 3f2a9c01". Names then differ between runs that share one database, so lookups by name find
    ''' only this run's rows.
    ''' </summary>
    Private Shared Function Unico(ByVal Prefijo As String) As String
        Return Prefijo & " " & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    ''' <summary>
    ''' Calls the form's private handler by name through reflection, with a Nothing sender and
    ''' EventArgs.Empty. A misspelt name makes GetMethod return Nothing and Invoke fail. An
    ''' exception inside the handler arrives wrapped in a TargetInvocationException.
    ''' </summary>
    Private Shared Sub Pulsa(ByVal f As Form, ByVal Manejador As String)
        f.GetType().GetMethod(Manejador, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Compares cell and value through ToString, so an Integer id 42 matches a cell holding "42".
    ''' Returns Nothing when no row matches, which the tests use to assert that a row is absent.
    ''' </summary>
    Private Shared Function Fila(ByVal dgv As DataGridView, ByVal Columna As String, ByVal Valor As Object) As DataGridViewRow
        Return dgv.Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(r) r.Cells(Columna).Value.ToString() = Valor.ToString())
    End Function

    Private Shared Sub Selecciona(ByVal dgv As DataGridView, ByVal Columna As String, ByVal Valor As Object)
        ' Clears the selection first so the target row is the only one selected. If no row
        ' matches, the next line throws.
        dgv.ClearSelection()
        Fila(dgv, Columna, Valor).Selected = True
    End Sub

    Private Shared Function Categoria(ByVal Nombre As String) As Integer
        ' Creates a top-level category (idPadre 0, empty image) in the test restaurant and returns
        ' the new id.
        Return Inserta("INSERT INTO tpv_categorias (Nombre, idPadre, Imagen, idRestaurante) VALUES (?p0, 0, '', ?p1)", Nombre, Config.IdRestaurante)
    End Function

    ''' <summary>
    ''' A base article of the type, in its own category, linked to the test restaurant.
    ''' </summary>
    Private Shared Function ArticuloBase(ByVal Nombre As String, ByVal Tipo As Integer) As Integer
        ' The first tax of the company that owns the terminal with this serial; the new article is
        ' stored with it.
        Dim impuesto As Object = Valor("SELECT id FROM tpv_impuestos WHERE idEmpresa = (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?p0) LIMIT 1", Serial)
        ' ?p4 is used twice: once as TipoArticulo, and once to copy Clasificacion from that type's
        ' row. Each article also gets a fresh category named "Familia " plus the article name.
        Dim id As Integer = Inserta("INSERT INTO tpv_articulos_base (idEmpresa, Descripcion, Familia, Impuesto, TipoArticulo, Clasificacion, FormatoCompra) " &
                                    "VALUES ((SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?p0), ?p1, ?p2, ?p3, ?p4, (SELECT Tipo FROM tpv_articulos_tipos WHERE id = ?p4), 1)",
                                    Serial, Nombre, Categoria("Familia " & Nombre), impuesto, Tipo)
        ' The returned id is the base article's id, not the id of this link row.
        Inserta("INSERT INTO tpv_articulos_base_restaurantes (Restaurante, ArticuloBase) VALUES (?p0, ?p1)", Config.IdRestaurante, id)
        Return id
    End Function

    Private Shared Function Formato(ByVal Base As Integer, ByVal Nombre As String) As Integer
        ' A sale format of the base article, with Descripcion and DescripcionTPV both set from ?p1
        ' and Tarifa1 fixed at 2.5. The tests select and count by this id, not by the base id.
        Return Inserta("INSERT INTO tpv_articulos (id_articulo, Descripcion, DescripcionTPV, Tarifa1) VALUES (?p0, ?p1, ?p1, 2.5)", Base, Nombre)
    End Function

    <Fact>
    Public Sub ListaArticulosDeUnTipoYBorraUno()
        Prepara()
        Dim nombre As String = Unico("Harina")
        Dim id As Integer = ArticuloBase(nombre, 2)
        Dim f As New frmArticulos()
        f.Show()
        Dim dgv As DataGridView = Modal.Control(Of DataGridView)(f, "dgvArticulos")
        ' Index 2 lists the type-2 article created above; the next assertion checks that it is
        ' there.
        Modal.Control(Of ComboBox)(f, "cboTipo").SelectedIndex = 2
        Assert.NotNull(Fila(dgv, "Descripcion", nombre))

        Selecciona(dgv, "Descripcion", nombre)
        ' Modal.Si is prepared before the click, ahead of the handler that runs next.
        Dim m As New Modal(Modal.Si)
        Pulsa(f, "btBorrar_Click")
        ' The delete only sets Borrado: the row stays in tpv_articulos_base, yet it must disappear
        ' from the grid.
        Assert.True(CBool(Valor("SELECT Borrado FROM tpv_articulos_base WHERE id = ?p0", id)))
        Assert.Null(Fila(dgv, "Descripcion", nombre))
        f.Close()
    End Sub

    <Fact>
    Public Sub AnadeArticuloElegidoATarjetaRegalo()
        Prepara()
        Dim nombre As String = Unico("Refresco")
        Dim articulo As Integer = Formato(ArticuloBase(nombre, 1), nombre)
        ' Desde and Hasta are both today, so the card is valid on the day the test runs.
        Dim tarjeta As Integer = Inserta("INSERT INTO tpv_tarjetas (id_restaurante, Nombre, Desde, Hasta) VALUES (?p0, ?p1, CURDATE(), CURDATE())", Config.IdRestaurante, Unico("Tarjeta"))
        Dim f As New frmTarjetaRegalo(Config.IdRestaurante, tarjeta)
        f.Show()
        ' Runs on the selector screen: it picks the row whose id is the format created above and
        ' confirms with btSeleccionar.
        Dim m As New Modal(Sub(p)
                               Selecciona(Modal.Control(Of DataGridView)(p, "dgvArticulos"), "id", articulo)
                               Modal.Control(Of Button)(p, "btSeleccionar").PerformClick()
                           End Sub)
        Pulsa(f, "btAdd_Click")
        ' Exactly one link row: the card id is stored as idPromocion and the format id as
        ' idArticulo.
        Assert.Equal(1, CInt(Valor("SELECT COUNT(*) FROM tpv_articulos_promocion WHERE idPromocion = ?p0 AND idArticulo = ?p1", tarjeta, articulo)))
        f.Close()
    End Sub

    <Fact>
    Public Sub GrupoDeMenuConArticuloYCategoria()
        Prepara()
        ' A type-6 base article with its own format; frmMenu receives the format id.
        Dim menu As Integer = Formato(ArticuloBase(Unico("Menú"), 6), "Menú del día")
        Dim nombre As String = Unico("Ensalada")
        Dim articulo As Integer = Formato(ArticuloBase(nombre, 1), nombre)
        Dim nombreCategoria As String = Unico("Postres")
        Dim idCategoria As Integer = Categoria(nombreCategoria)
        Dim f As New frmMenu(menu)
        f.Show()
        Pulsa(f, "btAnadirGrupo_Click")
        Dim m As New Modal(Sub(p)
                               Selecciona(Modal.Control(Of DataGridView)(p, "dgvArticulos"), "id", articulo)
                               Modal.Control(Of Button)(p, "btSeleccionar").PerformClick()
                           End Sub)
        Pulsa(f, "btAnadirArticulo_Click")
        ' Replaces the article selector's steps with the category picker's before the next click.
        m = New Modal(Sub(c)
                          Dim lv As ListView = Modal.Control(Of ListView)(c, "lvSelector")
                          ' First throws if the new category is not offered in the picker.
                          lv.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = nombreCategoria).Selected = True
                          Modal.Control(Of Button)(c, "btnSeleccionar").PerformClick()
                      End Sub)
        Pulsa(f, "btAnadirCategoria_Click")

        Dim grupos As DataTable = db.GetGruposMenu(menu)
        ' Two groups result: one holding the article and one holding the category. The grid must
        ' show the same two rows.
        Assert.Equal(2, grupos.Rows.Count)
        Assert.Equal(1, grupos.Select("idArticulo = " & articulo).Length)
        Assert.Equal(1, grupos.Select("idCategoria = " & idCategoria).Length)
        Assert.Equal(2, Modal.Control(Of DataGridView)(f, "dgvEntradas").Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub AnadeYBorraModificador()
        Prepara()
        Dim formatoId As Integer = Formato(ArticuloBase(Unico("Whisky"), 2), "Copa")
        Dim f As New frmModificadores(formatoId, "Copa")
        f.Show()
        Modal.Control(Of TextBox)(f, "txtModificador").Text = "Con hielo"
        Pulsa(f, "btAnadir_Click")
        ' The literal in the SQL matches the text typed into txtModificador.
        Assert.Equal(1, CInt(Valor("SELECT COUNT(*) FROM tpv_modificadores WHERE idArticulo = ?p0 AND Modificador = 'Con hielo'", formatoId)))

        Selecciona(Modal.Control(Of DataGridView)(f, "dgvModificadores"), "Modificador", "Con hielo")
        Dim m As New Modal(Modal.Si)
        Pulsa(f, "btBorrar_Click")
        ' Counts over the whole format, so the one modifier added must be gone.
        Assert.Equal(0, CInt(Valor("SELECT COUNT(*) FROM tpv_modificadores WHERE idArticulo = ?p0", formatoId)))
        f.Close()
    End Sub

    <Fact>
    Public Sub CreaEditaYBorraProveedor()
        Prepara()
        Dim nombre As String = Unico("Distribuciones")
        Dim f As New frmProveedores()
        f.Show()
        Pulsa(f, "btnNuevo_Click")
        Modal.Control(Of TextBox)(f, "txtNombre").Text = nombre
        Modal.Control(Of TextBox)(f, "txtPersona").Text = "Ana"
        Dim m As New Modal(Modal.Aceptar)
        Pulsa(f, "btnGuardar_Click")
        ' CInt(Nothing) is 0, which the next assertion rejects.
        Dim id As Integer = CInt(Valor("SELECT id FROM tpv_proveedores WHERE Nombre = ?p0 AND PersonaContacto = 'Ana'", nombre))
        Assert.NotEqual(0, id)

        Dim dgv As DataGridView = Modal.Control(Of DataGridView)(f, "dgvProveedores")
        ' The row is selected by id before the phone is typed, so the second Guardar applies to
        ' this provider.
        Selecciona(dgv, "id", id)
        Modal.Control(Of TextBox)(f, "txtTelefono").Text = "922000000"
        m = New Modal(Modal.Aceptar)
        Pulsa(f, "btnGuardar_Click")
        Assert.Equal("922000000", Valor("SELECT Telefono FROM tpv_proveedores WHERE id = ?p0", id).ToString())

        Selecciona(dgv, "id", id)
        ' Two dialogs are answered in turn: Si and then Aceptar.
        m = New Modal(Modal.Si, Modal.Aceptar)
        Pulsa(f, "btnEliminar_Click")
        Assert.Equal(0, CInt(Valor("SELECT COUNT(*) FROM tpv_proveedores WHERE id = ?p0", id)))
        f.Close()
    End Sub

    ''' <summary>
    ''' Places an order of 5 units from frmArticulo (Realizar pedido → Pedir) for a new venta
    ''' directa article and returns its id; Articulo and Proveedor receive the ids used.
    ''' </summary>
    Private Shared Function PidePedido(ByRef Articulo As Integer, ByRef Proveedor As Integer) As Integer
        ' Both ByRef arguments are set here so callers can look up the resulting order and
        ' purchase rows.
        Articulo = ArticuloBase(Unico("Cerveza"), 1)
        Proveedor = Inserta("INSERT INTO tpv_proveedores (id_empresa, Nombre) VALUES ((SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?p0), ?p1)", Serial, Unico("Bebidas"))
        Dim f As New frmArticulo(Articulo, "Artículos de venta directa")
        f.Show()
        Pulsa(f, "btPedido_Click")
        Modal.Control(Of TextBox)(f, "txtUnidadesPedido").Text = "5"
        ' The warehouse is the one set for this terminal.
        Modal.Control(Of ComboBox)(f, "cboAlmacenPedido").SelectedValue = CInt(Valor("SELECT idAlmacen FROM tpv_tpvs WHERE hddserial = ?p0", Serial))
        Modal.Control(Of ComboBox)(f, "cboProveedores").SelectedValue = Proveedor
        Dim m As New Modal(Modal.Si, Modal.Aceptar)
        Pulsa(f, "btPedir_Click")
        f.Close()
        ' The article is new, so MAX(id) picks the order just placed. If nothing was stored, the
        ' callers' NotEqual(0) or later lookups fail.
        Return CInt(Valor("SELECT MAX(id) FROM tpv_pedidos WHERE idArticuloBase = ?p0", Articulo))
    End Function

    <Fact>
    Public Sub PedidoDeFrmArticuloSaleEnLaListaDeSuTipo()
        Prepara()
        Dim articulo, proveedor As Integer
        Dim pedido As Integer = PidePedido(articulo, proveedor)
        Assert.NotEqual(0, pedido)

        Dim enLista As Boolean = False
        Dim p As New frmPedidosPendientes()
        p.Show()
        ' btVentaDirecta_Click shows the list modally. This step reads its grid into enLista and
        ' closes it so the handler can return.
        Dim m As New Modal(Sub(l)
                               enLista = Fila(Modal.Control(Of DataGridView)(l, "dgvPedidos"), "Nº de pedido", pedido) IsNot Nothing
                               l.Close()
                           End Sub)
        Pulsa(p, "btVentaDirecta_Click")
        Assert.True(enLista)
        ' List 2 is built without being shown and must not contain the order, while the shown list
        ' must contain it.
        Assert.Null(Fila(Modal.Control(Of DataGridView)(New frmPedidosPendientesLista(2), "dgvPedidos"), "Nº de pedido", pedido))
        p.Close()
    End Sub

    <Fact>
    Public Sub RecibirPedidoRegistraLaCompraYLoQuitaDeLaLista()
        Prepara()
        Dim articulo, proveedor As Integer
        Dim pedido As Integer = PidePedido(articulo, proveedor)
        ' The order is expected in list 1; the receive step is driven from there.
        Dim l As New frmPedidosPendientesLista(1)
        l.Show()
        Dim dgv As DataGridView = Modal.Control(Of DataGridView)(l, "dgvPedidos")
        Selecciona(dgv, "Nº de pedido", pedido)
        Dim m As New Modal(Sub(r)
                               Modal.Control(Of TextBox)(r, "txtPrecioTotal").Text = "12"
                               ' The Guardar click is queued with BeginInvoke, so it runs from r's
                               ' message loop after this setup step returns rather than inside it.
                               ' The Aceptar that follows answers the next dialog.
                               r.BeginInvoke(New Action(Sub() Modal.Control(Of Button)(r, "btnGuardar").PerformClick()))
                           End Sub, Modal.Aceptar)
        Pulsa(l, "btRecibir_Click")

        ' Receiving sets the order's Estado to 2 and records a purchase of the 5 units ordered,
        ' for the 12 typed as total price.
        Assert.Equal(2, CInt(Valor("SELECT Estado FROM tpv_pedidos WHERE id = ?p0", pedido)))
        Assert.Equal(12D, CDec(Valor("SELECT Importe FROM tpv_compras WHERE idArticulo = ?p0 AND idProveedor = ?p1 AND Cantidad = 5", articulo, proveedor)))
        ' dgv was taken before the click; the same grid must no longer hold the order.
        Assert.Null(Fila(dgv, "Nº de pedido", pedido))
        l.Close()
    End Sub
End Class
