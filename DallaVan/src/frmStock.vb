' Shows and edits the stock movements of one article. Formats, articles and warehouses are filled
' from db. Choosing an article or warehouse loads two movement tables, one for the selected
' warehouse and one queried with warehouse -1, and totals both. Manual entries, exits and
' elaborations share one panel, whose behaviour is set by the Movimiento and Multiplicador fields
' before btnGuardar writes through db.InsertStock; an elaboration then also writes negative
' movements for its ingredients. Transfers write a paired positive and negative movement, capped
' by the selected warehouse's total. Start must fill the lists before the selection handler acts,
' and HideKeyboard must run before ShowKeyboard so a saved layout exists.
Imports MisControles
Public Class frmStock

    Private _idArticulo As Integer
    Private _idArticuloFormato As Integer
    Private _idAlmacen As Integer
    Private _idTipoArticulo As Integer
    ''' <summary>
    ''' Stays False until Start has bound all three lists; until then the selection handler ignores
    ''' the events that binding raises, so no stock is queried for a half-filled form.
    ''' </summary>
    Private cargado As Boolean = False
    ''' <summary>
    ''' Totals written by CalculaStock. After it returns they hold the sums for the selected
    ''' warehouse only, because its second pass overwrites the general sums, and
    ''' btTraspasarStock_Click checks the transfer amount against them.
    ''' </summary>
    Private Unidades As Integer = 0
    Private Volumen As Decimal = 0
    Private Peso As Decimal = 0
    ''' <summary>
    ''' dt holds the movements of the selected warehouse and dt2 those queried with warehouse -1. dv
    ''' and dv2 are their default views bound to the two grids, and only dv is ever filtered.
    ''' </summary>
    Private dt As DataTable = Nothing
    Private dt2 As DataTable = Nothing
    Private dv As DataView = Nothing
    Private dv2 As DataView = Nothing
    ''' <summary>
    ''' Set True while LoadStock moves the date pickers, so their ValueChanged handlers skip Filter.
    ''' </summary>
    Private cambioFechaManual As Boolean = False
    ''' <summary>
    ''' Set by the button that opens the entry panel and read by btnGuardar_Click: the text is
    ''' stored as the movement type, and the sign (1 or -1) is applied to the typed quantity once it
    ''' has been made positive.
    ''' </summary>
    Private Movimiento As String = ""
    Private Multiplicador As Integer = 1
    ''' <summary>
    ''' Layout saved by HideKeyboard and restored by ShowKeyboard.
    ''' </summary>
    Private KeyboardLocation = New Point
    Private KeyboardHeight As Integer = 0
    Private PanelHeight As Integer = 0

    ''' <summary>
    ''' Constructor básico heredado
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(Optional idArticulo As Integer = 0, Optional ByVal idArticuloFormato As Integer = 0, Optional TipoArticulo As Integer = 0)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Add cualquier inicialización después de la llamada a InitializeComponent().
        If idArticulo > 0 Or idArticuloFormato > 0 Then
            ' A caller that names an article or a format fixes the form on it; Start still selects
            ' that item below.
            cboArticulos.Enabled = False
        End If

        _idArticulo = idArticulo
        _idArticuloFormato = idArticuloFormato
        _idAlmacen = 0
        _idTipoArticulo = TipoArticulo


        ' Runs from the constructor, before the Load event, so the lists and any preselected
        ' article are in place before SetTitle and SetButtons run.
        Start()

    End Sub


    ''' <summary>
    ''' Picks a header text from the current article type and writes it to each
    ''' CabeceraConfiguracion placed directly on the form. Kit and Menu have empty cases, and VB
    ''' cases do not fall through, so for them and for any other value the title stays empty and the
    ''' header keeps its designed text.
    ''' </summary>
    Private Sub SetTitle()
        'Ponemos el título de nuestro formulario para conocer cuál de los articulos queremos
        Dim titulo As String = String.Empty
        Select Case _idTipoArticulo
            Case modGlobal.TiposArticulos.VentaDirecta
                titulo = "Articulos de venta directa" & vbNewLine & " - Gestionar stock"
            Case modGlobal.TiposArticulos.Consumo
                titulo = "Articulos de consumo" & vbNewLine & " - Gestionar stock"
            Case modGlobal.TiposArticulos.Kit
            Case modGlobal.TiposArticulos.KitConStock
                titulo = "Articulos kit con stock" & vbNewLine & " - Gestionar stock"
            Case modGlobal.TiposArticulos.Elaboracion
                titulo = "Articulos Elaborados" & vbNewLine & " - Gestionar stock"
            Case modGlobal.TiposArticulos.Menu
        End Select

        'Una vez elegido el titulo, lo ponemos en la cabecera del formulario
        If titulo <> "" Then
            ' Only the form's top-level controls are searched; a header inside a panel is not
            ' reached.
            For Each c As Control In Me.Controls
                If TypeOf c Is CabeceraConfiguracion Then
                    DirectCast(c, CabeceraConfiguracion).Titulo = titulo
                End If
            Next
        End If
    End Sub


    ''' <summary>
    ''' Fills formats, articles and warehouses, arms the selection handler, then reselects the
    ''' remembered article so its stock loads. The two shortcut buttons also call it after their
    ''' forms return, which rebuilds the lists while keeping the current choice.
    ''' </summary>
    Private Sub Start()

        LoadFormatos()
        LoadArticulos()
        LoadAlmacenes()
        ' Set only after all three lists are bound, because binding raises SelectedIndexChanged
        ' and the handler must ignore those events until now.
        cargado = True

        ' Setting SelectedIndex raises the selection handler, which loads the stock and overwrites
        ' _idArticulo and _idArticuloFormato with the chosen item's values.
        If _idArticulo > 0 Then
            Dim cont As Integer = 0
            For Each a As ArticuloEstocable In cboArticulos.Items
                If a.idArticulo = _idArticulo Then
                    cboArticulos.SelectedIndex = cont
                    Exit For
                Else
                    cont = cont + 1
                End If
            Next

        End If

        ' Runs after the article search, so when both ids are set the first item with a matching
        ' format wins. Because the handler has just replaced _idArticuloFormato, the value
        ' searched is the format of the item picked above. With no match the selection is left as
        ' it was.
        If _idArticuloFormato > 0 Then
            Dim cont As Integer = 0
            For Each a As ArticuloEstocable In cboArticulos.Items
                If a.idArticuloFormato = _idArticuloFormato Then
                    cboArticulos.SelectedIndex = cont
                    Exit For
                Else
                    cont = cont + 1
                End If
            Next

        End If

        ' Reapplies the remembered warehouse; when it already equals the current value nothing
        ' changes.
        cboAlmacen.SelectedValue = _idAlmacen

    End Sub


    ''' <summary>
    ''' Handles both combos, so any change of article or warehouse reads the selected
    ''' ArticuloEstocable and warehouse, updates the stored ids, buttons and photo, and reloads both
    ''' grids. Nothing happens before Start sets cargado or while no article is selected.
    ''' </summary>
    Private Sub cboArticulos_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboArticulos.SelectedIndexChanged, cboAlmacen.SelectedIndexChanged
        If cargado = True Then
            Dim descr As String
            If cboArticulos.SelectedItem IsNot Nothing Then
                descr = CType(cboArticulos.SelectedItem, ArticuloEstocable).Tipo
                ' Maps the article's type text to the numeric code that SetButtons and LoadStock
                ' compare with modGlobal.TiposArticulos; an unknown text keeps the previous code.
                ' Only an elaboration enables btElaboracion.
                Select Case descr
                    Case "Artículo de venta directa"
                        _idTipoArticulo = 1
                        btElaboracion.Enabled = False
                    Case "Artículo de consumo"
                        _idTipoArticulo = 2
                        btElaboracion.Enabled = False
                    Case "Kit"
                        _idTipoArticulo = 3
                        btElaboracion.Enabled = False
                    Case "Kit con stock"
                        _idTipoArticulo = 4
                        btElaboracion.Enabled = False
                    Case "Elaboración"
                        _idTipoArticulo = 5
                        btElaboracion.Enabled = True
                    Case "Menu"
                        _idTipoArticulo = 6
                        btElaboracion.Enabled = False
                    Case Else
                        Debug.Print("")
                End Select
                ' SetButtons runs before _idArticuloFormato is updated below, so its Elaboracion
                ' branch sees the previous article's format; the Visible assignment that follows
                ' is the one that stays.
                SetButtons()

                _idArticulo = CType(cboArticulos.SelectedItem, ArticuloEstocable).idArticulo

                _idArticuloFormato = CType(cboArticulos.SelectedItem, ArticuloEstocable).idArticuloFormato
                If _idArticuloFormato > 0 Then
                    btElaboracion.Visible = True
                Else
                    btElaboracion.Visible = False
                End If

                ' -1 marks that no warehouse is selected and is passed on to db.GetStock by
                ' LoadStock.
                If cboAlmacen.SelectedItem IsNot Nothing Then
                    _idAlmacen = CType(cboAlmacen.SelectedItem, DataRowView).Row.Item("id")
                Else
                    _idAlmacen = -1
                End If

                Dim b() As Byte
                ' An item without a photo leaves the previous picture on screen. The stream is
                ' left open because Image.FromStream needs it for the life of the image.
                If CType(cboArticulos.SelectedItem, ArticuloEstocable).Foto IsNot Nothing Then
                    b = CType(cboArticulos.SelectedItem, ArticuloEstocable).Foto
                    Dim ms As New System.IO.MemoryStream(b)
                    pbFoto.Image = Image.FromStream(ms)
                End If


                LoadStock()


            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves one movement from the entry panel, using the Movimiento and Multiplicador set by the
    ''' button that opened it, then closes the panel and reloads the stock. Every one of the five
    ''' inputs must report IsValid, otherwise only the error message is shown.
    ''' </summary>
    Private Sub btnGuardar_Click(sender As System.Object, e As System.EventArgs) Handles btnGuardar.Click
        If cboAlmacen.IsValid AndAlso cboArticulos.IsValid AndAlso cboFormato.IsValid AndAlso txtObservaciones.IsValid AndAlso txtCantidad.IsValid Then

            'Si la cantidad insertada es negativa, la invertimos para que la inserción sea positiva en el stock
            If CInt(txtCantidad.Text) < 0 Then
                ' Example: -5 typed for a manual exit becomes 5 here and is stored as 5 * -1 = -5;
                ' the same -5 typed for an entry is stored as +5.
                txtCantidad.Text = CInt(txtCantidad.Text) * -1
            End If

            Dim idMovimiento As Integer = 0
            Dim idAlmacenEntrada As Integer = 0
            idAlmacenEntrada = CInt(CType(cboAlmacen.SelectedItem, DataRowView).Row.Item("id"))

            ' The warehouse list can hold an entry with id -1; it is stored as warehouse 0.
            If idAlmacenEntrada = -1 Then
                idAlmacenEntrada = 0
            End If

            ' Arguments in order: article id, format id, signed quantity, unit format from
            ' cboFormato, warehouse, notes, logged user, then -1 and -1 in the two slots a
            ' transfer fills with origin and destination. After them come the movement text, both
            ' date pickers (sent even when hidden), lot, the local option and 0. The returned id
            ' is used only by RetiraStock.
            idMovimiento = db.InsertStock(CType(cboArticulos.SelectedItem, ArticuloEstocable).idArticulo, CType(cboArticulos.SelectedItem, ArticuloEstocable).idArticuloFormato, CInt(txtCantidad.Text) * Multiplicador, CType(cboFormato.SelectedItem, DataRowView).Row.Item("id"), idAlmacenEntrada, txtObservaciones.Text, modGlobal.UsuarioLogueado.ID, -1, -1, Movimiento, dtElaboracion.Value, dtCaducidad.Value, txtLote.Text, optLocal.Checked, 0)

            'Si es elaboración, tras el registro, disminuimos el stock de los ingredientes
            If Movimiento = "Elaboración" Then
                RetiraStock(idMovimiento)

            End If

            txtCantidad.Clear()
            txtObservaciones.Clear()
            MessageBox.Show("La operación se ha realizado", "Operación finalizada", MessageBoxButtons.OK, MessageBoxIcon.Information)
            pnlEntradaManual.Visible = False
            pnlEntradaManual.SendToBack()
            ' HideKeyboard saves the current layout again, so it relies on ShowKeyboard having run
            ' when the panel was opened.
            HideKeyboard()
            LoadStock()

        Else
            MessageBox.Show("Todos los campos son obligatorios", "Campos obligatorios", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Writes one negative 'Elaboración Pedido' movement for each ingredient row of the given
    ''' elaboration movement; each row supplies its own unit format, warehouse and notes. Example: a
    ''' row with Cantidad 2 and Unidades 3 writes -2 * 3 = -6.
    ''' </summary>
    Private Sub RetiraStock(idMovimiento As Integer)
        'Primero obtenemos los ingredientes de este elaborado
        Dim dt As DataTable = db.GetIngredientesPorMovimiento(idMovimiento)

        For Each dr As DataRow In dt.Rows
            'Y luego los vamos retirando disminuidos en Cantidad x unidades
            'El parámetro cantidad que pasamos lo hacemos negativo
            'pasando + el valor de la cantidad del elaborado
            'multiplicado por las unidades que disminuimos por cada movimiento
            'ya que se calcula de manera inversa (entra elaborado y sale ingrediente)
            If CInt(dr.Item("idIngrediente")) > 0 Then
                'Si el ingrediente no tiene desglose de formatos
                modGlobal.db.InsertStock(dr.Item("idIngrediente"), 0, -1 * CInt(dr.Item("Cantidad")) * CInt(dr.Item("Unidades")), dr.Item("idFormato"), dr.Item("idAlmacen"), dr.Item("Descripcion").ToString, modGlobal.UsuarioLogueado.ID, -1, -1, "Elaboración Pedido", Nothing, Nothing, "", False, 0)

            Else
                'Si el ingrediente tiene varios formatos de compra que presuponemos
                modGlobal.db.InsertStock(0, dr.Item("idIngredienteFormato"), -1 * CInt(dr.Item("Cantidad")) * CInt(dr.Item("Unidades")), dr.Item("idFormato"), dr.Item("idAlmacen"), dr.Item("Descripcion").ToString, modGlobal.UsuarioLogueado.ID, -1, -1, "Elaboración Pedido", Nothing, Nothing, "", False, 0)

            End If


        Next

    End Sub

    ''' <summary>
    ''' Queries db.GetStock twice with the stored article, format and type: once for _idAlmacen and
    ''' once with -1. It binds the two views to the grids, formats dgvStock, resets the date pickers
    ''' to the span of the loaded movements and recomputes the totals. The named columns must exist
    ''' in the result, because the grid's column indexer returns Nothing for an unknown name and
    ''' setting a property on it throws.
    ''' </summary>
    Private Sub LoadStock()

        dgvStock.DataSource = Nothing

        dt = db.GetStock(_idAlmacen, _idArticulo, _idArticuloFormato, _idTipoArticulo)
        ' This second table, queried with warehouse -1, feeds dgvStock2 and the general stock
        ' total.
        dt2 = db.GetStock(-1, _idArticulo, _idArticuloFormato, _idTipoArticulo)

        dv = dt.DefaultView
        dv2 = dt2.DefaultView

        With dgvStock
            .DataSource = dv
        End With
        With dgvStock2
            .DataSource = dv2
        End With

        dgvStock.DefaultCellStyle.Font = New Font("Segoe UI", 9)
        dgvStock.AlternatingRowsDefaultCellStyle.Font = New Font("Segoe UI", 9)
        dgvStock.ColumnHeadersDefaultCellStyle.Font = New Font("Segoe UI", 9)

        dgvStock.Columns("Movimiento").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgvStock.Columns("Fecha").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgvStock.Columns("Cantidad").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        dgvStock.Columns("Observaciones").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        dgvStock.Columns("Almacen").Visible = False


        If _idAlmacen = -1 Then
            dgvStock.Columns("Almacen").Visible = False
        End If


        dgvStock.Columns("CantidadNum").Visible = False
        dgvStock.Columns("Kilos").Visible = False
        dgvStock.Columns("Litros").Visible = False
        dgvStock.Columns("Tipo").Visible = False
        dgvStock.Columns("idAlmacen").Visible = False

        ' Only elaborated articles show the client/event column, and only when the query returns
        ' it.
        If _idTipoArticulo = modGlobal.TiposArticulos.Elaboracion Then
            If dgvStock.Columns("Cliente / Evento") IsNot Nothing Then
                dgvStock.Columns("Cliente / Evento").Visible = True
                dgvStock.Columns("Cliente / Evento").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            End If
        Else
        End If

        'Calculamos el primer y último movimiento para establecer su valor por defecto
        Dim d1 As DateTime = DateTime.Now
        ' d1 starts at now and d2 at a 1900 sentinel so that any real date replaces them; with no
        ' rows both end as now. Example: movements from ten days ago and three days ago give a
        ' range from ten days ago to three days ago.
        Dim d2 As DateTime = #1/1/1900#
        For Each row As DataGridViewRow In dgvStock.Rows

            If CDate(row.Cells("Fecha").Value) < d1 Then
                d1 = CDate(row.Cells("Fecha").Value)
            End If

            If CDate(row.Cells("Fecha").Value) > d2 Then
                d2 = CDate(row.Cells("Fecha").Value)
            End If

        Next

        If d2 = #1/1/1900# Then
            d2 = DateTime.Now
        End If

        ' The flag keeps the ValueChanged handlers from filtering here, so a fresh load shows
        ' every movement rather than a date-filtered view.
        cambioFechaManual = True
        dtMin.Value = d1
        dtMax.Value = d2
        cambioFechaManual = False


        'Obre stock
        CalculaStock()

        'Re-ajustamos el tamaño de la columna
        For Each Columna As DataGridViewColumn In dgvStock.Columns
            ' Every visible column is set to fill first, then the three short columns go back to
            ' fitting their content, so Observaciones and any other visible columns share the
            ' leftover width.
            If Columna.Visible Then Columna.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Next
        'Ajustamos
        dgvStock.Columns("Movimiento").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgvStock.Columns("Fecha").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgvStock.Columns("Cantidad").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

    End Sub

    ''' <summary>
    ''' Sums dgvStock2 into the general total and dt into the selected warehouse's total. Each row
    ''' adds CantidadNum as it is for 'Unitario', times Litros for 'Volumen' and times Kilos for
    ''' 'Peso'; other types are skipped. Only the first non-zero of units, litres and kilos is
    ''' shown, in that order. Example: Volumen rows (CantidadNum 3, Litros 1.5) and (-1, 1.5) give
    ''' 4.5 - 1.5 = 3, shown as 3 litros with two decimals.
    ''' </summary>
    Private Sub CalculaStock()
        Unidades = 0
        Volumen = 0
        Peso = 0

        Dim tipo As String

        For Each dr As DataGridViewRow In dgvStock2.Rows

            tipo = dr.Cells("Tipo").Value.ToString

            Select Case tipo

                Case "Unitario"
                    Unidades = Unidades + CInt(dr.Cells("CantidadNum").Value)
                Case "Volumen"
                    Volumen = Volumen + (CDec(dr.Cells("CantidadNum").Value) * CDec(dr.Cells("Litros").Value))
                Case "Peso"
                    Peso = Peso + (CDec(dr.Cells("CantidadNum").Value) * CDec(dr.Cells("Kilos").Value))
            End Select

        Next dr

        If Unidades <> 0 Then
            txtStockGeneral.Text = String.Format("{0} unidades", Unidades)
            ' lbQueTraspaso names the unit for the transfer panel; when all three sums are zero it
            ' keeps its previous text.
            lbQueTraspaso.Text = "unidades al almacen..."
        Else
            If Volumen <> 0 Then
                txtStockGeneral.Text = String.Format("{0} litros", FormatNumber(Volumen, 2))
                lbQueTraspaso.Text = "litros al almacen..."
            Else
                If Peso <> 0 Then
                    txtStockGeneral.Text = String.Format("{0} kilos", FormatNumber(Peso, 2))
                    lbQueTraspaso.Text = "kilos al almacen..."
                Else
                    txtStockGeneral.Text = "0"
                End If
            End If
        End If

        ' From here on the three fields hold the selected warehouse's totals. This pass reads dt
        ' rows directly rather than the grid, so date or movement filters on dv never change it.
        Unidades = 0
        Volumen = 0
        Peso = 0

        For Each dr As DataRow In dt.Rows

            tipo = dr.Item("Tipo").ToString

            Select Case tipo

                Case "Unitario"
                    Unidades = Unidades + CInt(dr.Item("CantidadNum"))
                Case "Volumen"
                    Volumen = Volumen + (CDec(dr.Item("CantidadNum")) * CDec(dr.Item("Litros")))
                Case "Peso"
                    Peso = Peso + (CDec(dr.Item("CantidadNum")) * CDec(dr.Item("Kilos")))
            End Select

        Next dr
        ' The first list entry is treated as the neutral choice with no specific warehouse.
        If cboAlmacen.SelectedIndex > 0 Then 'Si hay algún almacen concreto
            If Unidades <> 0 Then
                txtStock.Text = String.Format("{0} unidades", Unidades)
            Else
                If Volumen <> 0 Then
                    txtStock.Text = String.Format("{0} litros", FormatNumber(Volumen, 2))
                Else
                    If Peso <> 0 Then
                        txtStock.Text = String.Format("{0} kilos", FormatNumber(Peso, 2))
                    Else
                        txtStock.Text = "0"
                    End If
                End If
            End If
        Else 'Si es neutro, no ponemos nada en almacén, ya que deshabilitamos la posibilidad de hacer traspasos
            txtStock.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Items are ArticuloEstocable objects added one by one rather than bound, which is why the
    ''' handler and Start cast SelectedItem and walk Items.
    ''' </summary>
    Private Sub LoadArticulos()
        cboArticulos.Items.Clear()
        Dim dt As DataTable = db.GetArticulosParaStock
        For Each dr As DataRow In dt.Rows
            cboArticulos.Items.Add(New ArticuloEstocable(dr.Item("id"), dr.Item("idFormato"), dr.Item("Descripcion").ToString, dr.Item("Clasificacion").ToString, dr.Item("Foto")))
        Next
    End Sub
    ''' <summary>
    ''' Binds two warehouse lists from different GetAlmacenes queries: cboAlmacen is the current
    ''' warehouse and transfer origin, and cboAlmacenes2 is the transfer destination. Both are
    ''' unbound first and use 'id' as value, which the handlers read through DataRowView.
    ''' </summary>
    Private Sub LoadAlmacenes()

        cboAlmacen.DataSource = Nothing
        cboAlmacenes2.DataSource = Nothing

        Dim dt As DataTable = db.GetAlmacenes(True, False)
        Dim dt2 As DataTable = db.GetAlmacenes(False, False)
        cboAlmacen.DataSource = dt
        cboAlmacen.DisplayMember = "Nombre"
        cboAlmacen.ValueMember = "id"


        cboAlmacenes2.DataSource = dt2
        cboAlmacenes2.DisplayMember = "Nombre"
        cboAlmacenes2.ValueMember = "id"

    End Sub
    ''' <summary>
    ''' Supplies the unit format id that btnGuardar_Click stores with a manual movement.
    ''' </summary>
    Private Sub LoadFormatos()

        cboFormato.DataSource = Nothing

        Dim dt As DataTable = db.GetFormatos
        cboFormato.DataSource = dt
        cboFormato.DisplayMember = "Formato"
        cboFormato.ValueMember = "id"


    End Sub

    ''' <summary>
    ''' Once NewForm returns, Start rebuilds all three lists and reselects the current article.
    ''' </summary>
    Private Sub btnAlmacenes_Click(sender As System.Object, e As System.EventArgs) Handles btnAlmacenes.Click
        'Llamamos al formulario modal para añadir almacenes
        Dim frm As Form = NewForm(Me, Formulario.frmAlmacenes, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0, False, 1, 0, False, "", "")

        'Recargamos los almacenes si hubiera alguno repetido
        Start()

    End Sub

    ''' <summary>
    ''' Same pattern as the warehouse button, opening the article form instead.
    ''' </summary>
    Private Sub btnNuevoArticulo_Click(sender As System.Object, e As System.EventArgs) Handles btnNuevoArticulo.Click
        'Llamamos al formulario modal para añadir articulos
        Dim frm As Form = NewForm(Me, Formulario.frmArticulo, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0, False, 1, 0, False, "", "")

        'Recargamos los almacenes si hubiera alguno repetido
        Start()

    End Sub

    ''' <summary>
    ''' Moves stock from cboAlmacen to cboAlmacenes2 by writing two 'Traspaso' movements, the amount
    ''' into the destination and minus the amount out of the origin, both carrying the origin and
    ''' destination ids. The first positive of Unidades, Volumen and Peso, in that order, picks the
    ''' branch and caps the amount, and each branch passes its own fixed format id (1, 7 or 6).
    ''' Example: with 10 units available, typing 4 writes +4 and -4, while typing 12 shows the
    ''' error.
    ''' </summary>
    Private Sub btTraspasarStock_Click(sender As System.Object, e As System.EventArgs) Handles btTraspasarStock.Click

        ' An origin with id -1 is refused here.
        If cboAlmacen.SelectedItem IsNot Nothing AndAlso CType(cboAlmacen.SelectedItem, DataRowView).Row.Item("id") > -1 AndAlso cboAlmacenes2.SelectedItem IsNot Nothing Then

            If CType(cboAlmacen.SelectedItem, DataRowView).Row.Item("id") <> CType(cboAlmacenes2.SelectedItem, DataRowView).Row.Item("id") Then 'Descartamos que se trate de dos almacenes iguales

                ' IsNumeric accepts decimals, but the units branch converts with CInt, so 2.6 is
                ' compared and stored as 3.
                If IsNumeric(txtUnidadesTraspaso.Text) Then 'Que la cantidad a traspasar sea numérica

                    'Realizamos operaciones para cada uno de los tres tipos de cantidades

                    If Unidades > 0 Then
                        If CInt(txtUnidadesTraspaso.Text) <= Unidades Then
                            db.InsertStock(CType(cboArticulos.SelectedItem, ArticuloEstocable).idArticulo, CType(cboArticulos.SelectedItem, ArticuloEstocable).idArticuloFormato, CInt(txtUnidadesTraspaso.Text), 1, CType(cboAlmacenes2.SelectedItem, DataRowView).Row.Item("id"), txtObservacionesTraspaso.Text, modGlobal.UsuarioLogueado.ID, CType(cboAlmacen.SelectedItem, DataRowView).Row.Item("id"), CType(cboAlmacenes2.SelectedItem, DataRowView).Row.Item("id"), "Traspaso", Nothing, Nothing, "", False, 0)
                            db.InsertStock(CType(cboArticulos.SelectedItem, ArticuloEstocable).idArticulo, CType(cboArticulos.SelectedItem, ArticuloEstocable).idArticuloFormato, -1 * CInt(txtUnidadesTraspaso.Text), 1, CType(cboAlmacen.SelectedItem, DataRowView).Row.Item("id"), txtObservacionesTraspaso.Text, modGlobal.UsuarioLogueado.ID, CType(cboAlmacen.SelectedItem, DataRowView).Row.Item("id"), CType(cboAlmacenes2.SelectedItem, DataRowView).Row.Item("id"), "Traspaso", Nothing, Nothing, "", False, 0)
                            txtUnidadesTraspaso.Clear()
                            txtObservacionesTraspaso.Clear()
                            LoadStock()
                            pnlTraspaso.Visible = False
                            pnlTraspaso.SendToBack()
                            HideKeyboard()
                        Else
                            MessageBox.Show("La cantidad a traspasar tiene que ser menor o igual que el stock disponible", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Else
                        If Volumen > 0 Then

                            If CDec(txtUnidadesTraspaso.Text) <= Volumen Then
                                db.InsertStock(CType(cboArticulos.SelectedItem, ArticuloEstocable).idArticulo, CType(cboArticulos.SelectedItem, ArticuloEstocable).idArticuloFormato, CDec(txtUnidadesTraspaso.Text), 7, CType(cboAlmacenes2.SelectedItem, DataRowView).Row.Item("id"), txtObservacionesTraspaso.Text, modGlobal.UsuarioLogueado.ID, CType(cboAlmacen.SelectedItem, DataRowView).Row.Item("id"), CType(cboAlmacenes2.SelectedItem, DataRowView).Row.Item("id"), "Traspaso", Nothing, Nothing, "", False, 0)
                                db.InsertStock(CType(cboArticulos.SelectedItem, ArticuloEstocable).idArticulo, CType(cboArticulos.SelectedItem, ArticuloEstocable).idArticuloFormato, -1 * CDec(txtUnidadesTraspaso.Text), 7, CType(cboAlmacen.SelectedItem, DataRowView).Row.Item("id"), txtObservacionesTraspaso.Text, modGlobal.UsuarioLogueado.ID, CType(cboAlmacen.SelectedItem, DataRowView).Row.Item("id"), CType(cboAlmacenes2.SelectedItem, DataRowView).Row.Item("id"), "Traspaso", Nothing, Nothing, "", False, 0)
                                txtUnidadesTraspaso.Clear()
                                txtObservacionesTraspaso.Clear()
                                LoadStock()
                                pnlTraspaso.Visible = False
                                pnlTraspaso.SendToBack()
                                HideKeyboard()
                            Else
                                MessageBox.Show("La cantidad a traspasar tiene que ser menor o igual que el stock disponible", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        Else
                            ' When none of the three totals is positive, nothing is written and no
                            ' message is shown.
                            If Peso > 0 Then
                                If CDec(txtUnidadesTraspaso.Text) <= Peso Then
                                    db.InsertStock(CType(cboArticulos.SelectedItem, ArticuloEstocable).idArticulo, CType(cboArticulos.SelectedItem, ArticuloEstocable).idArticuloFormato, CDec(txtUnidadesTraspaso.Text), 6, CType(cboAlmacenes2.SelectedItem, DataRowView).Row.Item("id"), txtObservacionesTraspaso.Text, modGlobal.UsuarioLogueado.ID, CType(cboAlmacen.SelectedItem, DataRowView).Row.Item("id"), CType(cboAlmacenes2.SelectedItem, DataRowView).Row.Item("id"), "Traspaso", Nothing, Nothing, "", False, 0)
                                    db.InsertStock(CType(cboArticulos.SelectedItem, ArticuloEstocable).idArticulo, CType(cboArticulos.SelectedItem, ArticuloEstocable).idArticuloFormato, -1 * CDec(txtUnidadesTraspaso.Text), 6, CType(cboAlmacen.SelectedItem, DataRowView).Row.Item("id"), txtObservacionesTraspaso.Text, modGlobal.UsuarioLogueado.ID, CType(cboAlmacen.SelectedItem, DataRowView).Row.Item("id"), CType(cboAlmacenes2.SelectedItem, DataRowView).Row.Item("id"), "Traspaso", Nothing, Nothing, "", False, 0)
                                    txtUnidadesTraspaso.Clear()
                                    txtObservacionesTraspaso.Clear()
                                    LoadStock()
                                    pnlTraspaso.Visible = False
                                    pnlTraspaso.SendToBack()
                                    HideKeyboard()
                                Else
                                    MessageBox.Show("La cantidad a traspasar tiene que ser menor o igual que el stock disponible", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                End If
                            End If
                        End If
                    End If
                Else
                    MessageBox.Show("La cantidad a traspasar tiene que ser numérica", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Else
                MessageBox.Show("Los almacenes de origen y destino son iguales", "Seleccione los almacenes", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        Else
            MessageBox.Show("Debe seleccionar un almacén de origen y otro de destino", "Seleccione los almacenes", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    ''' <summary>
    ''' Opens the minimum-stock form with the current article and format ids.
    ''' </summary>
    Private Sub btnMinimos_Click(sender As System.Object, e As System.EventArgs) Handles btnMinimos.Click
        'Llamamos al formulario modal para fijar los mínimos de stock
        Dim frm As Form = NewForm(Me, Formulario.frmStockMinimos, _idArticulo, _idArticuloFormato, 0, Nothing, Nothing, "", "", Nothing, 0, False, 1, 0, False, "", "")

    End Sub

    ''' <summary>
    ''' Sets up the shared entry panel for a manual entry, with sign +1 and movement text 'Entrada
    ''' Manual'. The elaboration date and option fields are hidden, but btnGuardar still sends their
    ''' values.
    ''' </summary>
    Private Sub btEntrada_Click(sender As System.Object, e As System.EventArgs) Handles btEntrada.Click
        Multiplicador = 1
        Movimiento = "Entrada Manual"
        dtCaducidad.Visible = False
        lbCaducidad.Visible = False
        dtElaboracion.Visible = False
        lbElaboracion.Visible = False
        optEncargo.Visible = False
        optLocal.Visible = False
        pnlEntradaManual.Visible = True
        pnlEntradaManual.BringToFront()
        ShowKeyboard()

    End Sub

    ''' <summary>
    ''' Closes the entry panel without saving; typed values stay for the next time it opens.
    ''' </summary>
    Private Sub btCancel_Click(sender As System.Object, e As System.EventArgs) Handles btCancel.Click
        pnlEntradaManual.Visible = False
        pnlEntradaManual.SendToBack()
        HideKeyboard()
    End Sub

    ''' <summary>
    ''' Cancel button of the transfer panel; nothing is written.
    ''' </summary>
    Private Sub BotonAzul1_Click(sender As System.Object, e As System.EventArgs) Handles BotonAzul1.Click
        pnlTraspaso.Visible = False
        pnlTraspaso.SendToBack()
        HideKeyboard()
    End Sub

    ''' <summary>
    ''' Opens the transfer panel; its amount is checked against the totals computed when the stock
    ''' was last loaded.
    ''' </summary>
    Private Sub btTraspaso_Click(sender As System.Object, e As System.EventArgs) Handles btTraspaso.Click
        pnlTraspaso.Visible = True
        pnlTraspaso.BringToFront()
        ShowKeyboard()
    End Sub


    ''' <summary>
    ''' Re-filters by date when the user changes the range; skipped while LoadStock sets the
    ''' pickers.
    ''' </summary>
    Private Sub dtMin_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtMin.ValueChanged
        If cambioFechaManual = False Then
            Filter()
        End If

    End Sub

    Private Sub dtMax_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtMax.ValueChanged
        If cambioFechaManual = False Then
            Filter()
        End If

    End Sub


    Private Sub chkTraspaso_CheckedChanged(sender As System.Object, e As System.EventArgs)
        Filter()
    End Sub

    Private Sub chkManual_CheckedChanged(sender As System.Object, e As System.EventArgs)
        Filter()

    End Sub

    Private Sub chkCompra_CheckedChanged(sender As System.Object, e As System.EventArgs)
        Filter()

    End Sub

    ''' <summary>
    ''' Builds a RowFilter that keeps dv rows dated from the start of the dtMin day to 23:59:59 of
    ''' the dtMax day, comparing Fecha with the formatted text. Assigning RowFilter replaces any
    ''' movement-type filter set by the view buttons, and they replace this one in turn; the totals
    ''' are not affected.
    ''' </summary>
    Private Sub Filter()
        Dim ListaFecha As String

        ListaFecha = String.Format("(Fecha > '{0}' AND Fecha < '{1}')", dtMin.Value.ToString("yyyy-MM-dd 00:00:00"), dtMax.Value.ToString("yyyy-MM-dd 23:59:59"))

        If dv IsNot Nothing Then
            dv.RowFilter = ListaFecha
        End If
    End Sub


    Private Sub chkElaboracion_CheckedChanged(sender As System.Object, e As System.EventArgs)
        Filter()
    End Sub


    ''' <summary>
    ''' Opens the entry panel for an elaboration with sign +1. The movement text 'Elaboración' makes
    ''' btnGuardar also call RetiraStock, and the date, lot and local/order fields sent with it are
    ''' shown.
    ''' </summary>
    Private Sub btElaboración_Click(sender As System.Object, e As System.EventArgs) Handles btElaboracion.Click
        Multiplicador = 1
        Movimiento = "Elaboración"
        dtCaducidad.Visible = True
        lbCaducidad.Visible = True
        dtElaboracion.Visible = True
        lbElaboracion.Visible = True
        optEncargo.Visible = True
        optLocal.Visible = True
        pnlEntradaManual.Visible = True
        pnlEntradaManual.BringToFront()
        ShowKeyboard()

    End Sub

    ''' <summary>
    ''' Handles btSalida: sign -1 and movement text 'Salida manual', the text the btSalidas filter
    ''' looks for.
    ''' </summary>
    Private Sub BotonAzul4_Click(sender As System.Object, e As System.EventArgs) Handles btSalida.Click
        Multiplicador = -1
        Movimiento = "Salida manual"
        dtCaducidad.Visible = False
        lbCaducidad.Visible = False
        dtElaboracion.Visible = False
        lbElaboracion.Visible = False
        optEncargo.Visible = False
        optLocal.Visible = False
        pnlEntradaManual.Visible = True
        pnlEntradaManual.BringToFront()
        ShowKeyboard()

    End Sub

    Private Sub btBajos_Click(sender As System.Object, e As System.EventArgs)
        Dim frm As Form = NewForm(Me, Formulario.frmStockBajo, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0, False, 1, 0, False, "", "")
    End Sub

    Private Sub frmStock_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' Uses the type passed to the constructor, or the one set when Start selected an article.
        SetTitle()

        ' This must run before any ShowKeyboard, because it saves the designer size and position
        ' that ShowKeyboard restores. It runs before SetButtons hides buttons: a hidden anchored
        ' button is not moved when the panel shrinks (Mono) and would reappear behind the grid.
        HideKeyboard()
        SetButtons()
        CompruebaPermisosBoton(Permisos.Almacenes, Me.btnAlmacenes, "", "")
        CompruebaPermisosBoton(Permisos.Articulos, Me.btnNuevoArticulo, "", "")

    End Sub

    ''' <summary>
    ''' Shows and labels the movement and view buttons for the current article type. Kit leaves the
    ''' labels and the two view buttons as they were, and Menu or any other code changes nothing.
    ''' bt5_Click reads btRecibidosEncargos.Text to choose its filter, so these labels must match
    ''' the strings compared there.
    ''' </summary>
    Private Sub SetButtons()

        Select Case _idTipoArticulo
            Case modGlobal.TiposArticulos.VentaDirecta
                btSalidas.Text = "Ver salidas manuales"
                btRecibidosEncargos.Text = "Ver compras"
                btRecibidosEncargos.Visible = True
                btRecibidosConsumo.Visible = False
                btEntrada.Visible = True
                btSalida.Visible = True
                btElaboracion.Visible = False
                btVerElaboraciones.Visible = False
            Case modGlobal.TiposArticulos.Consumo
                btSalidas.Text = "Ver salidas manuales"
                btRecibidosEncargos.Text = "Ver compras"
                btRecibidosEncargos.Visible = True
                btRecibidosConsumo.Visible = False
                btEntrada.Visible = True
                btSalida.Visible = True
                btElaboracion.Visible = False
                btVerElaboraciones.Visible = False
            Case modGlobal.TiposArticulos.Kit
                btEntrada.Visible = True
                btSalida.Visible = True
                btElaboracion.Visible = False
                btVerElaboraciones.Visible = False
            Case modGlobal.TiposArticulos.KitConStock
                btSalidas.Text = "Ver salidas manuales"
                btRecibidosEncargos.Visible = True
                btRecibidosEncargos.Text = "Ver pedidos recibidos"
                btRecibidosConsumo.Visible = False
                btEntrada.Visible = False
                btSalida.Visible = False
                btElaboracion.Visible = False
                btVerElaboraciones.Visible = False
            Case modGlobal.TiposArticulos.Elaboracion
                btSalidas.Text = "Ver salidas manuales"
                btRecibidosEncargos.Text = "Ver pedidos recibidos (Encargos)"
                btRecibidosConsumo.Text = "Ver pedidos recibidos (Local)"
                btRecibidosEncargos.Visible = True
                btRecibidosConsumo.Visible = True
                btEntrada.Visible = False
                btSalida.Visible = False
                ' As the selection handler decides: Load calls this again after it.
                btElaboracion.Visible = _idArticuloFormato > 0
                btVerElaboraciones.Visible = True
            Case modGlobal.TiposArticulos.Menu

        End Select


    End Sub

    ''' <summary>
    ''' Opens the entry panel like the exit button, with sign -1, but stores the movement text
    ''' 'Manual' and does not call ShowKeyboard.
    ''' </summary>
    Private Sub btSalida2_Click(sender As System.Object, e As System.EventArgs) Handles btSalida2.Click
        Multiplicador = -1
        Movimiento = "Manual"
        dtCaducidad.Visible = False
        lbCaducidad.Visible = False
        dtElaboracion.Visible = False
        lbElaboracion.Visible = False
        optEncargo.Visible = False
        optLocal.Visible = False
        pnlEntradaManual.Visible = True
        pnlEntradaManual.BringToFront()
    End Sub

    Private Sub btTraspasos_Click(sender As System.Object, e As System.EventArgs) Handles btTraspasos.Click
        ' dv exists only after the first LoadStock: until an article is chosen, these filter
        ' buttons do nothing.
        If dv Is Nothing Then Exit Sub
        dv.RowFilter = "Movimiento = 'Traspaso'"
    End Sub

    ''' <summary>
    ''' Shows only movements stored as 'Salida manual'.
    ''' </summary>
    Private Sub bt2_Click(sender As System.Object, e As System.EventArgs) Handles btSalidas.Click
        If dv Is Nothing Then Exit Sub
        dv.RowFilter = "Movimiento = 'Salida manual'"
    End Sub

    ''' <summary>
    ''' Chooses the filter from the label SetButtons gave the button. The encargo label or 'Ver
    ''' compras' each map to their own movement; any other label, 'Ver pedidos recibidos' included,
    ''' maps to 'Pedido recibido'.
    ''' </summary>
    Private Sub bt5_Click(sender As System.Object, e As System.EventArgs) Handles btRecibidosEncargos.Click
        If dv Is Nothing Then Exit Sub
        If btRecibidosEncargos.Text = "Ver pedidos recibidos (Encargos)" Then
            dv.RowFilter = "Movimiento = 'Pedido recibido (Encargo)'"
        Else
            If btRecibidosEncargos.Text = "Ver compras" Then
                dv.RowFilter = "Movimiento = 'Compra'"
            Else
                dv.RowFilter = "Movimiento = 'Pedido recibido'"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows only movements of orders received for local consumption.
    ''' </summary>
    Private Sub bt6_Click(sender As System.Object, e As System.EventArgs) Handles btRecibidosConsumo.Click
        If dv Is Nothing Then Exit Sub
        dv.RowFilter = "Movimiento = 'Pedido recibido (Local)'"
    End Sub

    ''' <summary>
    ''' Saves the keyboard's position and height and Panel1's height, then parks the keyboard at the
    ''' form's bottom edge with zero height and stretches Panel1 to 45 pixels above the bottom. Each
    ''' call overwrites the saved values, so two calls without ShowKeyboard between them would save
    ''' the collapsed layout. Example: a form height of 800 and Panel1.Top of 100 give Panel1 a
    ''' height of 655.
    ''' </summary>
    Private Sub HideKeyboard()

        KeyboardLocation = Teclado.Location
        KeyboardHeight = Teclado.Height
        PanelHeight = Panel1.Height

        Teclado.Top = Me.Height
        Teclado.Height = 0
        Panel1.Height = Me.Height - Panel1.Top - 45

    End Sub

    ''' <summary>
    ''' Restores exactly what the last HideKeyboard call saved.
    ''' </summary>
    Private Sub ShowKeyboard()

        Teclado.Height = KeyboardHeight
        Teclado.Location = KeyboardLocation
        Panel1.Height = PanelHeight

    End Sub

    ''' <summary>
    ''' Shows only sales; like the other view buttons, this replaces the date filter.
    ''' </summary>
    Private Sub btVerVentas_Click(sender As System.Object, e As System.EventArgs) Handles btVerVentas.Click
        If dv Is Nothing Then Exit Sub
        dv.RowFilter = "Movimiento = 'Venta'"
    End Sub

    ''' <summary>
    ''' Shows only the ingredient withdrawals that RetiraStock writes.
    ''' </summary>
    Private Sub btVerElaboraciones_Click(sender As System.Object, e As System.EventArgs) Handles btVerElaboraciones.Click
        If dv Is Nothing Then Exit Sub
        dv.RowFilter = "Movimiento = 'Elaboración Pedido'"
    End Sub
End Class
