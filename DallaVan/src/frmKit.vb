' Lets a user edit the ingredient rows of one kit article, see the cost of making a chosen number
' of units, print an order sheet and register an order. The constructor fetches the lookup tables
' once, and the Load handler builds one IngredienteKit row control per stored ingredient plus a
' blank row for a new entry. Each row raises Guardar or Borrar; the form then writes through db,
' rebuilds the rows and calls RecalculaCoste. RecalculaCoste fills txtMateriaPrima with a
' plain-text list and its Tag with an HTML document. btImprimir hands that document to wb, and
' wb's DocumentCompleted handler opens the print preview.
Imports System.Runtime.InteropServices
Public Class frmKit
    ''' <summary>
    ''' Every db call in the form is keyed on this article identifier.
    ''' </summary>
    Dim _idArticulo As Integer
    ''' <summary>
    ''' Value 3 hides the delivery, warehouse, client, observation, print and order controls. Only
    ''' value 5 leaves the order-for-client checkbox visible.
    ''' </summary>
    Dim _tipoArticulo As Integer
    ''' <summary>
    ''' These lookup tables are passed unchanged to every IngredienteKit row, so rebuilding the rows
    ''' does not fetch them again.
    ''' </summary>
    Dim _ingredientes As DataTable
    Dim _unidades As DataTable
    ''' <summary>
    ''' RecalculaCoste uses these tariff rows only when exactly one row exists.
    ''' </summary>
    Dim _tarifas As DataTable
    ''' <summary>
    ''' Stays Nothing unless db.GetTemperatura returns exactly one row, and the printed header then
    ''' shows an empty value.
    ''' </summary>
    Dim _temperatura As String
    ''' <summary>
    ''' Starts empty so the HTML heading prints nothing when no single quantity row is returned.
    ''' </summary>
    Dim _cantidad As String = String.Empty
    ''' <summary>
    ''' Loads everything the form needs before Load runs, because the rows built in Load need
    ''' _ingredientes and _unidades and the cost code needs _tarifas.
    ''' </summary>
    Public Sub New(ByVal idArticulo As Integer, ByVal TipoArticulo As Integer)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _idArticulo = idArticulo
        _ingredientes = db.GetIngredientesParaKit(_idArticulo)
        _unidades = db.GetFormatos()
        _tarifas = db.GetTarifas(_idArticulo)
        _tipoArticulo = TipoArticulo
        ' With type 3, only the ingredient list and the cost calculation remain on screen.
        If _tipoArticulo = 3 Then
            Etiqueta9.Visible = False
            Etiqueta11.Visible = False
            dtFecha.Visible = False
            cboHora.Visible = False
            cboMinutos.Visible = False
            Etiqueta10.Visible = False
            Etiqueta12.Visible = False
            lbClienteEvento.Visible = False
            cboAlmacen.Visible = False
            cboAlmacen2.Visible = False
            chkEncargo.Visible = False
            Etiqueta8.Visible = False
            txtObservaciones.Visible = False
            btImprimir.Visible = False
            btPedido.Visible = False
        End If
        ' Prevents choosing a delivery date earlier than the moment the form was created.
        dtFecha.MinDate = Date.Now
        Dim dtTemperatura As DataTable = db.GetTemperatura(idArticulo)
        ' Zero or several rows leave _temperatura unset rather than picking one.
        If dtTemperatura.Rows.Count = 1 Then
            _temperatura = dtTemperatura.Rows(0)("Temperatura").ToString
        End If
        Dim dtCantidad As DataTable = db.GetCantidad(_idArticulo)
        If dtCantidad.Rows.Count = 1 Then
            _cantidad = dtCantidad.Rows(0)("Cantidad").ToString
        End If
        ' Runs after the type-3 block. For every type except 5, the checkbox is also unchecked, so
        ' the header and the order are treated as a local sale.
        If _tipoArticulo = 5 Then
            chkEncargo.Visible = True
        Else
            chkEncargo.Checked = False
            chkEncargo.Visible = False
        End If
        CargaAlmacenes()
    End Sub
    ''' <summary>
    ''' Fetches two separate tables so that each combo has its own data source. If both combos were
    ''' bound to the same DataTable, they would share one currency manager, and choosing a warehouse
    ''' in one would move the other.
    ''' </summary>
    Private Sub CargaAlmacenes()
        Dim dtAlmacenes As DataTable = db.GetAlmacenes(False, True)
        Dim dtAlmacenes2 As DataTable = db.GetAlmacenes(False, True)
        cboAlmacen.DataSource = dtAlmacenes
        cboAlmacen.DisplayMember = "Nombre"
        cboAlmacen.ValueMember = "id"
        ' Leaves both combos unselected so the user must pick. btPedido refuses to register an
        ' order while SelectedItem is Nothing.
        cboAlmacen.SelectedIndex = -1

        cboAlmacen2.DataSource = dtAlmacenes2
        cboAlmacen2.DisplayMember = "Nombre"
        cboAlmacen2.ValueMember = "id"
        cboAlmacen2.SelectedIndex = -1
    End Sub
    ''' <summary>
    ''' Rebuilds the panel from db.GetIngredientesKit. It detaches the old rows, creates one row per
    ''' record with a running position index ub, and appends an empty row for entering a new
    ''' ingredient. For example, three stored ingredients give rows 0, 1 and 2, plus blank row 3.
    ''' </summary>
    Private Sub CargaIngredientes()
        ' Copies the current rows into an array before Clear, because after Clear the collection
        ' no longer holds them and they could not be disposed.
        Dim anteriores(pnlIngredientes.Controls.Count - 1) As Control
        pnlIngredientes.Controls.CopyTo(anteriores, 0)
        pnlIngredientes.Controls.Clear()
        ' The previous rows are disposed once the current event has finished, because the row
        ' that raised it may still be running its own code.
        If anteriores.Length > 0 Then
            ' The array is wrapped in an Object array so that BeginInvoke passes it as the single
            ' argument of LiberaControles instead of spreading its elements as separate arguments.
            Me.BeginInvoke(New Action(Of Control())(AddressOf LiberaControles), New Object() {anteriores})
        End If
        Dim dtIngredientes As DataTable = db.GetIngredientesKit(_idArticulo)
        Dim auxIngredienteKit As MisControles.IngredienteKit
        Dim ub As Integer = 0
        For Each dr As DataRow In dtIngredientes.Rows
            auxIngredienteKit = New MisControles.IngredienteKit(ub, _ingredientes, _unidades, dr("id"), dr("idIngrediente"), dr("idIngredienteFormato"), dr("Cantidad").ToString, dr("idFormato"), dr("idTipoIngrediente"), dr("CosteAdicional"))
            AddIngrediente(auxIngredienteKit)
            ub += 1
        Next
        ' The blank row has ID 0, so saving it makes GuardarIngrediente insert rather than update.
        auxIngredienteKit = New MisControles.IngredienteKit(ub, _ingredientes, _unidades, 0, 0, 0, "", -1, 0, 0)
        AddIngrediente(auxIngredienteKit)
    End Sub
    ''' <summary>
    ''' Runs later through BeginInvoke, on rows already removed from the panel.
    ''' </summary>
    Private Sub LiberaControles(ByVal controles As Control())
        For Each ctl As Control In controles
            ctl.Dispose()
        Next
    End Sub
    ''' <summary>
    ''' Handles a row's Guardar event; the sender is the row itself. A row with a positive ID was
    ''' loaded from stored data and is updated in place. Any other row is inserted, and the panel is
    ''' then rebuilt so the new ingredient appears with its stored values and a fresh blank row.
    ''' </summary>
    Private Sub GuardarIngrediente(ByVal sender As Object)
        Dim IngredienteKitActual As MisControles.IngredienteKit = CType(sender, MisControles.IngredienteKit)
        If IngredienteKitActual.ID > 0 Then
            db.UpdateIngredienteKit(IngredienteKitActual.ID, IngredienteKitActual.idIngrediente, IngredienteKitActual.idIngredienteFormato, IngredienteKitActual.Cantidad, IngredienteKitActual.Formato, IngredienteKitActual.Tipo, IngredienteKitActual.CosteAdicional)
            MessageBox.Show("Ingrediente modificado", "Ingrediente modificado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' The value returned by the insert becomes the row's ID.
            IngredienteKitActual.ID = db.InsertIngredienteKit(_idArticulo, IngredienteKitActual.idIngrediente, IngredienteKitActual.idIngredienteFormato, IngredienteKitActual.Cantidad, IngredienteKitActual.Formato, IngredienteKitActual.Tipo, IngredienteKitActual.CosteAdicional)
            Dim auxIngredienteKit As New MisControles.IngredienteKit(pnlIngredientes.Controls.Count, _ingredientes, _unidades, 0, 0, 0, "", -1, 0, 0)
            AddIngrediente(auxIngredienteKit)
            CargaIngredientes()
        End If
        ' Recalculates after either branch so the totals and the HTML reflect the change just
        ' saved.
        RecalculaCoste()
        IngredienteKitActual = Nothing
    End Sub
    ''' <summary>
    ''' Handles a row's Borrar event. The row that raised the event is among those removed by
    ''' CargaIngredientes, which is why that method defers their disposal.
    ''' </summary>
    Private Sub BorrarIngrediente(ByVal sender As Object)
        Dim IngredienteKitActual As MisControles.IngredienteKit = CType(sender, MisControles.IngredienteKit)
        db.DeleteIngredienteKit(IngredienteKitActual.ID)
        CargaIngredientes()
        RecalculaCoste()
        IngredienteKitActual = Nothing
    End Sub
    ''' <summary>
    ''' Subscribes the form to the new row's events, adds the row to the panel and sizes it to the
    ''' panel width minus 20. It then aligns widths: the first IngredienteKit in the collection sets
    ''' the width and every later one copies it. For example, in a 520-wide panel a new row gets
    ''' 500, but if the first row is 480 the new one is reset to 480.
    ''' </summary>
    Private Sub AddIngrediente(ByVal Ingrediente As MisControles.IngredienteKit)
        AddHandler Ingrediente.Guardar, AddressOf GuardarIngrediente
        AddHandler Ingrediente.Borrar, AddressOf BorrarIngrediente
        ' Scrolling back to the top before adding keeps the new row positioned relative to the top
        ' of the panel. ScrollControlIntoView then brings the row into view.
        pnlIngredientes.VerticalScroll.Value = 0
        pnlIngredientes.Controls.Add(Ingrediente)
        Ingrediente.Width = pnlIngredientes.Width - 20
        pnlIngredientes.ScrollControlIntoView(Ingrediente)
        Dim Ancho As Integer = 0
        For Each Ctl As Control In pnlIngredientes.Controls
            If TypeOf Ctl Is MisControles.IngredienteKit Then
                If Ancho = 0 Then
                    Ancho = Ctl.Width
                Else
                    Ctl.Width = Ancho
                End If
            End If
        Next
        ' Re-applies the panel layout after the widths were changed.
        pnlIngredientes.PerformLayout()
    End Sub
    Private Sub frmKit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        pnlIngredientes.AutoScrollMinSize = New Size(0, pnlIngredientes.Height + 1)
        CargaIngredientes()
        ' Preselects an hour and a minute so that the CInt conversions of cboHora.Text and
        ' cboMinutos.Text in RecalculaCoste and btPedido have a value to convert.
        cboHora.SelectedIndex = 21
        cboMinutos.SelectedIndex = 0
        ' Applies Segoe UI 8 and zero padding to every cell style of the grid so the four tariff
        ' rows stay compact.
        dgvRendimiento.DefaultCellStyle.Font = New Font("Segoe UI", 8)
        dgvRendimiento.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        dgvRendimiento.RowHeadersDefaultCellStyle.Font = New Font("Segoe UI", 8)
        dgvRendimiento.RowHeadersDefaultCellStyle.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        dgvRendimiento.RowsDefaultCellStyle.Font = New Font("Segoe UI", 8)
        dgvRendimiento.RowsDefaultCellStyle.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        dgvRendimiento.AlternatingRowsDefaultCellStyle.Font = New Font("Segoe UI", 8)
        dgvRendimiento.AlternatingRowsDefaultCellStyle.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        dgvRendimiento.ColumnHeadersDefaultCellStyle.Font = New Font("Segoe UI", 8)
        dgvRendimiento.ColumnHeadersDefaultCellStyle.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
    End Sub
    Private Sub Movimiento(sender As Object, e As System.Windows.Forms.ControlEventArgs) Handles pnlIngredientes.ControlAdded, pnlIngredientes.ControlRemoved
    End Sub
    ''' <summary>
    ''' Adds up the cost of saved type-1 rows and appends a text line and an HTML row for each
    ''' composite ingredient. Simple ingredients are priced per kilo, per litre or per unit, in that
    ''' order of preference. A composite ingredient takes the share of its elaboration cost that its
    ''' used amount represents of the initial amount.
    ''' </summary>
    Private Sub CalculoCosteArticuloCompleto()
        Dim acumuladoCoste As Decimal = 0
        ' The typed loop variable casts every control in the panel to IngredienteKit, so the panel
        ' must hold only such rows.
        For Each auxIngrediente As MisControles.IngredienteKit In pnlIngredientes.Controls
            ' Only saved rows count. The blank row has ID 0 and is skipped.
            If auxIngrediente.ID > 0 Then
                If auxIngrediente.Tipo = 1 Then
                    'Artículo simple
                    If auxIngrediente.idIngredienteFormato = 0 Then
                        'Usa ingrediente simple
                        If auxIngrediente.Kilos > 0 Then
                            ' For example, Cantidad 3, Kilos 0.25 and PrecioKilo 8 give 3 × 0.25 ×
                            ' 8 = 6.
                            acumuladoCoste += auxIngrediente.Cantidad * auxIngrediente.Kilos * auxIngrediente.PrecioKilo
                        ElseIf auxIngrediente.Litros > 0 Then
                            acumuladoCoste += auxIngrediente.Cantidad * auxIngrediente.Litros * auxIngrediente.PrecioLitro
                        Else
                            acumuladoCoste += auxIngrediente.Cantidad * auxIngrediente.PrecioUnidad
                        End If
                    Else
                        'Usa ingrediente compuesto
                        If auxIngrediente.Kilos > 0 Then
                            'Este articulo compuesto lleva kilos
                            Dim kilosInicial As Decimal = db.GetKilosInicialArticulo(auxIngrediente.idIngredienteFormato)

                            'Si el artículo lleva kilos calculamos el coste del artículo que lleva kilos
                            'Coste del producto original
                            Dim CosteElaboracion As Decimal = 0
                            CosteElaboracion = db.GetCosteElaboracionKit(auxIngrediente.idIngredienteFormato)

                            'Los kilos del producto que uso... 
                            Dim kilosUso As Decimal = auxIngrediente.Cantidad * auxIngrediente.Kilos
                            ' For example, Cantidad 2 and Kilos 0.5 give kilosUso 1; with
                            ' CosteElaboracion 12 and kilosInicial 3, the cost is 1 × 12 / 3 = 4.
                            Dim costeKilosUso As Decimal = (kilosUso * CosteElaboracion) / kilosInicial
                            acumuladoCoste += costeKilosUso
                            ' The displayed amount covers all units, and CInt throws if
                            ' txtUnidades holds no number. Below one kilo the amount is shown in
                            ' grams, so 0.4 becomes 400 gramos.
                            Dim kilosuso_real As Decimal = auxIngrediente.Cantidad * auxIngrediente.Kilos * CInt(txtUnidades.Text)
                            Dim kilosuso_real_formato As String = "gramos"
                            If kilosuso_real >= 1 Then
                                kilosuso_real_formato = "kilos"
                            Else
                                kilosuso_real = kilosuso_real * 1000
                            End If
                            ' Placeholder {3} is the line break and comes last, so each entry ends
                            ' its own line. Placeholder {4} is the cost for all units, rounded to
                            ' two decimals.
                            txtMateriaPrima.AppendText(String.Format("{0} {1} de {2} ({4}€){3}", kilosuso_real, kilosuso_real_formato, auxIngrediente.NombreIngrediente, vbCrLf, FormatNumber(costeKilosUso * CInt(txtUnidades.Text), 2)))
                            With txtMateriaPrima
                                ' The cost cell of the HTML row sits inside an HTML comment, so
                                ' the printout shows only the article and the amount.
                                .Tag += String.Format("<tr><td>{2}</td><td>{0} {1}</td><!--<td style=""text-align:right;"">{4}&euro;</td>--></tr>", kilosuso_real, kilosuso_real_formato, auxIngrediente.NombreIngrediente, vbCrLf, FormatNumber(costeKilosUso * CInt(txtUnidades.Text), 2))
                            End With
                        ElseIf auxIngrediente.Litros > 0 Then
                            'Este articulo compuesto lleva litros
                            Dim litrosInicial As Decimal = db.GetLitrosInicialArticulo(auxIngrediente.idIngredienteFormato)

                            'Si el artículo lleva litros calculamos el coste del artículo que lleva litros
                            'Coste del producto original
                            Dim CosteElaboracion As Decimal = 0
                            CosteElaboracion = db.GetCosteElaboracionKit(auxIngrediente.idIngredienteFormato)

                            'Los litros del producto que uso... 
                            Dim litrosUso As Decimal = auxIngrediente.Cantidad * auxIngrediente.Litros
                            Dim costeLitrosUso As Decimal = (litrosUso * CosteElaboracion) / litrosInicial
                            acumuladoCoste += costeLitrosUso
                            ' Below one litre the amount is shown in centilitres, so 0.25 becomes
                            ' 25 centilitros.
                            Dim litrosuso_real As Decimal = auxIngrediente.Cantidad * auxIngrediente.Litros * CInt(txtUnidades.Text)
                            Dim litrosuso_real_formato As String = "centilitros"
                            If litrosuso_real >= 1 Then
                                litrosuso_real_formato = "litros"
                            Else
                                litrosuso_real = litrosuso_real * 100
                            End If
                            txtMateriaPrima.AppendText(String.Format("{0} {1} de {2} ({4}€){3}", FormatNumber(litrosuso_real, 2), litrosuso_real_formato, auxIngrediente.NombreIngrediente, vbCrLf, FormatNumber(costeLitrosUso * CInt(txtUnidades.Text), 2)))
                            With txtMateriaPrima
                                .Tag += String.Format("<tr><td>{2}</td><td>{0} {1}</td><!--<td style=""text-align:right;"">{4}&euro;</td>--></tr>", FormatNumber(litrosuso_real, 2), litrosuso_real_formato, auxIngrediente.NombreIngrediente, vbCrLf, FormatNumber(costeLitrosUso * CInt(txtUnidades.Text), 2))
                            End With

                        Else
                            'Es un artículo compuesto de unidades
                            Dim unidadesInicial As Decimal = db.GetUnidadesInicialArticulo(auxIngrediente.idIngredienteFormato)

                            'Coste del producto original
                            Dim CosteElaboracion As Decimal = 0
                            ' Unlike the kilo and litre branches, this branch takes its cost from
                            ' db.GetCosteElaboracionSimple.
                            CosteElaboracion = db.GetCosteElaboracionSimple(auxIngrediente.idIngredienteFormato)

                            'Las unidades del producto que uso... 
                            Dim unidadesUso As Decimal = auxIngrediente.Cantidad
                            Dim costeKilosUso As Decimal = (unidadesUso * CosteElaboracion) / unidadesInicial
                            acumuladoCoste += costeKilosUso
                            Dim establon_real As Decimal = auxIngrediente.Cantidad * CInt(txtUnidades.Text)
                            Dim unidad As String = "unidad"
                            ' The label is singular for 1 or less and plural above 1.
                            If establon_real > 1 Then
                                unidad = "unidades"
                            End If
                            txtMateriaPrima.AppendText(String.Format("{0} {1} de {2} ({4}€){3}", FormatNumber(establon_real, 0), unidad, auxIngrediente.NombreIngrediente, vbCrLf, FormatNumber(costeKilosUso * CInt(txtUnidades.Text), 2)))
                            With txtMateriaPrima
                                .Tag += String.Format("<tr><td>{2}</td><td>{0} {1}</td><!--<td style=""text-align:right;"">{4}&euro;</td>--></tr>", FormatNumber(establon_real, 0), unidad, auxIngrediente.NombreIngrediente, vbCrLf, FormatNumber(costeKilosUso * CInt(txtUnidades.Text), 2))
                            End With
                        End If
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the cost text and the HTML document from scratch. It builds the header from the
    ''' form fields and adds one line per row of db.GetCosteElaboracionKitDetalle. It stores the
    ''' per-unit total through db.UpdateCosteElaboracion, then multiplies the total by the units for
    ''' display and for the tariff margin grid.
    ''' </summary>
    Private Sub RecalculaCoste()
        Dim dt As DataTable
        Dim ImporteTotal As Decimal = 0
        ' Clearing first keeps repeated calls from appending to the previous list.
        txtMateriaPrima.Clear()
        Dim CabeceraHTML As String = String.Empty
        ' The "Tabla" title set a few lines below is what wb_DocumentCompleted checks before
        ' opening the preview.
        CabeceraHTML = "<!DOCTYPE HTML>"
        CabeceraHTML += "<html>"
        CabeceraHTML += "<head>"
        CabeceraHTML += "<meta charset=""utf-8"">"
        CabeceraHTML += "<title>Tabla</title>"
        CabeceraHTML += "<style type=""text/css"">"
        CabeceraHTML += "body, html  { height: 100%; font-family: sans-serif; font-size:10px; }"
        CabeceraHTML += "html, body, table, tr, td { margin: 0; padding: 0; border: 0; outline: 0; font-size: 100%; vertical-align: baseline; }"
        CabeceraHTML += "table { border-spacing: 0; border-collapse: collapse; color:#323232; background:#DADADA; border-left:#323232 1px solid; min-width:100%; width:100%; }"
        CabeceraHTML += "table td { white-space:nowrap; padding:3px; border-bottom: 1px solid #323232; border-right: 1px solid #323232; }"
        CabeceraHTML += "table th { white-space:nowrap; padding:3px; border-bottom: 2px solid #323232; border-right: 2px solid #323232; }"
        CabeceraHTML += "</style>"
        CabeceraHTML += "</head>"
        CabeceraHTML += "<body>"
        Dim Titulo As String = ""
        ' Takes the title from the last CabeceraConfiguracion among the form's direct controls.
        ' The title stays empty if there is none.
        For Each _ctl As Control In Me.Controls
            If TypeOf _ctl Is MisControles.CabeceraConfiguracion Then
                Titulo = CType(_ctl, MisControles.CabeceraConfiguracion).Titulo
            End If
        Next

        ' For example, 4 units, title "Tarta" and quantity "1 kg" give "Elaboración de 1 kg de
        ' Tarta x4".
        CabeceraHTML += String.Format("<h3>Elaboración de {2} de <strong>{1}</strong>  x{0}</h3>", txtUnidades.Text, Titulo, _cantidad)
        CabeceraHTML += String.Format("<p><strong>Fecha de solicitud:</strong> {0}</p>", Date.Now.ToString)
        ' The printed date is day-month-year. CInt throws if the hour or minute text is empty or
        ' not a number.
        CabeceraHTML += String.Format("<p><strong>Fecha requerida de entrega:</strong> {0}</p>", String.Format("{0}-{1}-{2} {3}:{4}:00", dtFecha.Value.Day, dtFecha.Value.Month, dtFecha.Value.Year, CInt(cboHora.Text), CInt(cboMinutos.Text)))
        CabeceraHTML += String.Format("<p><strong>Almacén de elaboración:</strong> {0}</p>", cboAlmacen.Text)
        CabeceraHTML += String.Format("<p><strong>Almacén de destino:</strong> {0}</p>", cboAlmacen2.Text)
        CabeceraHTML += String.Format("<p><strong>Temperatura óptima de conservación:</strong> {0}</p>", _temperatura)
        If chkEncargo.Checked Then
            CabeceraHTML += "<p><strong>Pedido para:</strong> ENCARGO</p>"
            CabeceraHTML += String.Format("<p><strong>Cliente/Evento:</strong> {0}</p>", txtClienteEvento.Text)
        Else

            CabeceraHTML += "<p><strong>Pedido para:</strong> VENTA EN LOCAL</p>"
        End If
        ' Assigning here, rather than appending, discards the previous document so the following
        ' += calls start from a fresh header.
        txtMateriaPrima.Tag = CabeceraHTML & "<table style=""width:100%""><thead><tr><th style=""width:50%"">Artículo</th><th style=""width:25%"">Cantidad</th><!--<th style=""width:25%"">Coste</th>--></tr></thead><tbody>"
        dt = db.GetCosteElaboracionKitDetalle(_idArticulo)
        For Each dr As DataRow In dt.Rows
            ' The total sums the per-unit Coste, whatever the number of units.
            ImporteTotal += CDec(dr("Coste"))
            ' With non-numeric units, quantities and costs are listed for a single unit. CInt
            ' rounds fractional text, so "2.5" becomes 2.
            If IsNumeric(txtUnidades.Text) Then
                txtMateriaPrima.AppendText(String.Format("{0} {4} de {1} ({2}€){3}", CInt(txtUnidades.Text) * dr("Cantidad"), dr("Articulo"), CInt(txtUnidades.Text) * dr("Coste"), vbCrLf, dr("Formato")))
                With txtMateriaPrima
                    .Tag += String.Format("<tr><td>{0}</td><td>{1} {2}</td></tr>", dr("Articulo"), CInt(txtUnidades.Text) * dr("Cantidad"), dr("Formato"))
                End With
            Else
                txtMateriaPrima.AppendText(String.Format("{0} {4} de {1} ({2}€){3}", dr("Cantidad"), dr("Articulo"), dr("Coste"), vbCrLf, dr("Formato")))
                With txtMateriaPrima
                    .Tag += String.Format("<tr><td>{0}</td><td>{1} {2}</td></tr>", dr("Articulo"), dr("Cantidad"), dr("Formato"))
                End With
            End If
        Next
        ' The stored cost is per single unit and is written before the multiplication by units.
        db.UpdateCosteElaboracion(_idArticulo, ImporteTotal)
        If IsNumeric(txtUnidades.Text) Then
            ImporteTotal = ImporteTotal * CInt(txtUnidades.Text)
        End If
        txtMateriaPrima.Tag += "</tbody></table>"
        txtCoste.Text = String.Format("{0}€", FormatNumber(ImporteTotal, 2))
        txtMateriaPrima.Tag += String.Concat("<p><strong>Observaciones:</strong></p><p>" & txtObservaciones.Text, "</p>")
        If _tarifas.Rows.Count = 1 Then
            Dim rdr As DataRow = _tarifas.Rows(0)
            Dim Precio1 As Decimal = 0
            Dim Precio2 As Decimal = 0
            Dim Precio3 As Decimal = 0
            Dim Precio4 As Decimal = 0
            ' Tariffs are multiplied by the same unit count as the total so the margin compares
            ' like amounts. Non-numeric units count as 1, matching the unmultiplied total.
            Dim Unidades As Integer = If(IsNumeric(txtUnidades.Text), CInt(txtUnidades.Text), 1)
            If IsNumeric(rdr("Tarifa1")) Then
                Precio1 = CDec(rdr("Tarifa1")) * Unidades
            End If
            If IsNumeric(rdr("Tarifa2")) Then
                Precio2 = CDec(rdr("Tarifa2")) * Unidades
            End If
            If IsNumeric(rdr("Tarifa3")) Then
                Precio3 = CDec(rdr("Tarifa3")) * Unidades
            End If
            If IsNumeric(rdr("Tarifa4")) Then
                Precio4 = CDec(rdr("Tarifa4")) * Unidades
            End If
            ' The grid is hidden when all four tariffs are zero or not numeric.
            If Precio1 = 0 AndAlso Precio2 = 0 AndAlso Precio3 = 0 AndAlso Precio4 = 0 Then
                dgvRendimiento.Visible = False
            Else
                dgvRendimiento.Visible = True
                dgvRendimiento.Rows.Clear()
                ' The margin is price × 100 / cost − 100; for example, price 15 over cost 10 gives
                ' 50%. A zero total would divide by zero, so the message rows are used instead.
                If ImporteTotal > 0 Then
                    dgvRendimiento.Rows.Add("Tarifa 1", FormatNumber(Precio1, 2) & "€", FormatNumber(ImporteTotal, 2) & "€", FormatNumber(((Precio1 * 100) / ImporteTotal) - 100, 2) & "%")
                    dgvRendimiento.Rows.Add("Tarifa 2", FormatNumber(Precio2, 2) & "€", FormatNumber(ImporteTotal, 2) & "€", FormatNumber(((Precio2 * 100) / ImporteTotal) - 100, 2) & "%")
                    dgvRendimiento.Rows.Add("Tarifa 3", FormatNumber(Precio3, 2) & "€", FormatNumber(ImporteTotal, 2) & "€", FormatNumber(((Precio3 * 100) / ImporteTotal) - 100, 2) & "%")
                    dgvRendimiento.Rows.Add("Tarifa 4", FormatNumber(Precio4, 2) & "€", FormatNumber(ImporteTotal, 2) & "€", FormatNumber(((Precio4 * 100) / ImporteTotal) - 100, 2) & "%")
                Else
                    dgvRendimiento.Rows.Add("Tarifa 1", FormatNumber(Precio1, 2) & "€", FormatNumber(ImporteTotal, 2) & "€", "No se puede calcular coste de producción")
                    dgvRendimiento.Rows.Add("Tarifa 2", FormatNumber(Precio2, 2) & "€", FormatNumber(ImporteTotal, 2) & "€", "No se puede calcular coste de producción")
                    dgvRendimiento.Rows.Add("Tarifa 3", FormatNumber(Precio3, 2) & "€", FormatNumber(ImporteTotal, 2) & "€", "No se puede calcular coste de producción")
                    dgvRendimiento.Rows.Add("Tarifa 4", FormatNumber(Precio4, 2) & "€", FormatNumber(ImporteTotal, 2) & "€", "No se puede calcular coste de producción")
                End If

            End If
            rdr = Nothing
        End If
        ' The closing tags are appended last, after the observations and the tariff section.
        txtMateriaPrima.Tag += "</body></html>"

    End Sub
    Private Sub btCalcular_Click(sender As Object, e As EventArgs) Handles btCalcular.Click
        RecalculaCoste()
    End Sub
    ''' <summary>
    ''' Recalculates first so the printed document matches the current fields. The preview opens
    ''' later, from wb_DocumentCompleted, once the text has loaded.
    ''' </summary>
    Private Sub btImprimir_Click(sender As Object, e As EventArgs) Handles btImprimir.Click
        RecalculaCoste()
        If TypeOf txtMateriaPrima.Tag Is String AndAlso Not String.IsNullOrEmpty(txtMateriaPrima.Tag) Then
            wb.DocumentText = txtMateriaPrima.Tag.ToString
        End If
    End Sub
    Private Sub wb_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted
        ' The title check confirms that the loaded document is the one built by RecalculaCoste,
        ' whose title is "Tabla".
        If wb.DocumentTitle IsNot Nothing AndAlso wb.DocumentTitle = "Tabla" Then
            wb.ShowPrintPreviewDialog()
        End If
    End Sub
    ''' <summary>
    ''' Checks the inputs in order: numeric units, source warehouse, destination warehouse, then
    ''' hour and minute. Each failure shows its own message, except invalid units, which return
    ''' silently. The order is written through db.InsertPedido only after the user confirms.
    ''' </summary>
    Private Sub btPedido_Click(sender As Object, e As EventArgs) Handles btPedido.Click
        If Not String.IsNullOrEmpty(txtUnidades.Text) AndAlso IsNumeric(txtUnidades.Text) Then
            If cboAlmacen.SelectedItem IsNot Nothing Then
                Dim idAlmacenP As Integer = CInt(cboAlmacen.SelectedValue)
                ' A selected value of -1 is sent as 0.
                If idAlmacenP = -1 Then idAlmacenP = 0
                If cboAlmacen2.SelectedItem IsNot Nothing Then
                    Dim idAlmacen2 As Integer = CInt(cboAlmacen2.SelectedValue)
                    If idAlmacen2 = -1 Then idAlmacen2 = 0

                    If cboHora.SelectedIndex > -1 AndAlso cboMinutos.SelectedIndex > -1 Then
                        Dim Titulo As String = ""
                        For Each _ctl As Control In Me.Controls
                            If TypeOf _ctl Is MisControles.CabeceraConfiguracion Then
                                Titulo = CType(_ctl, MisControles.CabeceraConfiguracion).Titulo
                            End If
                        Next
                        If MessageBox.Show(String.Format("¿Desea registrar un pedido de material para la elaboración de {0} unidades de {1}?", txtUnidades.Text, Titulo), "Confirmar pedido", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            ' Unlike the printed header, this date is built year-month-day.
                            Dim FechaEvento As String = String.Format("{0}-{1}-{2} {3}:{4}:00", dtFecha.Value.Year, dtFecha.Value.Month, dtFecha.Value.Day, CInt(cboHora.Text), CInt(cboMinutos.Text))
                            Dim idPedidoInsertado As Integer = 0
                            ' Units go through CDec here, so fractions are kept, while the cost
                            ' code converts them with CInt.
                            idPedidoInsertado = db.InsertPedido(0, _idArticulo, CDec(txtUnidades.Text), txtClienteEvento.Text, FechaEvento, idAlmacenP, False, 0, 1, idAlmacen2, txtObservaciones.Text, chkEncargo.Checked)
                            MessageBox.Show("Pedido registrado", "Pedido registrado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        MessageBox.Show("Debe indicar la hora del evento", "Datos obligatorios", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    MessageBox.Show("Debe especificar almacén para estocaje", "Datos obligatorios", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                MessageBox.Show("Debe especificar almacén para desestocaje", "Datos obligatorios", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checking shows the client field. Unchecking clears its text but leaves it visible.
    ''' </summary>
    Private Sub chkEncargo_CheckedChanged(sender As Object, e As EventArgs) Handles chkEncargo.CheckedChanged
        If chkEncargo.Checked Then
            lbClienteEvento.Visible = True
            txtClienteEvento.Visible = True
        Else
            txtClienteEvento.Text = String.Empty
        End If
    End Sub

    Private Sub Etiqueta6_Click(sender As Object, e As EventArgs) Handles Etiqueta6.Click

    End Sub

    Private Sub Etiqueta5_Click(sender As Object, e As EventArgs) Handles Etiqueta5.Click

    End Sub

    Private Sub Etiqueta13_Click(sender As Object, e As EventArgs) Handles Etiqueta13.Click

    End Sub

    Private Sub Etiqueta4_Click(sender As Object, e As EventArgs) Handles Etiqueta4.Click

    End Sub
End Class
