Imports System.Reflection
Imports Xunit
Imports DallaVan

''' <summary>
''' Stock and purchases (frmAlmacenes, frmCompras, frmStock, frmStockMinimos, frmStock2, frmPedidos,
''' frmPedidosPendientesDetalle, frmPedidosPendientesRecibir), driven through their own handlers.
''' </summary>
Public Class StockTests

    ''' <summary>
    ''' Builds a name that does not clash with rows left by earlier runs: the prefix, a space and
    ''' the first 8 hex digits of a new GUID. For example, "Bodega" becomes "Bodega " followed by 8
    ''' hex characters, so every lookup by name in these tests finds only this run's row.
    ''' </summary>
    Private Shared Function Unico(ByVal Prefijo As String) As String
        Return Prefijo & " " & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    ''' <summary>
    ''' Calls a form's event handler through reflection, as if its control had been clicked. The
    ''' handler must be a non-public instance method on the form's runtime type that takes two
    ''' arguments. The sender is passed as Nothing, so a handler that reads its sender cannot be
    ''' driven this way.
    ''' </summary>
    Private Shared Sub Pulsa(ByVal f As Form, ByVal Manejador As String)
        f.GetType().GetMethod(Manejador, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Runs the handler answering the modal windows it opens; returns their titles.
    ''' </summary>
    Private Shared Function PulsaCon(ByVal f As Form, ByVal Manejador As String, ParamArray Respuestas() As Action(Of Form)) As List(Of String)
        ' The Modal is created before the handler runs, so it is in place when the first window
        ' opens. Termina is called only after the handler returns, and the titles are read after
        ' that.
        Dim m As New Modal(Respuestas)
        Pulsa(f, Manejador)
        m.Termina()
        Return m.Vistos
    End Function

    ''' <summary>
    ''' Compares the cell and the wanted value as strings, so an Integer id matches a cell holding
    ''' any numeric type. Returns Nothing when no row matches, which the tests use to check that a
    ''' row is gone.
    ''' </summary>
    Private Shared Function Fila(ByVal dgv As DataGridView, ByVal Columna As String, ByVal Valor As Object) As DataGridViewRow
        Return dgv.Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(r) r.Cells(Columna).Value.ToString() = Valor.ToString())
    End Function

    Private Shared Sub Selecciona(ByVal dgv As DataGridView, ByVal Columna As String, ByVal Valor As Object)
        ' Clears the selection first so that only the wanted row is selected when the form's
        ' selection handler reads it. The row must exist, because Fila's Nothing would make the
        ' next line throw.
        dgv.ClearSelection()
        Fila(dgv, Columna, Valor).Selected = True
    End Sub

    Private Shared Function Texto(ByVal f As Form, ByVal Nombre As String) As TextBox
        Return Modal.Control(Of TextBox)(f, Nombre)
    End Function

    Private Shared Function Lista(ByVal f As Form, ByVal Nombre As String) As ComboBox
        Return Modal.Control(Of ComboBox)(f, Nombre)
    End Function

    Private Shared Function Almacen(ByVal Nombre As String) As Integer
        ' Creates the warehouse straight in the database under the configured restaurant and
        ' returns the id that Inserta gives back.
        Return Inserta("INSERT INTO tpv_almacenes (id_restaurante, Nombre) VALUES (?p0, ?p1)", Config.IdRestaurante, Nombre)
    End Function

    Private Shared Function Proveedor(ByVal Nombre As String) As Integer
        ' Creates the supplier under the configured company and returns its id.
        Return Inserta("INSERT INTO tpv_proveedores (id_empresa, Nombre) VALUES (?p0, ?p1)", Config.IdEmpresa, Nombre)
    End Function

    ''' <summary>
    ''' A base article of the type in its own family, with a JPEG image as frmArticulo always stores;
    ''' FormatoCompra is a format type (1 units, 2 weight).
    ''' </summary>
    Private Shared Function ArticuloBase(ByVal Nombre As String, ByVal Tipo As Integer, Optional ByVal FormatoCompra As Integer = 1) As Integer
        ' Each article gets its own new family. Family lookups therefore never see articles from
        ' other tests.
        Dim familia As Integer = Inserta("INSERT INTO tpv_categorias (Nombre, idPadre, Imagen, idRestaurante) VALUES (?p0, 0, '', ?p1)", "Familia " & Nombre, Config.IdRestaurante)
        ' Takes the first tax of the company found by LIMIT 1; any one is enough for these tests.
        Dim impuesto As Object = Valor("SELECT id FROM tpv_impuestos WHERE idEmpresa = ?p0 LIMIT 1", Config.IdEmpresa)
        Dim imagen As New IO.MemoryStream()
        ' An 8x8 bitmap is saved as JPEG into memory, and its bytes are stored as the article
        ' image.
        Using b As New Bitmap(8, 8)
            b.Save(imagen, Imaging.ImageFormat.Jpeg)
        End Using
        ' Clasificacion is copied by a subquery from the tpv_articulos_tipos row whose id equals
        ' Tipo, since ?p4 is used twice. The article therefore stays consistent with its type
        ' without a second query.
        Return Inserta("INSERT INTO tpv_articulos_base (idEmpresa, Descripcion, Familia, Impuesto, TipoArticulo, Clasificacion, FormatoCompra, Imagen) " &
                       "VALUES (?p0, ?p1, ?p2, ?p3, ?p4, (SELECT Tipo FROM tpv_articulos_tipos WHERE id = ?p4), ?p5, ?p6)",
                       Config.IdEmpresa, Nombre, familia, impuesto, Tipo, FormatoCompra, imagen.ToArray())
    End Function

    ''' <summary>
    ''' A type 5 format whose kit takes 2 units of a new consumo article; Ingrediente receives it.
    ''' </summary>
    Private Shared Function Elaboracion(ByVal Nombre As String, ByRef Ingrediente As Integer) As Integer
        ' The ingredient is a type 2 article, and the elaboration base article is type 5. The
        ' format row points at that base article, uses the name for both descriptions and is
        ' marked stockable.
        Ingrediente = ArticuloBase(Unico("Huevos"), 2)
        Dim formato As Integer = Inserta("INSERT INTO tpv_articulos (id_articulo, Descripcion, DescripcionTPV, Estocable) VALUES (?p0, ?p1, ?p1, 1)", ArticuloBase(Nombre, 5), Nombre)
        ' The kit row records 2 of the ingredient per unit of the format. Producing 3 units is
        ' therefore expected to take out 3 × 2 = 6 of the ingredient.
        Inserta("INSERT INTO tpv_ingredientes_kit (idArticulo, idIngrediente, Cantidad, idFormato) VALUES (?p0, ?p1, 2, 1)", formato, Ingrediente)
        Return formato
    End Function

    ''' <summary>
    ''' An order as frmArticulo (Realizar pedido) places it: Unidades of a base article into Destino.
    ''' </summary>
    Private Shared Function Pedido(ByVal Articulo As Integer, ByVal Unidades As Integer, ByVal Destino As Integer, ByVal IdProveedor As Integer) As Integer
        ' The date string fixes the event at 9:00 of the current day. The destination warehouse
        ' goes in the sixth argument, and the base article goes in the first with no format.
        Return db.InsertPedido(Articulo, 0, Unidades, "Pedido estándar", Now.ToString("yyyy-M-d 9:0:00"), Destino, False, IdProveedor, 1, 0, Nothing, False)
    End Function

    ''' <summary>
    ''' An elaboration order as frmKit (Hacer pedido) places it: from Origen to Destino, for a client.
    ''' </summary>
    Private Shared Function PedidoElaboracion(ByVal Formato As Integer, ByVal Unidades As Integer, ByVal Origen As Integer, ByVal Destino As Integer) As Integer
        ' The order is for no base article but for the format, with the event two days ahead at
        ' 20:00. Origen goes in the sixth argument and Destino in the tenth. The observations text
        ' and the final True are what the receiving form later shows as an order for a client.
        Return db.InsertPedido(0, Formato, Unidades, "Boda García", Now.AddDays(2).ToString("yyyy-M-d 20:0:00"), Origen, False, 0, 1, Destino, "Sin gluten", True)
    End Function

    ''' <summary>
    ''' Fills the movement panel opened by Boton and presses Insertar movimiento.
    ''' </summary>
    Private Shared Function Movimiento(ByVal f As Form, ByVal Boton As String, ByVal Cantidad As String, ByVal Observaciones As String, ParamArray Respuestas() As Action(Of Form)) As List(Of String)
        ' The button first opens the panel, and only then are its fields filled. Filling them
        ' before the panel is opened could leave them overwritten. Format 1 is always chosen.
        Pulsa(f, Boton)
        Texto(f, "txtCantidad").Text = Cantidad
        Lista(f, "cboFormato").SelectedValue = 1
        Texto(f, "txtObservaciones").Text = Observaciones
        Return PulsaCon(f, "btnGuardar_Click", Respuestas)
    End Function

    ''' <summary>
    ''' Text of the mail received since Desde that contains Marca (stubs/correo.sh keeps them in /tmp/dallavan-correo).
    ''' </summary>
    Private Shared Function Correo(ByVal Marca As String, ByVal Desde As Date) As String
        ' Only files written at or after Desde are read. Tests pass a time one second before the
        ' action, so a mail written in the same second still counts. The first text containing
        ' Marca is returned, or Nothing if none does.
        Return IO.Directory.GetFiles("/tmp/dallavan-correo").Where(Function(c) IO.File.GetLastWriteTime(c) >= Desde).
            Select(Function(c) IO.File.ReadAllText(c)).FirstOrDefault(Function(t) t.Contains(Marca))
    End Function

    <Fact>
    Public Sub CreaEditaYBorraAlmacenes()
        ' Prepara is called at the start of every test before any form is created.
        Prepara()
        Dim f As New frmAlmacenes(Config.IdRestaurante)
        f.Show()
        Dim dgv As DataGridView = Modal.Control(Of DataGridView)(f, "dgvAlmacenes")
        Dim nombres() As String = {Unico("Bodega"), Unico("Cámara")}

        ' Sin nombre no se guarda nada.
        Pulsa(f, "btnNuevo_Click")
        Texto(f, "txtObservaciones").Text = nombres(0)
        ' With only observations filled in and no name, saving shows no window and writes no row.
        ' The empty list of titles proves the save was silent.
        Assert.Empty(PulsaCon(f, "btnGuardar_Click"))
        Assert.Equal(0, CInt(Valor("SELECT COUNT(*) FROM tpv_almacenes WHERE Observaciones = ?p0", nombres(0))))

        For Each n As String In nombres
            Pulsa(f, "btnNuevo_Click")
            Texto(f, "txtNombre").Text = n
            Texto(f, "txtObservaciones").Text = "Planta baja"
            ' Each save of a new warehouse must show exactly one confirmation window. The loop
            ' leaves the grid with both names.
            Assert.Equal({"Operación finalizada"}, PulsaCon(f, "btnGuardar_Click", Modal.Aceptar))
        Next
        ' The id is looked up by name, restaurant and observations together. This confirms that
        ' all three fields were stored from the form.
        Dim id As Integer = CInt(Valor("SELECT id FROM tpv_almacenes WHERE Nombre = ?p0 AND id_restaurante = ?p1 AND Observaciones = 'Planta baja'", nombres(0), Config.IdRestaurante))
        Assert.NotEqual(0, id)
        Assert.NotNull(Fila(dgv, "Nombre", nombres(1)))

        ' Selecting a row must load it into the editing fields. Saving then updates that warehouse
        ' instead of creating a new one, which the check on its name by id confirms.
        Selecciona(dgv, "id", id)
        Assert.Equal(nombres(0), Texto(f, "txtNombre").Text)
        Texto(f, "txtNombre").Text = nombres(0) & " fría"
        PulsaCon(f, "btnGuardar_Click", Modal.Aceptar)
        Assert.Equal(nombres(0) & " fría", Valor("SELECT Nombre FROM tpv_almacenes WHERE id = ?p0", id).ToString())

        Selecciona(dgv, "id", id)
        ' Deleting asks for confirmation, answered Si, and then shows a notice, answered Aceptar.
        ' The row must leave both the table and the grid.
        PulsaCon(f, "btnEliminar_Click", Modal.Si, Modal.Aceptar)
        Assert.Equal(0, CInt(Valor("SELECT COUNT(*) FROM tpv_almacenes WHERE id = ?p0", id)))
        Assert.Null(Fila(dgv, "id", id))
        f.Close()

        ' Abierto desde otro restaurante, crea el almacén en ese.
        Dim otro As Integer = Inserta("INSERT INTO tpv_restaurante (id_empresa, Nombre) VALUES (?p0, ?p1)", Config.IdEmpresa, Unico("Local"))
        ' The form is opened for another restaurant id. A warehouse saved there must carry that id
        ' rather than the configured one.
        f = New frmAlmacenes(otro)
        f.Show()
        Pulsa(f, "btnNuevo_Click")
        Texto(f, "txtNombre").Text = nombres(1) & " 2"
        PulsaCon(f, "btnGuardar_Click", Modal.Aceptar)
        Assert.Equal(otro, CInt(Valor("SELECT id_restaurante FROM tpv_almacenes WHERE Nombre = ?p0", nombres(1) & " 2")))
        f.Close()
    End Sub

    <Fact>
    Public Sub RegistraEditaYBorraCompras()
        Prepara()
        Dim almacenId As Integer = Almacen(Unico("Despensa"))
        Dim proveedorId As Integer = Proveedor(Unico("Harinas"))
        Dim articulo As Integer = ArticuloBase(Unico("Harina"), 2, 2)
        Dim f As New frmCompras()
        f.Show()
        Dim dgv As DataGridView = Modal.Control(Of DataGridView)(f, "dgvCompras")
        ' Choosing the warehouse filters the purchase grid. The warehouse is new, so the grid
        ' starts empty.
        Lista(f, "cboAlmacen").SelectedValue = almacenId
        Assert.Equal(0, dgv.Rows.Count)

        ' Fills every field of a purchase line for the same article, format 6 and supplier, so the
        ' calls below differ only in quantity and amount.
        Dim Rellena = Sub(Cantidad As String, Importe As String)
                          Lista(f, "cboArticulos").SelectedValue = articulo
                          Lista(f, "cboFormato").SelectedValue = 6
                          Lista(f, "cboProveedor").SelectedValue = proveedorId
                          Texto(f, "txtCantidad").Text = Cantidad
                          Texto(f, "txtImporte").Text = Importe
                      End Sub
        ' Sin cantidad no se registra.
        Rellena("", "10")
        Assert.Empty(PulsaCon(f, "btnGuardar_Click"))
        ' The decimal is written with the current culture's separator, so the form parses it back
        ' as 2.5 whatever the locale.
        Rellena((2.5D).ToString(), "10")
        Assert.Equal({"Operación finalizada"}, PulsaCon(f, "btnGuardar_Click", Modal.Aceptar))
        Rellena("4", "15")
        PulsaCon(f, "btnGuardar_Click", Modal.Aceptar)
        Assert.Equal(2, dgv.Rows.Count)
        ' Finds the first purchase by all of its stored values, which checks that each field of
        ' the form reached the table.
        Dim id As Integer = CInt(Valor("SELECT id FROM tpv_compras WHERE idArticulo = ?p0 AND Cantidad = 2.5 AND idFormato = 6 AND Importe = 10 AND idProveedor = ?p1 AND idAlmacen = ?p2", articulo, proveedorId, almacenId))
        Assert.NotEqual(0, id)

        ' Editar: 1,5 kilos por 6 €.
        Selecciona(dgv, "id", id)
        ' After a row is selected, the button caption must read Guardar, meaning the next save
        ' edits this purchase.
        Assert.Equal("Guardar", Modal.Control(Of Button)(f, "btnGuardar").Text)
        Texto(f, "txtCantidad").Text = (1.5D).ToString()
        Texto(f, "txtImporte").Text = "6"
        PulsaCon(f, "btnGuardar_Click", Modal.Aceptar)
        Assert.Equal(1.5D, CDec(Valor("SELECT Cantidad FROM tpv_compras WHERE id = ?p0", id)))
        Assert.Equal(6D, CDec(Valor("SELECT Importe FROM tpv_compras WHERE id = ?p0", id)))

        Selecciona(dgv, "id", id)
        PulsaCon(f, "btnEliminar_Click", Modal.Si, Modal.Aceptar)
        Assert.Equal(0, CInt(Valor("SELECT COUNT(*) FROM tpv_compras WHERE id = ?p0", id)))
        ' After the delete, only the second purchase of 4 units is left in the grid.
        Assert.Equal(1, dgv.Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub EntradaSalidaYTraspasoDeStock()
        Prepara()
        Dim a As Integer = Almacen(Unico("Cocina")), b As Integer = Almacen(Unico("Barra"))
        Dim articulo As Integer = ArticuloBase(Unico("Azúcar"), 2)
        ' Sin artículo elegido, los filtros de movimientos no hacen nada.
        Using sin As New frmStock(0, 0, 1)
            sin.Show()
            Pulsa(sin, "btVerVentas_Click")
        End Using
        ' The form is opened for the base article with no format and type 2, and the warehouse is
        ' chosen before any movement.
        Dim f As New frmStock(articulo, 0, 2)
        f.Show()
        Lista(f, "cboAlmacen").SelectedValue = a

        ' An entry without observations is refused, so only the second entry of 10 is stored.
        Assert.Equal({"Campos obligatorios"}, Movimiento(f, "btEntrada_Click", "10", "", Modal.Aceptar))
        Assert.Equal({"Operación finalizada"}, Movimiento(f, "btEntrada_Click", "10", "Inventario", Modal.Aceptar))
        ' This button opens the manual exit, stored as Salida manual. After 10 in and 3 out, the
        ' warehouse shows 7.
        Movimiento(f, "BotonAzul4_Click", "3", "Rotura", Modal.Aceptar)
        Assert.Equal("7 unidades", Texto(f, "txtStock").Text)

        Pulsa(f, "btTraspaso_Click")
        Lista(f, "cboAlmacenes2").SelectedValue = b
        Texto(f, "txtUnidadesTraspaso").Text = "50"
        Texto(f, "txtObservacionesTraspaso").Text = "Reparto"
        ' A transfer of 50 exceeds the 7 in stock and shows an error window. Nothing is moved by
        ' it.
        Assert.Equal({"Error"}, PulsaCon(f, "btTraspasarStock_Click", Modal.Aceptar))
        Texto(f, "txtUnidadesTraspaso").Text = "4"
        ' A valid transfer of 4 shows no window at all, so no answers are given.
        PulsaCon(f, "btTraspasarStock_Click")
        ' The first warehouse drops from 7 to 3. The general stock stays at 7, because the units
        ' only moved to the second warehouse.
        Assert.Equal("3 unidades", Texto(f, "txtStock").Text)
        Assert.Equal("7 unidades", Texto(f, "txtStockGeneral").Text)
        Pulsa(f, "btTraspasos_Click")
        ' The movement list for the chosen warehouse shows just the one outgoing transfer row.
        Assert.Equal({"Traspaso"}, Modal.Control(Of DataGridView)(f, "dgvStock").Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("Movimiento").Value.ToString()).ToArray())

        ' COALESCE turns a sum over no rows into 0 rather than NULL, so CDec never receives
        ' DBNull.
        Dim Suma = Function(Alm As Integer, Mov As String) CDec(Valor("SELECT COALESCE(SUM(Cantidad), 0) FROM tpv_stock WHERE idArticuloBase = ?p0 AND idAlmacen = ?p1 AND Movimiento = ?p2", articulo, Alm, Mov))
        ' The table must hold one signed row per movement: +10 and -3 in the first warehouse, and
        ' -4 and +4 for the transfer.
        Assert.Equal(10D, Suma(a, "Entrada Manual"))
        Assert.Equal(-3D, Suma(a, "Salida manual"))
        Assert.Equal(-4D, Suma(a, "Traspaso"))
        Assert.Equal(4D, Suma(b, "Traspaso"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ElaboracionRetiraLosIngredientes()
        Prepara()
        Dim a As Integer = Almacen(Unico("Obrador"))
        Dim huevos As Integer
        Dim formato As Integer = Elaboracion(Unico("Bizcocho"), huevos)
        ' The form is opened for the elaboration format with type 5. The elaboration button must
        ' then be shown and enabled.
        Dim f As New frmStock(0, formato, 5)
        f.Show()
        Assert.True(Modal.Control(Of Button)(f, "btElaboracion").Enabled AndAlso Modal.Control(Of Button)(f, "btElaboracion").Visible)
        Lista(f, "cboAlmacen").SelectedValue = a
        Texto(f, "txtLote").Text = "L-7"
        ' The handler name has an accented letter that the button name lacks. The batch field is
        ' filled before the movement so the stored row carries it.
        Movimiento(f, "btElaboración_Click", "3", "Horno", Modal.Aceptar)

        Assert.Equal(3D, CDec(Valor("SELECT Cantidad FROM tpv_stock WHERE idArticuloFormato = ?p0 AND idAlmacen = ?p1 AND Movimiento = 'Elaboración' AND Lote = 'L-7'", formato, a)))
        ' Producing 3 units adds 3 of the format under the batch. It also takes 3 × 2 = 6 eggs out
        ' of the same warehouse as an Elaboración Pedido row.
        Assert.Equal(-6D, CDec(Valor("SELECT Cantidad FROM tpv_stock WHERE idArticuloBase = ?p0 AND idAlmacen = ?p1 AND Movimiento = 'Elaboración Pedido'", huevos, a)))
        Assert.Equal("3 unidades", Texto(f, "txtStock").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub FijaMinimosPorAlmacen()
        Prepara()
        Dim a As Integer = Almacen(Unico("Cámara")), b As Integer = Almacen(Unico("Terraza"))
        Dim articulo As Integer = ArticuloBase(Unico("Tónica"), 1)
        Dim f As New frmStockMinimos(articulo, 0)
        f.Show()
        ' Sets one minimum for a warehouse in format 1 and returns the titles of the windows the
        ' save opens.
        Dim Fija = Function(Alm As Integer, Cantidad As String, Respuesta As Action(Of Form))
                       Lista(f, "cboAlmacen").SelectedValue = Alm
                       Lista(f, "cboFormato").SelectedValue = 1
                       Texto(f, "txtCantidad").Text = Cantidad
                       Return PulsaCon(f, "btnGuardar_Click", Respuesta)
                   End Function
        Assert.Equal({"Campos obligatorios"}, Fija(a, "", Modal.Aceptar))
        Assert.Equal({"Operación finalizada"}, Fija(a, "5", Modal.Aceptar))
        Fija(b, "2", Modal.Aceptar)
        ' A second minimum for the same warehouse and format replaces the first. The sum for that
        ' warehouse is therefore 4 and not 5 + 4 = 9.
        Fija(a, "4", Modal.Aceptar)

        Assert.Equal(4D, CDec(Valor("SELECT SUM(Stock) FROM tpv_stock_minimo WHERE idArticuloBase = ?p0 AND idAlmacen = ?p1 AND idFormato = 1", articulo, a)))
        Assert.Equal(2D, CDec(Valor("SELECT SUM(Stock) FROM tpv_stock_minimo WHERE idArticuloBase = ?p0 AND idAlmacen = ?p1", articulo, b)))
        ' The grid has one row per warehouse. The label shows their total of 4 + 2 = 6, formatted
        ' with two decimals.
        Assert.Equal(2, Modal.Control(Of DataGridView)(f, "dgvStock").Rows.Count)
        Assert.Equal(FormatNumber(6, 2) & " unidades", Modal.Control(Of Label)(f, "lbMinimo").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub StockGeneralFiltraBajoMinimoYSeEnvia()
        Prepara()
        Dim a As Integer = Almacen(Unico("Sótano"))
        Dim nombres() As String = {Unico("Cola"), Unico("Limón")}
        Dim cola As Integer = ArticuloBase(nombres(0), 1), limon As Integer = ArticuloBase(nombres(1), 1)
        ' Cola gets 5 in stock against a minimum of 8, so it is below minimum. Lemon gets 20
        ' against 3, so it is not.
        db.InsertStock(cola, 0, 5, 1, a, "Inventario", 9999, -1, -1, "Entrada Manual")
        db.InsertStockMinimo(cola, 0, 8, 1, a)
        db.InsertStock(limon, 0, 20, 1, a, "Inventario", 9999, -1, -1, "Entrada Manual")
        db.InsertStockMinimo(limon, 0, 3, 1, a)
        Dim desde As Date = Now.AddSeconds(-1)
        Dim fichero As String = IO.Path.Combine(IO.Path.GetTempPath(), "stock-" & Guid.NewGuid().ToString("N") & ".html")
        Dim filas As New List(Of String), bajos As New List(Of String)
        ' Renders each visible row as name=quantity. The quantity is converted to Double so that 5
        ' prints as 5 whatever the column holds.
        Dim Visibles = Function(f As Form) Modal.Control(Of DataGridView)(f, "dgvStock").Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("Artículo").Value.ToString() & "=" & CDbl(r.Cells("Cantidad").Value)).ToList()

        ' The answers are listed in the order the windows are expected to open. First comes the
        ' stock window, driven from inside. Then come two notices, the missing address and the
        ' sent message. Last is the save dialog.
        Dim m As New Modal(Sub(f)
                               Lista(f, "cboAlmacen").SelectedValue = a
                               filas = Visibles(f)
                               ' The rows are read before and after ticking the filter. Sending
                               ' happens with the filter on, so only below-minimum rows go out.
                               Modal.Control(Of CheckBox)(f, "chkBajo").Checked = True
                               bajos = Visibles(f)
                               ' The first send has no address and must warn. The second has one
                               ' and must send.
                               Pulsa(f, "btEnviar_Click")
                               Texto(f, "txtEmail").Text = "almacen@localhost"
                               Pulsa(f, "btEnviar_Click")
                               Pulsa(f, "btGuardar_Click")
                               f.Close()
                           End Sub, Modal.Aceptar, Modal.Aceptar,
                           Sub(d)
                               ' In the save dialog, the combo box holding the default name is
                               ' given the temporary path, and the dialog's accept button is
                               ' pressed. The page is then written where the test can read it.
                               d.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = "Stock").Text = fichero
                               CType(d.AcceptButton, Button).PerformClick()
                           End Sub)
        NewForm(Nothing, Formulario.frmStock2)
        m.Termina()

        ' The rows are sorted first, because the grid order is not checked.
        Assert.Equal({nombres(0) & "=5", nombres(1) & "=20"}, filas.OrderBy(Function(x) x).ToArray())
        Assert.Equal({nombres(0) & "=5"}, bajos.ToArray())
        ' The first title belongs to the stock window itself, so it is skipped before comparing
        ' the two notices.
        Assert.Equal({"Falta dirección", "Mensaje enviado"}, m.Vistos.Skip(1).Take(2).ToArray())
        Dim mensaje As String = Correo(nombres(0), desde)
        Assert.Contains("Subject: Stock General", mensaje)
        ' The mail and the page must list the below-minimum article only.
        Assert.DoesNotContain(nombres(1), mensaje)
        Dim pagina As String = IO.File.ReadAllText(fichero)
        Assert.Contains("<h2>Stock General</h2>", pagina)
        Assert.Contains(nombres(0), pagina)
        Assert.DoesNotContain(nombres(1), pagina)
    End Sub

    <Fact>
    Public Sub HistorialDePedidosPorEstadoYClaseSeEnvia()
        Prepara()
        Dim a As Integer = Almacen(Unico("Obrador")), b As Integer = Almacen(Unico("Tienda"))
        Dim prov As Integer = Proveedor(Unico("Lácteos"))
        Dim solicitado As Integer = Pedido(ArticuloBase(Unico("Leche"), 2), 6, a, prov)
        Dim servido As Integer = Pedido(ArticuloBase(Unico("Nata"), 2), 2, a, prov)
        ' This order is moved to state 2, and the other stays as placed. The state filter can then
        ' tell the two apart.
        db.UpdatePedido(servido, 2)
        Dim huevos As Integer, tarta As String = Unico("Tarta")
        Dim encargo As Integer = PedidoElaboracion(Elaboracion(tarta, huevos), 1, a, b)
        Dim desde As Date = Now.AddSeconds(-1)
        Dim f As New frmPedidos()
        f.Show()
        Dim Vistos = Function() As Integer()
                         Dim mios() As Integer = {solicitado, servido, encargo}
                         ' Other tests leave orders in the same tables, so only this test's three
                         ' order numbers are kept from the grid.
                         Return Modal.Control(Of DataGridView)(f, "dgvPedidos").Rows.Cast(Of DataGridViewRow)().Select(Function(r) CInt(r.Cells("Nº de pedido").Value)).Where(Function(x) mios.Contains(x)).ToArray()
                     End Function

        Lista(f, "cboArticulos").SelectedIndex = 2  ' Artículos de consumo
        Lista(f, "cboPedidos").SelectedIndex = 0    ' solicitados
        Assert.Equal({solicitado}, Vistos())
        ' Un pedido de compra va a su almacén: destino, sin origen.
        Dim compra As DataGridViewRow = Fila(Modal.Control(Of DataGridView)(f, "dgvPedidos"), "Nº de pedido", solicitado)
        ' A purchase order shows an empty origin and its warehouse as destination. The expected
        ' name is read from the same view the form uses.
        Assert.Equal("|" & Valor("SELECT Almacen FROM almacenes_con_general_full WHERE id = ?p0", a).ToString(), compra.Cells("Almacén de Origen").Value.ToString() & "|" & compra.Cells("Almacén de Destino").Value.ToString())
        Lista(f, "cboPedidos").SelectedIndex = 2    ' servidos
        Assert.Equal({servido}, Vistos())
        Lista(f, "cboPedidos").SelectedIndex = 3    ' todos
        ' With all states selected, the elaboration class shows only the order for a client among
        ' this test's orders.
        Lista(f, "cboArticulos").SelectedIndex = 5  ' Elaboraciones encargos
        Assert.Equal({encargo}, Vistos())

        Texto(f, "txtEmail").Text = "compras"
        ' An address without a domain is refused before any mail is sent.
        Assert.Equal({"Email incorrecto"}, PulsaCon(f, "btEnviar_Click", Modal.Aceptar))
        Texto(f, "txtEmail").Text = "compras@almacen.localhost"
        Assert.Equal({"Mensaje enviado"}, PulsaCon(f, "btEnviar_Click", Modal.Aceptar))
        ' The subject joins the chosen state and class texts.
        Assert.Contains("Subject: Todos los estados - Elaboraciones encargos", Correo(tarta, desde))
        f.Close()
    End Sub

    <Fact>
    Public Sub EditaImprimeEnviaYMarcaPedidos()
        Prepara()
        Dim a As Integer = Almacen(Unico("Central")), b As Integer = Almacen(Unico("Bar"))
        Dim prov As Integer = Proveedor(Unico("Granja"))
        Dim yogur As String = Unico("Yogur")
        Dim id As Integer = Pedido(ArticuloBase(yogur, 2), 6, a, prov)
        Dim desde As Date = Now.AddSeconds(-1)
        ' The detail form is opened for the order with type 2, and it must load the article name
        ' and supplier of the order.
        Dim f As New frmPedidosPendientesDetalle(id, 2)
        f.Show()
        Assert.Equal(yogur, Texto(f, "txtArticulo").Text)
        Assert.Equal(prov, CInt(Lista(f, "cboProveedor").SelectedValue))

        Lista(f, "cboAlmacen").SelectedValue = b
        Lista(f, "cboHora").Text = "11"
        Lista(f, "cboMinutos").Text = "30"
        Texto(f, "txtObservaciones").Text = "Por la puerta trasera"
        Assert.Equal({"Pedido actualizado"}, PulsaCon(f, "btnGuardar_Click", Modal.Aceptar))
        Assert.Equal(b, CInt(Valor("SELECT idAlmacen FROM tpv_pedidos WHERE id = ?p0", id)))
        ' The hour and minute combos are saved into the event time, so the row reads 11:30
        ' followed by the new observations.
        Assert.Equal("11:30 Por la puerta trasera", Valor("SELECT CONCAT(DATE_FORMAT(FechaEvento, '%H:%i'), ' ', Observaciones) FROM tpv_pedidos WHERE id = ?p0", id).ToString())

        ' The printable HTML must reflect the saved order, including the destination warehouse now
        ' shown in the combo box.
        Dim hoja As String = f.GetHTML()
        Assert.Contains("<h2>Pedido nº " & id & "</h2>", hoja)
        Assert.Contains("<strong>Artículo:</strong> " & yogur, hoja)
        Assert.Contains("Almacén de destino:</strong> " & Lista(f, "cboAlmacen").Text, hoja)

        Assert.Equal({"Falta dirección"}, PulsaCon(f, "btnEnviar_Click", Modal.Aceptar))
        ' Sending without an address keeps the order in state 0. A successful send moves it to 1.
        Assert.Equal(0, CInt(Valor("SELECT Estado FROM tpv_pedidos WHERE id = ?p0", id)))
        Texto(f, "txtEmail").Text = "granja@localhost"
        Assert.Equal({"Mensaje enviado"}, PulsaCon(f, "btnEnviar_Click", Modal.Aceptar))
        Assert.Equal(1, CInt(Valor("SELECT Estado FROM tpv_pedidos WHERE id = ?p0", id)))
        ' The marker ends with "<" so that, for example, order 12 does not match a mail about
        ' order 123.
        Assert.Contains("Por la puerta trasera", Correo("Pedido nº " & id & "<", desde))
        f.Close()

        ' Elaboración: guardar no cambia el almacén de origen y guarda el nuevo destino; Marcar enviado.
        Dim huevos As Integer, c As Integer = Almacen(Unico("Terraza"))
        Dim encargo As Integer = PedidoElaboracion(Elaboracion(Unico("Tarta"), huevos), 1, a, b)
        f = New frmPedidosPendientesDetalle(encargo, 5)
        f.Show()
        ' Marking as sent shows no window. Saving afterwards changes only the destination.
        PulsaCon(f, "btEnviado_Click")
        Lista(f, "cboAlmacen").SelectedValue = c
        PulsaCon(f, "btnGuardar_Click", Modal.Aceptar)
        ' The origin stays at a and the destination becomes c, in idAlmacen2. The state is 1 from
        ' the send mark, and the supplier stays 0.
        Assert.Equal(a & " " & c & " 1 0", Valor("SELECT CONCAT(idAlmacen, ' ', idAlmacen2, ' ', Estado, ' ', Proveedor) FROM tpv_pedidos WHERE id = ?p0", encargo).ToString())
        f.Close()
    End Sub

    <Fact>
    Public Sub RecibeElaboracionEnElAlmacenDeDestino()
        Prepara()
        Dim a As Integer = Almacen(Unico("Obrador")), b As Integer = Almacen(Unico("Tienda"))
        Dim huevos As Integer
        Dim formato As Integer = Elaboracion(Unico("Tarta"), huevos)
        Dim id As Integer = PedidoElaboracion(formato, 3, a, b)
        ' The receiving form loads the event text, and the order-for-a-client option, from the
        ' order placed with True.
        Dim f As New frmPedidosPendientesRecibir(id, 5)
        f.Show()
        Assert.Equal("Boda García", Texto(f, "txtEvento").Text)
        Assert.True(Modal.Control(Of RadioButton)(f, "optEncargo").Checked)

        ' An empty units field is refused before anything is stored.
        Texto(f, "txtUnidades").Text = ""
        Assert.Equal({"Campos obligatorios"}, PulsaCon(f, "btnGuardar_Click", Modal.Aceptar))
        Texto(f, "txtUnidades").Text = "3"
        Texto(f, "txtLote").Text = "L-9"
        Assert.Equal({"Pedido recibido"}, PulsaCon(f, "btnGuardar_Click", Modal.Aceptar))

        ' Receiving sets the order to state 2. It stores +3 of the format in the destination
        ' warehouse under the batch. It also takes 3 × 2 = 6 eggs out of the origin warehouse,
        ' with both rows tagged with the order id.
        Assert.Equal(2, CInt(Valor("SELECT Estado FROM tpv_pedidos WHERE id = ?p0", id)))
        Assert.Equal(3D, CDec(Valor("SELECT Cantidad FROM tpv_stock WHERE idArticuloFormato = ?p0 AND idAlmacen = ?p1 AND Pedido = ?p2 AND Lote = 'L-9' AND Movimiento = 'Pedido recibido (Encargo)'", formato, b, id)))
        Assert.Equal(-6D, CDec(Valor("SELECT Cantidad FROM tpv_stock WHERE idArticuloBase = ?p0 AND idAlmacen = ?p1 AND Pedido = ?p2 AND Movimiento = 'Elaboración Pedido'", huevos, a, id)))
    End Sub
End Class
