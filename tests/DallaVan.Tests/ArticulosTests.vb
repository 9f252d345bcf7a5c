Imports System.Reflection
Imports Xunit
Imports DallaVan

''' <summary>
''' Article screens (frmArticulo, frmFormatos, frmKit, frmCategorias/frmCategoriasShow,
''' frmGaleria/frmGaleriaShow) and reports (frmVentas, frmInformes, frmInformeCanon,
''' frmInformeSocios, frmInformeXZ), driven through their own handlers. Pictures are picked in
''' the file dialogs as a user would: path typed, Open pressed.
''' </summary>
Public Class ArticulosTests
    Implements IDisposable

    ''' <summary>
    ''' Database errors raised by clsDB while a test runs (they never throw).
    ''' </summary>
    Private ReadOnly errores As New List(Of String)

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test: the environment
    ''' is prepared again and every database error is collected into errores, which each test
    ''' asserts empty at its end.
    ''' </summary>
    Public Sub New()
        Prepara()
        AddHandler db.DBError, AddressOf errores.Add
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' AddressOf on the same list's Add yields a delegate equal to the one added, so the
        ' handler really goes; without this each finished test would leave a handler on the shared
        ' db still filling its old list.
        RemoveHandler db.DBError, AddressOf errores.Add
    End Sub

    ''' <summary>
    ''' Screens that the handlers open and leave to the GC; disposed by the test (a form finalised
    ''' off the UI thread stops Mono).
    ''' </summary>
    Private ReadOnly pantallas As New List(Of Form)

    ''' <summary>
    ''' The wrapper adds the form to pantallas before the action runs, so Descarta disposes it even
    ''' when the action closes it or an assertion inside it throws.
    ''' </summary>
    Private Function Anota(ByVal Accion As Action(Of Form)) As Action(Of Form)
        Return Sub(f)
                   pantallas.Add(f)
                   Accion(f)
               End Sub
    End Function

    ''' <summary>
    ''' Called after Modal.Termina and the Close of the main form, so every recorded screen is
    ''' disposed on this thread rather than left to a finaliser.
    ''' </summary>
    Private Sub Descarta()
        For Each f As Form In pantallas
            f.Dispose()
        Next
    End Sub

    Private Shared Function Unico(ByVal Prefijo As String) As String
        ' The "N" format gives 32 hex digits with no hyphens; the first 8 keep names short but
        ' different on each run, so names created by earlier runs don't clash with lookups by
        ' name.
        Return Prefijo & " " & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    Private Shared Sub Pulsa(ByVal f As Form, ByVal Manejador As String, Optional ByVal e As EventArgs = Nothing)
        ' The handler is looked up by name among private instance methods and called with a
        ' Nothing sender; a misspelt name makes GetMethod return Nothing and the call fail with
        ' NullReferenceException.
        f.GetType().GetMethod(Manejador, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, If(e, EventArgs.Empty)})
    End Sub

    Private Shared Function Caja(ByVal f As Control, ByVal Nombre As String) As TextBox
        ' Find with True searches nested containers too; with no match the array is empty and (0)
        ' throws.
        Return CType(f.Controls.Find(Nombre, True)(0), TextBox)
    End Function

    Private Shared Function Lista(ByVal f As Form, ByVal Nombre As String) As MisControles.Combo
        Return Modal.Control(Of MisControles.Combo)(f, Nombre)
    End Function

    ''' <summary>
    ''' A fresh folder under /tmp.
    ''' </summary>
    Private Shared Function Carpeta() As String
        ' For example "articulos 1a2b3c4d" becomes the folder articulos-1a2b3c4d under the temp
        ' path; CreateDirectory returns its info, whose FullName is the absolute path.
        Return IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), Unico("articulos").Replace(" ", "-"))).FullName
    End Function

    ''' <summary>
    ''' A PNG of the given size (in a fresh folder unless one is given).
    ''' </summary>
    Private Shared Function Png(ByVal Ancho As Integer, ByVal Alto As Integer, Optional ByVal Directorio As String = Nothing, Optional ByVal Nombre As String = "foto") As String
        ' With no folder given each picture gets a new one, so two pictures both called foto never
        ' overwrite each other.
        Dim ruta As String = IO.Path.Combine(If(Directorio, Carpeta()), Nombre & ".png")
        Using b As New Bitmap(Ancho, Alto)
            Using g As Graphics = Graphics.FromImage(b)
                ' A solid fill is enough: only the size is checked, e.g. a 400x200 picture saved
                ' here must read back as 250x250 once stored.
                g.Clear(Color.SteelBlue)
            End Using
            b.Save(ruta, Imaging.ImageFormat.Png)
        End Using
        Return ruta
    End Function

    ''' <summary>
    ''' Answers an open/save file dialog: types the path and presses Open (or Save).
    ''' </summary>
    Private Shared Function Fichero(ByVal Ruta As String) As Action(Of Form)
        Return Sub(d)
                   ' Mono's dialog draws the thumbnails of a folder's pictures on a thread that waits
                   ' for this one, and Open pressed meanwhile leaves both waiting for ever: the file
                   ' to open goes under a name that is not a picture's.
                   Dim copia As String = Ruta
                   ' Only an existing file is renamed; a path still to be written, as for Save, is
                   ' typed unchanged.
                   If IO.File.Exists(Ruta) Then
                       copia = IO.Path.ChangeExtension(Ruta, ".dat")
                       IO.File.Move(Ruta, copia)
                   End If
                   ' The file name box is the plain ComboBox in DropDown style; comparing the
                   ' exact type leaves out any control derived from ComboBox.
                   d.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType() Is GetType(ComboBox)).Text = copia
                   ' Whichever of Open or Save the dialog shows is matched by its English caption.
                   d.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Selects the tile with that text in the form's lvSelector (and activates it: enters it).
    ''' </summary>
    Private Shared Sub Elige(ByVal f As Form, ByVal Texto As String, Optional ByVal Entrar As Boolean = False)
        Dim lv As ListView = Modal.Control(Of ListView)(f, "lvSelector")
        ' Clearing first leaves the named tile as the only selected one; First throws if no tile
        ' has that text.
        lv.SelectedItems.Clear()
        lv.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = Texto).Selected = True
        If Entrar Then Pulsa(f, "lvSelector_ItemActivate")
    End Sub

    Private Shared Function Tiles(ByVal f As Form) As String()
        Return Modal.Control(Of ListView)(f, "lvSelector").Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    Private Shared Function Fila(ByVal dgv As DataGridView, ByVal Columna As String, ByVal Valor As Object) As DataGridViewRow
        ' Cells are compared as text, so an Integer id passed as Valor matches the cell value;
        ' with no match the result is Nothing and Selecciona fails on it.
        Return dgv.Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(r) r.Cells(Columna).Value.ToString() = Valor.ToString())
    End Function

    Private Shared Sub Selecciona(ByVal dgv As DataGridView, ByVal Columna As String, ByVal Valor As Object)
        Dim r As DataGridViewRow = Fila(dgv, Columna, Valor)
        ' The first visible cell is made current, since a hidden cell cannot be; then the
        ' selection is cut down to this row so the current row and the selected row agree.
        dgv.CurrentCell = r.Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
        dgv.ClearSelection()
        r.Selected = True
    End Sub

    Private Shared Function Categoria(ByVal Nombre As String, ByVal Padre As Integer) As Integer
        ' Padre 0 makes a top-level category; Imagen is left empty and the category belongs to the
        ' test restaurant.
        Return Inserta("INSERT INTO tpv_categorias (Nombre, idPadre, Imagen, idRestaurante) VALUES (?p0, ?p1, '', ?p2)", Nombre, Padre, Config.IdRestaurante)
    End Function

    Private Shared Function ArticuloBase(ByVal Nombre As String, ByVal Tipo As Integer, ByVal FormatoCompra As Integer, Optional ByVal EnKit As Boolean = False) As Integer
        ' Each base article gets a new top-level family of its own, the lowest tax id of the
        ' company and the classification copied from the row of its article type.
        Return Inserta("INSERT INTO tpv_articulos_base (idEmpresa, Descripcion, Familia, Impuesto, TipoArticulo, EnKit, Clasificacion, FormatoCompra) " &
                       "VALUES (?p0, ?p1, ?p2, (SELECT MIN(id) FROM tpv_impuestos WHERE idEmpresa = ?p0), ?p3, ?p4, (SELECT Tipo FROM tpv_articulos_tipos WHERE id = ?p3), ?p5)",
                       Config.IdEmpresa, Nombre, Categoria("Familia " & Nombre, 0), Tipo, EnKit, FormatoCompra)
    End Function

    '--- Artículos ---------------------------------------------------------------------------------

    ''' <summary>
    ''' A new article of consumption needs a description; family picked in a
    ''' subcategory of frmCategoriasShow, picture from disk (cropped to 250x250), purchase format,
    ''' restaurant; then edited: everything reads back, and the changes are saved.
    ''' </summary>
    <Fact>
    Public Sub ArticuloNuevoConFamiliaEImagenYEditado()
        Dim nombre As String = Unico("Tomate")
        Dim padre As String = Unico("Verduras"), hija As String = Unico("Hortalizas")
        ' The child sits under a new top-level parent, so picking it means entering the parent
        ' first.
        Dim idHija As Integer = Categoria(hija, Categoria(padre, 0))
        Dim foto As String = Png(400, 200)
        Dim otro As String = Unico("Restaurante")
        ' A second restaurant of the company, for moving the article to when it is edited.
        Dim idOtro As Integer = Inserta("INSERT INTO tpv_restaurante (id_empresa, Nombre) VALUES (?p0, ?p1)", Config.IdEmpresa, otro)

        ' Id 0 opens the form for a new article.
        Dim f As New frmArticulo(0, "Artículos de consumo")
        f.Show()
        ' The four answers match, in order, the windows the final Vistos check expects: the
        ' missing-fields notice, the category picker (enter the parent, select the child,
        ' confirm), the file dialog and the saved notice.
        Dim m As New Modal(Modal.Aceptar,
                           Sub(c)
                               Elige(c, padre, True)
                               Elige(c, hija)
                               Modal.Control(Of Button)(c, "btnSeleccionar").PerformClick()
                           End Sub,
                           Fichero(foto),
                           Modal.Aceptar)
        ' Saving before anything is filled must be refused.
        Pulsa(f, "btnGuardar_Click")
        Caja(f, "txtDescripcion").Text = nombre
        Pulsa(f, "btnFamilia_Click")
        Pulsa(f, "tsmDiscoDuro_Click")
        Lista(f, "cboFormatoCompra").SelectedValue = 2
        Modal.Control(Of RadioButton)(f, "optSi").Checked = True
        Modal.Control(Of RadioButton)(f, "optCocina").Checked = True
        Caja(f, "txtTemperatura").Text = "4 ºC"
        Dim restaurantes As CheckedListBox = Modal.Control(Of CheckedListBox)(f, "lstRestaurantes")
        ' The restaurants list is bound to rows, so the test restaurant is found by its id column,
        ' not by its text.
        restaurantes.SetItemChecked(restaurantes.Items.Cast(Of DataRowView)().ToList().FindIndex(Function(r) CInt(r("id")) = Config.IdRestaurante), True)
        Pulsa(f, "btnGuardar_Click")
        m.Termina()
        f.Close()
        Assert.Equal({"Rellene todos los campos obligatorios", "frmCategoriasShow", "Open", "Artículo guardado correctamente"}, m.Vistos.ToArray())

        Dim id As Integer = CInt(Valor("SELECT id FROM tpv_articulos_base WHERE Descripcion = ?p0", nombre))
        ' Expected fields: the child category, type 2, its classification text, purchase format 2,
        ' EnKit 1, Barra 0, Cocina 1 and the temperature.
        Assert.Equal(String.Format("{0}|2|Artículo de consumo|2|1|0|1|4 ºC", idHija),
                     Valor("SELECT CONCAT_WS('|', Familia, TipoArticulo, Clasificacion, FormatoCompra, EnKit, Barra, Cocina, Temperatura) FROM tpv_articulos_base WHERE id = ?p0", id))
        ' The 400x200 picture from disk comes back from the Imagen bytes as 250x250.
        Using imagen As New Bitmap(New IO.MemoryStream(CType(Valor("SELECT Imagen FROM tpv_articulos_base WHERE id = ?p0", id), Byte())))
            Assert.Equal(New Size(250, 250), imagen.Size)
        End Using
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM tpv_articulos_base_restaurantes WHERE ArticuloBase = ?p0 AND Restaurante = ?p1", id, Config.IdRestaurante))

        Dim e As New frmArticulo(id, "")
        e.Show()
        Assert.Equal(nombre, Caja(e, "txtDescripcion").Text)
        Assert.Equal(hija, Modal.Control(Of Button)(e, "btnFamilia").Text)
        Assert.Equal(2, Lista(e, "cboTipoArticulo").SelectedValue)
        ' The type combo is disabled once the article exists.
        Assert.False(Lista(e, "cboTipoArticulo").Enabled)
        Assert.Equal(2, Lista(e, "cboFormatoCompra").SelectedValue)
        Assert.True(Modal.Control(Of RadioButton)(e, "optSi").Checked AndAlso Modal.Control(Of RadioButton)(e, "optCocina").Checked)
        Assert.Equal(New Size(250, 250), Modal.Control(Of PictureBox)(e, "pbFoto").Image.Size)
        restaurantes = Modal.Control(Of CheckedListBox)(e, "lstRestaurantes")
        Assert.Equal({"Restaurante Test"}, restaurantes.CheckedItems.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray())

        Caja(e, "txtDescripcion").Text = nombre & " pera"
        Modal.Control(Of RadioButton)(e, "optBarra").Checked = True
        ' The only checked restaurant is the test one; it is unchecked and the other restaurant
        ' checked instead.
        restaurantes.SetItemChecked(restaurantes.CheckedIndices(0), False)
        restaurantes.SetItemChecked(restaurantes.Items.Cast(Of Object)().ToList().FindIndex(Function(r) r.ToString() = otro), True)
        m = New Modal(Modal.Aceptar)
        Pulsa(e, "btnGuardar_Click")
        m.Termina()
        e.Close()
        Assert.Equal(nombre & " pera|1|0", Valor("SELECT CONCAT_WS('|', Descripcion, Barra, Cocina) FROM tpv_articulos_base WHERE id = ?p0", id))
        ' CInt of the GROUP_CONCAT only equals idOtro when a single link remains, so this also
        ' shows the old link was removed.
        Assert.Equal(idOtro, CInt(Valor("SELECT GROUP_CONCAT(Restaurante) FROM tpv_articulos_base_restaurantes WHERE ArticuloBase = ?p0", id)))
        Assert.Empty(errores)
    End Sub

    ''' <summary>
    ''' Formats of an oil bought in litres: an empty description is refused, two formats
    ''' added, one re-priced, one deleted; Modificadores opens for the selected row.
    ''' </summary>
    <Fact>
    Public Sub FormatosAnadidosEditadosYBorrados()
        ' A type 2 article bought in purchase format 3, for the formats screen to hang its rows
        ' on.
        Dim base As Integer = ArticuloBase(Unico("Aceite"), 2, 3)
        Dim f As New frmFormatos(base, 2)
        f.Show()
        Dim dgv As DataGridView = Modal.Control(Of DataGridView)(f, "dgvFormatos")
        ' Answers in the order of the expected Vistos: the refusal notice, the modifiers screen
        ' (recorded and closed), and Si to confirm the delete.
        Dim m As New Modal(Modal.Aceptar, Anota(Modal.Cerrar), Modal.Si)
        ' Saving with the empty form is refused before any format exists.
        Pulsa(f, "btnGuardar_Click")
        For Each formato As String() In {New String() {"Botella", "1", "4"}, New String() {"Garrafa", "5", "18"}}
            Pulsa(f, "btnNuevo_Click")
            Caja(f, "txtDescripcion").Text = formato(0)
            Caja(f, "txtDescripcionTPV").Text = formato(0) & " TPV"
            Caja(f, "txtUnidades").Text = formato(1)
            ' Format 7 for both rows; the edit check below expects it back.
            Lista(f, "cboFormato").SelectedValue = 7
            Caja(f, "txtTarifa1").Text = formato(2)
            Modal.Control(Of CheckBox)(f, "chkEnTPV").Checked = True
            Pulsa(f, "btnGuardar_Click")
        Next
        Assert.Equal({"Botella", "Garrafa"}, dgv.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("Descripcion").Value.ToString()).ToArray())

        Selecciona(dgv, "Descripcion", "Botella")
        ' Selecting a row loads it into the fields and turns the save button into an update of
        ' that row.
        Assert.Equal("Guardar cambios", Modal.Control(Of Button)(f, "btnGuardar").Text)
        Assert.Equal("Botella TPV", Caja(f, "txtDescripcionTPV").Text)
        Assert.Equal(7, Lista(f, "cboFormato").SelectedValue)
        Caja(f, "txtTarifa1").Text = "5"
        ' Only the price changes: the stored Botella row must show Tarifa1 5.00 instead of 4.
        Pulsa(f, "btnGuardar_Click")
        Selecciona(dgv, "Descripcion", "Botella")
        Pulsa(f, "btnModificadores_Click")
        Selecciona(dgv, "Descripcion", "Garrafa")
        ' Garrafa leaves the grid, but its row stays in the table marked Borrado 1.
        Pulsa(f, "btnBorrar_Click")
        m.Termina()
        Assert.Equal({"Botella"}, dgv.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("Descripcion").Value.ToString()).ToArray())
        f.Close()
        Descarta()

        Assert.Equal({"Revise campos obligatorios", "frmModificadores", "Confirmar borrado"}, m.Vistos.ToArray())
        Assert.Equal("Botella|Botella TPV|1|7|5.00|1|0", Valor("SELECT CONCAT_WS('|', Descripcion, DescripcionTPV, Unidades, Formato, Tarifa1, EnTPV, Borrado) FROM tpv_articulos WHERE id_articulo = ?p0 AND Descripcion = 'Botella'", base))
        Assert.Equal("5|18.00|1", Valor("SELECT CONCAT_WS('|', Unidades, Tarifa1, Borrado) FROM tpv_articulos WHERE id_articulo = ?p0 AND Descripcion = 'Garrafa'", base))
        Assert.Empty(errores)
    End Sub

    ''' <summary>
    ''' The recipe of an elaboration (frmFormatos → Kit): flour and egg added, a row
    ''' without ingredient refused, the flour changed, the egg removed; 5 units costed with the
    ''' margins of its tariffs; the preparation sheet; an order between two warehouses, refused
    ''' first without warehouses.
    ''' </summary>
    <Fact>
    Public Sub KitConIngredientesCosteHojaYPedido()
        Dim harina As String = Unico("Harina"), huevo As String = Unico("Huevo")
        ' Both ingredients are marked EnKit and bought in different formats, 2 for flour and 1 for
        ' eggs.
        Dim idHarina As Integer = ArticuloBase(harina, 2, 2, True)
        Dim idHuevo As Integer = ArticuloBase(huevo, 2, 1, True)
        ' 10 kilos de harina por 20 € (2 €/kg); 12 huevos por 3 €.
        Inserta("INSERT INTO tpv_compras (idArticulo, Cantidad, idFormato, Importe, idProveedor, idAlmacen, Fecha) VALUES (?p0, 10, 6, 20, 0, 0, NOW()), (?p1, 12, 1, 3, 0, 0, NOW())", idHarina, idHuevo)
        Dim masa As String = Unico("Masa")
        ' A type 5 base article with no purchase format; its one format below sells at 10 in
        ' tariff 1.
        Dim baseMasa As Integer = ArticuloBase(masa, 5, 0)
        Dim idMasa As Integer = Inserta("INSERT INTO tpv_articulos (id_articulo, Descripcion, DescripcionTPV, Unidades, Formato, Tarifa1, Tarifa2) VALUES (?p0, ?p1, '', 1, 6, 10, 0)", baseMasa, masa)
        ' The terminal's own warehouse, used as the destination of the order.
        Dim almacen As Integer = CInt(Valor("SELECT idAlmacen FROM tpv_tpvs WHERE hddserial = ?p0", Serial))
        ' Sentinels that the kit action overwrites; if it never ran, the assertions fail on these
        ' values.
        Dim filas As Integer = -1, coste As String = Nothing, margenes As String() = Nothing, hoja As String = Nothing

        ' Rows are taken by their Top, so index 0 is the topmost row on screen whatever the order
        ' of the panel's control collection.
        Dim ingrediente = Function(k As Form, i As Integer) k.Controls.Find("pnlIngredientes", True)(0).Controls.Cast(Of Control)().OrderBy(Function(c) c.Top).ElementAt(i)
        ' Fills row i: picks the ingredient by its description in the bound combo, types the
        ' quantity, sets the format and presses that row's save button.
        Dim rellena = Sub(k As Form, i As Integer, nombre As String, cantidad As String, formato As Integer)
                          Dim r As Control = ingrediente(k, i)
                          Dim cbo As ComboBox = CType(r.Controls.Find("cboIngrediente", True)(0), ComboBox)
                          cbo.SelectedIndex = cbo.Items.Cast(Of DataRowView)().ToList().FindIndex(Function(v) v("Descripcion").ToString() = nombre)
                          Caja(r, "txtCantidad").Text = cantidad
                          CType(r.Controls.Find("cboFormato", True)(0), ComboBox).SelectedValue = formato
                          CType(r.Controls.Find("btGuardar", True)(0), Button).PerformClick()
                      End Sub
        Dim m As New Modal(
            Anota(Sub(k)
                rellena(k, 0, harina, "500", 3)
                rellena(k, 1, huevo, "2", 1)
                ' Saving the third, still empty row must give the missing-data notice.
                CType(ingrediente(k, 2).Controls.Find("btGuardar", True)(0), Button).PerformClick()
                ' Row 0 again, now 250 instead of 500, so the flour is modified rather than added.
                rellena(k, 0, harina, "250", 3)
                CType(ingrediente(k, 1).Controls.Find("btBorrar", True)(0), Button).PerformClick()
                Dim panel As Control = k.Controls.Find("pnlIngredientes", True)(0)
                ' Counts only rows lying wholly inside the panel's client area, that is the rows
                ' still in view after the egg is removed.
                filas = panel.Controls.Cast(Of Control)().Where(Function(r) panel.ClientRectangle.Contains(r.Bounds)).Count()
                ' Calculating is tried first with no units, then with 5.
                Caja(k, "txtUnidades").Text = ""
                Pulsa(k, "btCalcular_Click")
                Caja(k, "txtUnidades").Text = "5"
                Pulsa(k, "btCalcular_Click")
                coste = Caja(k, "txtCoste").Text
                margenes = Modal.Control(Of DataGridView)(k, "dgvRendimiento").Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(3).Value.ToString()).ToArray()
                Pulsa(k, "btImprimir_Click")
                ' After printing, the preparation sheet's HTML is read from the Tag of
                ' txtMateriaPrima.
                hoja = Caja(k, "txtMateriaPrima").Tag.ToString()
                ' The first order request has no warehouses chosen and must be refused; then
                ' origin 0 and the terminal's warehouse are set and the order is confirmed.
                Pulsa(k, "btPedido_Click")
                Lista(k, "cboAlmacen").SelectedValue = 0
                Lista(k, "cboAlmacen2").SelectedValue = almacen
                Pulsa(k, "btPedido_Click")
                k.Close()
            End Sub),
            Modal.Aceptar, Modal.Aceptar, Modal.Aceptar, Modal.Si, Modal.Aceptar)
        Dim f As New frmFormatos(baseMasa, 5)
        f.Show()
        ' The kit belongs to a format, so the format row is selected by its id before opening it.
        Selecciona(Modal.Control(Of DataGridView)(f, "dgvFormatos"), "id", idMasa)
        Pulsa(f, "btnKit_Click")
        m.Termina()
        f.Close()
        Descarta()

        Assert.Equal({"frmKit", "Faltan datos", "Ingrediente modificado", "Datos obligatorios", "Confirmar pedido", "Pedido registrado"}, m.Vistos.ToArray())
        ' Las dos filas (harina y la vacía para añadir) a la vista.
        Assert.Equal(2, filas)
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM tpv_ingredientes_kit WHERE idArticulo = ?p0", idMasa))
        ' Only the flour remains, 250 in format 3 with ingredient type 1.
        Assert.Equal(String.Format("{0}|0|250|3|1", idHarina), Valor("SELECT CONCAT_WS('|', idIngrediente, idIngredienteFormato, Cantidad, idFormato, idTipoIngrediente) FROM tpv_ingredientes_kit WHERE idArticulo = ?p0", idMasa))
        ' 250 g a 2 €/kg = 0,50 € por unidad; 5 unidades 2,50 € frente a 50 € de tarifa 1.
        Assert.Equal(0.5D, CDec(Valor("SELECT CosteElaboracion FROM tpv_articulos WHERE id = ?p0", idMasa)))
        Assert.Equal(FormatNumber(2.5, 2) & "€", coste)
        ' Tariff 1 is 10 per unit, so 5 units sell for 50 against a cost of 2.50: (50 − 2.50) /
        ' 2.50 × 100 = 1900.
        Assert.Equal(FormatNumber(1900, 2) & "%", margenes(0))
        ' The sheet scales the recipe to the 5 units: 250 × 5 = 1250.
        Assert.Contains("<td>" & harina & "</td><td>1250 Gramos</td>", hoja)
        ' An order of 5 units of the kit's format from warehouse 0 to the terminal's one, in state
        ' 0.
        Assert.Equal(String.Format("0|{0}|5.000|0|{1}|1|0", idMasa, almacen), Valor("SELECT CONCAT_WS('|', idArticuloBase, idArticuloFormato, Unidades, idAlmacen, idAlmacen2, idFormato, Estado) FROM tpv_pedidos WHERE idArticuloFormato = ?p0", idMasa))
        Assert.Empty(errores)
    End Sub

    ''' <summary>
    ''' A category created with an image picked in frmGaleriaShow, a child inside
    ''' it; Guardar with nothing selected is refused, so is deleting the parent while it has a
    ''' child; the child renamed and deleted.
    ''' </summary>
    <Fact>
    Public Sub CategoriasConImagenDeGaleriaRenombradaYBorrada()
        Dim icono As String = Unico("Icono")
        ' The gallery icon is stored as the bytes of a 300x200 PNG; picking it for the category
        ' must store a 250x250 image.
        Inserta("INSERT INTO tpv_iconos (Nombre, idPadre, Imagen, idRestaurante) VALUES (?p0, 0, ?p1, ?p2)", icono, IO.File.ReadAllBytes(Png(300, 200)), Config.IdRestaurante)
        Dim padre As String = Unico("Postres"), hija As String = Unico("Helados")
        Dim f As New frmCategorias()
        f.Show()
        ' Answers for: nothing selected, the gallery pick, Si to delete the parent, Aceptar on the
        ' refusal, Si to delete the child.
        Dim m As New Modal(Modal.Aceptar,
                           Sub(g)
                               Elige(g, icono)
                               Modal.Control(Of Button)(g, "btnSeleccionar").PerformClick()
                           End Sub,
                           Modal.Si, Modal.Aceptar, Modal.Si)
        Pulsa(f, "btnGuardar_Click")
        ' The image for the new category is chosen before the category is inserted.
        Pulsa(f, "tsmGaleria2_Click")
        Caja(f, "txtNameNew").Text = padre
        Pulsa(f, "btnInsertar_Click")
        Elige(f, padre, True)
        Caja(f, "txtNameNew").Text = hija
        Pulsa(f, "btnInsertar_Click")
        ' Back to the top level, so the parent itself can be selected for deleting.
        Elige(f, "Atrás", True)
        Elige(f, padre)
        ' Refused after the confirmation, because the parent still holds the child.
        Pulsa(f, "btnBorrar_Click")
        Elige(f, padre, True)
        Elige(f, hija)
        Caja(f, "txtName").Text = hija & " de nata"
        Pulsa(f, "btnGuardar_Click")
        ' Inside the parent only Atrás and the renamed child are shown.
        Assert.Equal({"Atrás", hija & " de nata"}, Tiles(f))
        Elige(f, hija & " de nata")
        Pulsa(f, "btnBorrar_Click")
        m.Termina()
        Assert.Equal({"Atrás"}, Tiles(f))
        f.Close()

        Assert.Equal({"No hay categoría seleccionada", "frmGaleriaShow", "Confirmación de borrado", "No se puede eliminar", "Confirmación de borrado"}, m.Vistos.ToArray())
        Dim idPadre As Integer = CInt(Valor("SELECT id FROM tpv_categorias WHERE Nombre = ?p0 AND idPadre = 0 AND Borrado = 0 AND idRestaurante = ?p1", padre, Config.IdRestaurante))
        Using imagen As New Bitmap(New IO.MemoryStream(CType(Valor("SELECT Imagen FROM tpv_categorias WHERE id = ?p0", idPadre), Byte())))
            Assert.Equal(New Size(250, 250), imagen.Size)
        End Using
        ' Deleting marks the child Borrado 1 instead of removing its row.
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM tpv_categorias WHERE Nombre = ?p0 AND idPadre = ?p1 AND Borrado = 1", hija & " de nata", idPadre))
        Assert.Empty(errores)
    End Sub

    ''' <summary>
    ''' A gallery folder inserted with a picture from disk, renamed with another; the
    ''' built-in image is locked; BULK imports a folder's pictures (not the .psd) into it under
    ''' their file names; the folder cannot go while it has children, a child can.
    ''' </summary>
    <Fact>
    Public Sub GaleriaInsertadaEditadaImportadaYBorrada()
        Dim nombre As String = Unico("Bebidas"), lote As String = Carpeta()
        Png(40, 40, lote, "pan")
        Png(30, 50, lote, "vino")
        ' A file that is not a picture, which the import leaves out.
        IO.File.WriteAllText(IO.Path.Combine(lote, "capa.psd"), "psd")
        Dim f As New frmGaleria()
        f.Show()
        ' El diálogo de ficheros es el mismo en cada clic: un Modal para cada vez.
        Dim m As New Modal(Modal.Aceptar, Fichero(Png(300, 200)))
        Pulsa(f, "btnGuardar_Click_1")
        Pulsa(f, "pbImagenNew_Click")
        m.Termina()
        ' Kept so the final check can join these windows with those of the second Modal.
        Dim vistos As List(Of String) = m.Vistos
        m = New Modal(Fichero(Png(100, 200)),
                           Sub(d)
                               ' The folder dialog is reached through the form's private field fo,
                               ' so SelectedPath is set on the very dialog shown before OK is
                               ' pressed.
                               CType(f.GetType().GetField("fo", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), FolderBrowserDialog).SelectedPath = lote
                               d.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                           End Sub,
                           Modal.Si, Modal.Aceptar, Modal.Si)
        Caja(f, "txtNameNew").Text = nombre
        Pulsa(f, "btnInsertar_Click_1")
        Elige(f, "Productos Sueltos")
        ' The built-in folder can be neither saved nor deleted.
        Assert.False(Modal.Control(Of Button)(f, "btnGuardar").Enabled OrElse Modal.Control(Of Button)(f, "btEliminar").Enabled)
        Elige(f, nombre)
        Caja(f, "txtName").Text = nombre & " frías"
        Pulsa(f, "pbImagen_Click")
        Pulsa(f, "btnGuardar_Click_1")
        Elige(f, nombre & " frías", True)
        ' Imports the chosen folder into the folder just entered, one tile per picture named by
        ' its file name.
        Pulsa(f, "BotonAzul1_Click")
        ' Sorted, since the order of the imported tiles is not checked.
        Assert.Equal({"Atrás", "pan", "vino"}, Tiles(f).OrderBy(Function(t) t).ToArray())
        Elige(f, "Atrás", True)
        Elige(f, nombre & " frías")
        ' Refused while the folder has children.
        Pulsa(f, "btEliminar_Click")
        Elige(f, nombre & " frías", True)
        Elige(f, "pan")
        Pulsa(f, "btEliminar_Click")
        m.Termina()
        Assert.Equal({"Atrás", "vino"}, Tiles(f))
        f.Close()

        Assert.Equal({"No hay elemento seleccionado", "Seleccione una imagen...", "Seleccione una imagen...", "Browse For Folder", "Confirmación de borrado", "No se puede eliminar", "Confirmación de borrado"}, vistos.Concat(m.Vistos).ToArray())
        Dim id As Integer = CInt(Valor("SELECT id FROM tpv_iconos WHERE Nombre = ?p0 AND idPadre = 0 AND Borrado = 0 AND idRestaurante = ?p1", nombre & " frías", Config.IdRestaurante))
        ' pan is marked deleted (Borrado 1), vino is kept.
        Assert.Equal("pan 1|vino 0", Valor("SELECT GROUP_CONCAT(CONCAT(Nombre, ' ', Borrado) ORDER BY Nombre SEPARATOR '|') FROM tpv_iconos WHERE idPadre = ?p0", id))
        Assert.Empty(errores)
    End Sub

    '--- Informes ----------------------------------------------------------------------------------

    ''' <summary>
    ''' A ticket of the test restaurant charged on TEST-TPV.
    ''' </summary>
    Private Shared Sub Cobro(ByVal Fecha As String, ByVal Importe As Decimal, ByVal FormaPago As Integer, ByVal Usuario As Integer, Optional ByVal Cliente As Integer = 0,
                                  Optional ByVal Zona As Integer = 0, Optional ByVal Comensales As Integer = 0, Optional ByVal Evento As String = Nothing, Optional ByVal Canon As Decimal = 0)
        ' The ticket is closed (Activo 0) and has no session; the charge below repeats the amount
        ' as ticketed, charged and modified, and carries the test terminal's serial.
        Dim ticket As Integer = Inserta("INSERT INTO tpv_tickets (idSesion, Fecha, idUsuario, idRestaurante, idCliente, idZona, Comensales, Activo, Importe, Canon, TipoEvento) VALUES (0, ?p0, ?p1, ?p2, ?p3, ?p4, ?p5, 0, ?p6, ?p7, ?p8)",
                                        Fecha, Usuario, Config.IdRestaurante, Cliente, Zona, Comensales, Importe, Canon, Evento)
        Inserta("INSERT INTO tpv_cobros (idUsuario, idTicket, ImporteTicket, ImporteCobrado, ImporteModificado, FormaPago, Fecha, Canon, hddserial) VALUES (?p0, ?p1, ?p2, ?p2, ?p2, ?p3, ?p4, ?p5, ?p6)",
                Usuario, ticket, Importe, FormaPago, Fecha, Canon, Serial)
    End Sub

    Private Shared Sub EligeTexto(ByVal f As Form, ByVal Combo As String, ByVal Texto As String)
        Dim c As ComboBox = Modal.Control(Of ComboBox)(f, Combo)
        c.SelectedIndex = c.Items.Cast(Of Object)().ToList().FindIndex(Function(i) i.ToString() = Texto)
    End Sub

    Private Shared Function Columna(ByVal dgv As DataGridView, ByVal Nombre As String) As String()
        Return dgv.Rows.Cast(Of DataGridViewRow)().Select(Function(r) Convert.ToString(r.Cells(Nombre).Value)).ToArray()
    End Function

    ''' <summary>
    ''' The sales of one waiter in March 2020, per day, filtered by payment method and by
    ''' members, with their total; saved as a web page.
    ''' </summary>
    <Fact>
    Public Sub VentasPorDiaFiltradasYGuardadas()
        Dim camarero As String = Unico("Camarero")
        Dim idCamarero As Integer = Inserta("INSERT INTO tpv_usuarios (id_empresa, Nombre) VALUES (?p0, ?p1)", Config.IdEmpresa, camarero)
        Dim socio As Integer = Inserta("INSERT INTO tpv_clientes (id_empresa, Nombre, TipoSocio) VALUES (?p0, ?p1, 1)", Config.IdEmpresa, Unico("Socio"))
        ' Two days of one waiter: 30 for a member on the first, 7.25 by method 1 and 12.50 by
        ' method 2 on the second.
        Cobro("2020-03-10 13:00", 30D, 1, idCamarero, socio)
        Cobro("2020-03-11 09:00", 7.25D, 1, idCamarero)
        Cobro("2020-03-11 21:00", 12.5D, 2, idCamarero)
        Dim pagina As String = IO.Path.Combine(Carpeta(), "ventas.html")

        Dim f As New frmVentas()
        f.Show()
        Dim dgv As DataGridView = Modal.Control(Of DataGridView)(f, "dgvVentas")
        Modal.Control(Of DateTimePicker)(f, "dtFrom").Value = New Date(2020, 3, 1)
        Modal.Control(Of DateTimePicker)(f, "dtTo").Value = New Date(2020, 3, 11)
        EligeTexto(f, "cboUsuarios", camarero)
        ' Newest day first; the second day adds up to 7.25 + 12.50 = 19.75.
        Assert.Equal({"11/03/2020|19.75", "10/03/2020|30.00"}, dgv.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("Fecha").Value.ToString() & "|" & CDec(r.Cells("Ventas").Value).ToString("0.00", Globalization.CultureInfo.InvariantCulture)).ToArray())
        ' 30 + 19.75 = 49.75 over both days.
        Assert.Equal(FormatNumber(49.75, 2) & "€", Caja(f, "txtTotal").Text)

        EligeTexto(f, "cboFormasPago", "Tarjeta")
        ' Only the 12.50 ticket was paid by card.
        Assert.Equal(FormatNumber(12.5, 2) & "€", Caja(f, "txtTotal").Text)
        Modal.Control(Of ComboBox)(f, "cboFormasPago").SelectedIndex = 0
        EligeTexto(f, "cboClientes", "Socios")
        ' Only the first day's ticket has a member.
        Assert.Equal({"10/03/2020"}, Columna(dgv, "Fecha"))
        EligeTexto(f, "cboClientes", "No socios")
        Assert.Equal({"11/03/2020"}, Columna(dgv, "Fecha"))

        Pulsa(f, "btImprimir_Click")
        ' The saved page is checked below against the filter still applied, non-members only.
        Dim m As New Modal(Fichero(pagina))
        Pulsa(f, "btGuardar_Click")
        m.Termina()
        f.Close()
        Dim html As String = IO.File.ReadAllText(pagina)
        Assert.Contains("<li>Usuario: " & camarero & "</li>", html)
        Assert.Contains("11/03/2020", html)
        Assert.DoesNotContain("10/03/2020", html)
        Assert.Empty(errores)
    End Sub

    ''' <summary>
    ''' Canon charged on one day per event category, for all zones and for one zone (a
    ''' terminal of its own with its zone, seen by the administrator 6666); the last day counts whole.
    ''' </summary>
    <Fact>
    Public Sub InformeCanonPorZonaYFechas()
        Const MiSerial As String = "TEST-INFORMES"
        ' The terminal and its zone are created on the first run and found again by their serial
        ' afterwards.
        Dim zona As Integer = CInt(Valor("SELECT ZT.idZona FROM tpv_zonas_tpvs ZT INNER JOIN tpv_tpvs T ON ZT.idTPV = T.id WHERE T.hddserial = ?p0", MiSerial))
        If zona = 0 Then
            Dim tpv As Integer = Inserta("INSERT INTO tpv_tpvs (id_empresa, idRestaurante, hddserial, NombreTPV) VALUES (?p0, ?p1, ?p2, 'TPV Informes')", Config.IdEmpresa, Config.IdRestaurante, MiSerial)
            zona = Inserta("INSERT INTO tpv_zonas (id_restaurante, Nombre, Canon) VALUES (?p0, 'Jardín Informes', 1)", Config.IdRestaurante)
            ' The zone gets a plan with 40 diners, made its active plan.
            Inserta("UPDATE tpv_zonas SET idPlanoActivo = ?p1 WHERE id = ?p0", zona, Inserta("INSERT INTO tpv_planos (idZona, Nombre, Comensales) VALUES (?p0, 'Jardín', 40)", zona))
            Inserta("INSERT INTO tpv_zonas_tpvs (idZona, idTPV) VALUES (?p0, ?p1)", zona, tpv)
        End If
        ' Un día propio en cada ejecución: el número de tickets solo crece.
        Dim dia As Date = New Date(1980, 1, 1).AddDays(CInt(Valor("SELECT COUNT(*) FROM tpv_tickets")))
        Cobro(dia.ToString("yyyy-MM-dd 10:00"), 500D, 1, 9999, 0, zona, 20, "Evento familiar", 50D)
        Cobro(dia.ToString("yyyy-MM-dd 22:00"), 900D, 2, 9999, 0, zona, 30, "Evento empresarial de 15 a 60 comensales", 80D)
        ' A ticket in another zone id: counted for all zones but not for this zone.
        Cobro(dia.ToString("yyyy-MM-dd 14:00"), 100D, 1, 9999, 0, zona + 1000, 10, "Evento empresarial hasta 14 comensales", 5D)
        ' The report is seen as administrator 6666 from this terminal.
        Prepara(6666)
        hddserial = MiSerial

        Dim f As New frmInformeCanon()
        f.Show()
        Dim dgv As DataGridView = Modal.Control(Of DataGridView)(f, "dgvCanon")
        Modal.Control(Of DateTimePicker)(f, "dtFrom").Value = dia
        Modal.Control(Of DateTimePicker)(f, "dtTo").Value = dia
        ' All four event categories are listed, the last with zeros although no ticket has it.
        Assert.Equal({"Evento familiar|20|50.00", "Evento empresarial hasta 14 comensales|10|5.00", "Evento empresarial de 15 a 60 comensales|30|80.00", "Evento empresarial a partir de 61 comensales|0|0.00"},
                     dgv.Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Format(Globalization.CultureInfo.InvariantCulture, "{0}|{1}|{2:0.00}", r.Cells("TipoEvento").Value, r.Cells("Comensales").Value, r.Cells("Canon").Value)).ToArray())
        ' 20 + 30 + 10 = 60 diners and 50 + 80 + 5 = 135 of canon.
        Assert.Equal("60", Caja(f, "txtComensales").Text)
        Assert.Equal(FormatNumber(135, 2) & "€", Caja(f, "txtCanon").Text)

        Dim zonas As ComboBox = Modal.Control(Of ComboBox)(f, "cboZonas")
        zonas.SelectedIndex = zonas.Items.Cast(Of DataRowView)().ToList().FindIndex(Function(z) CInt(z("id")) = zona)
        ' Only this zone: 20 + 30 = 50 diners and 50 + 80 = 130.
        Assert.Equal("50", Caja(f, "txtComensales").Text)
        Assert.Equal(FormatNumber(130, 2) & "€", Caja(f, "txtCanon").Text)
        Pulsa(f, "btImprimir_Click")
        f.Close()
        Assert.Empty(errores)
    End Sub

    ''' <summary>
    ''' Members found by text and by member type (not the plain client); a double click
    ''' opens the member's Mibelor history.
    ''' </summary>
    <Fact>
    Public Sub InformeSociosBuscaYAbreHistorial()
        Dim grupo As String = Unico("Peña")
        Inserta("INSERT INTO tpv_clientes (id_empresa, Nombre, TipoSocio) VALUES (?p0, ?p1, 1)", Config.IdEmpresa, grupo & " Ana")
        ' Member type 3 with one Mibelor row below; the type 0 client is expected to stay out of
        ' the results.
        Dim luis As Integer = Inserta("INSERT INTO tpv_clientes (id_empresa, Nombre, Telefono, TipoSocio) VALUES (?p0, ?p1, '600111222', 3)", Config.IdEmpresa, grupo & " Luis")
        Inserta("INSERT INTO tpv_clientes (id_empresa, Nombre, TipoSocio) VALUES (?p0, ?p1, 0)", Config.IdEmpresa, grupo & " Eva")
        Inserta("INSERT INTO tpv_mibelor (idCliente, Fecha, FechaCaducidad, TipoSocio) VALUES (?p0, CURDATE(), CURDATE() + INTERVAL 90 DAY, 3)", luis)
        Dim historial As Integer = -1

        Dim f As New frmInformeSocios()
        f.Show()
        Dim dgv As DataGridView = Modal.Control(Of DataGridView)(f, "dgvSocios")
        Caja(f, "txtBuscar").Text = grupo
        ' KeyUp with an ordinary key runs the search on the typed text.
        Pulsa(f, "txtBuscar_KeyUp", New KeyEventArgs(Keys.A))
        Assert.Equal({grupo & " Ana", grupo & " Luis"}, Columna(dgv, "Nombre").OrderBy(Function(n) n).ToArray())
        ' Choosing the provisional type leaves only the type 3 member.
        EligeTexto(f, "cboTipoSocio", "Socio provisional")
        Assert.Equal({grupo & " Luis"}, Columna(dgv, "Nombre"))

        Selecciona(dgv, "id", luis)
        Dim m As New Modal(Anota(Sub(h)
                                     historial = Modal.Control(Of DataGridView)(h, "dgvMibelor").Rows.Count
                                     h.Close()
                                 End Sub))
        ' Left button, two clicks, on the row selected above.
        Pulsa(f, "dgvSocios_MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 10, 10, 0))
        m.Termina()
        f.Close()
        Descarta()
        Assert.Equal({"frmSocioHistorialInforme"}, m.Vistos.ToArray())
        Assert.Equal(1, historial)
        Assert.Empty(errores)
    End Sub

    ''' <summary>
    ''' A stored partial close in the X list (no details there) and the closed session in
    ''' the Z list, whose details open frmX on that session; the Z list saved as a web page.
    ''' </summary>
    <Fact>
    Public Sub InformesXYZConDetalleYGuardado()
        ' Every closing denomination is set to 0 except e50, which is set just after.
        Dim cierres As String = String.Join(", ", {"c1", "c2", "c5", "c10", "c20", "c50", "e1", "e2", "e5", "e10", "e20", "e100", "e200", "e500"}.Select(Function(c) "cierre_" & c & " = 0"))
        ' A closed session on the test terminal with 100 in e50 at opening.
        Dim sesion As Integer = Inserta("INSERT INTO tpv_sesiones (idTPV, idUsuario, hddserial, FechaApertura, FechaCierre, e50) SELECT id, 9999, hddserial, '2013-07-10 08:00', '2013-07-10 23:00', 100 FROM tpv_tpvs WHERE hddserial = ?p0", Serial)
        Inserta("UPDATE tpv_sesiones SET " & cierres & ", cierre_e50 = 150 WHERE id = ?p0", sesion)
        ' A partial close with 40 in cierre_e20, shown as Importe 40.00 in the X list.
        Dim x As Integer = Inserta("INSERT INTO tpv_sesiones_x (idSesion, idUsuario, cierre_e20, FechaCierre) VALUES (?p0, 9999, 40, '2013-07-10 15:00')", sesion)
        Dim pagina As String = IO.Path.Combine(Carpeta(), "z.html")
        Dim titulo As String = Nothing

        Dim fx As New frmInformeXZ(Enumeradores.InformeXZ.InformeX)
        fx.Show()
        Dim filaX As DataGridViewRow = Fila(Modal.Control(Of DataGridView)(fx, "dgvXZ"), "id", x)
        Assert.Equal(sesion & "|40.00", filaX.Cells("Sesion").Value.ToString() & "|" & CDec(filaX.Cells("Importe").Value).ToString("0.00", Globalization.CultureInfo.InvariantCulture))
        ' The X list has no details button.
        Assert.False(Modal.Control(Of Button)(fx, "btDetalles").Visible)
        fx.Close()

        Dim fz As New frmInformeXZ(Enumeradores.InformeXZ.InformeZ)
        fz.Show()
        Dim dgv As DataGridView = Modal.Control(Of DataGridView)(fz, "dgvXZ")
        Dim filaZ As DataGridViewRow = Fila(dgv, "id", sesion)
        ' Opening and closing amounts match the 100 in e50 and the 150 in cierre_e50.
        Assert.Equal("100.00|150.00", String.Join("|", {"Importe apertura", "Importe al cierre"}.Select(Function(c) CDec(filaZ.Cells(c).Value).ToString("0.00", Globalization.CultureInfo.InvariantCulture))))
        Selecciona(dgv, "id", sesion)
        ' Two windows are answered: the details form, whose title is kept, and the save dialog.
        Dim m As New Modal(Anota(Sub(d)
                                     titulo = Modal.Control(Of Label)(d, "lbTitulo").Text
                                     d.Close()
                                 End Sub), Fichero(pagina))
        Pulsa(fz, "BotonAzul1_Click")
        Pulsa(fz, "BotonAzul2_Click")
        Pulsa(fz, "BotonAzul1_Click_1")
        m.Termina()
        fz.Close()
        Descarta()
        Assert.StartsWith("Informe Z - Sesión " & sesion & " - ", titulo)
        Assert.Contains("<td>" & sesion & "</td>", IO.File.ReadAllText(pagina))
        Assert.Empty(errores)
    End Sub

    ''' <summary>
    ''' The way to the reports: each button of frmInformes opens its report.
    ''' </summary>
    <Fact>
    Public Sub InformesAbreCadaInforme()
        Dim detalles As New List(Of Boolean)
        ' Records whether the report shows btDetalles: hidden for the X list, shown for the Z
        ' list.
        Dim detalle As Action(Of Form) = Sub(f)
                                             detalles.Add(Modal.Control(Of Button)(f, "btDetalles").Visible)
                                             f.Close()
                                         End Sub
        Dim m As New Modal(Sub(f)
                               ' Six buttons, each opening one report; the six answers that follow
                               ' close them in the same order.
                               For Each b As String In {"btInformeCanon", "btMibelorPorSocio", "btInformeMibelor", "btX", "btZ", "btTicketsPendientes"}
                                   Modal.Control(Of Button)(f, b).PerformClick()
                               Next
                               f.Close()
                           End Sub,
                           Anota(Modal.Cerrar), Anota(Modal.Cerrar), Anota(Modal.Cerrar), Anota(detalle), Anota(detalle), Anota(Modal.Cerrar))
        ' NewForm returns frmInformes, disposed once its action has closed it.
        NewForm(Nothing, Formulario.frmInformes).Dispose()
        m.Termina()
        Descarta()
        Assert.Equal({"frmInformes", "frmInformeCanon", "frmInformeSocios", "frmInformeConcesionario", "frmInformeXZ", "frmInformeXZ", "frmTicketsPendientes"}, m.Vistos.ToArray())
        Assert.Equal({False, True}, detalles.ToArray())
        Assert.Empty(errores)
    End Sub
End Class
