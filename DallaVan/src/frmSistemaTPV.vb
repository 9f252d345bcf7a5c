''' <summary>
''' Order screen of a table or counter ticket: catalogue tiles on the right, the order on the left,
''' line and ticket actions below. frmCuenta, opened with this screen as owner, closes it after a
''' charge.
''' </summary>
Public Class frmSistemaTPV
    Private _ticket As Ticket
    Private _tarifa As Integer
    Private _titulo As String
    Private Breadcrumb As New Stack
    ''' <summary>
    ''' While a menu line is being filled: its line and the groups still to choose, in order.
    ''' </summary>
    Private _lineaMenu As Integer = 0
    Private _gruposMenu As New Queue(Of DataRow)
    ''' <summary>
    ''' Modifiers offered for the line just added; the one chosen becomes its note.
    ''' </summary>
    Private _lineaModificador As Integer = 0
    Private _modificadores As New DataTable

    ''' <summary>
    ''' From a table (Ticket Nothing: zone, number, diners and GUID of the table) or from a ticket.
    ''' Tarifa 1-4 picks the price column; Canon shows the event type.
    ''' </summary>
    Public Sub New(ByVal idZona As Integer, ByVal NumeroMesa As Integer, ByVal Comensales As Integer, ByVal Ticket As Ticket,
                   ByVal Guid As String, ByVal Tarifa As Integer, ByVal Canon As Boolean, ByVal NombreZona As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        CargaCabecera(Cabecera, "TPV")
        If Ticket Is Nothing Then
            ' El ticket abierto de la mesa, o uno nuevo (InsertTicket pasa la mesa a ocupada)
            If db.GetTicket(Guid, 0).Rows.Count = 0 Then db.InsertTicket(Instalacion.idRestaurante, Guid, idZona)
            Dim dt As DataTable = db.GetTicket(Guid, 0)
            If dt.Rows.Count = 0 Then
                MessageBox.Show("No se ha podido abrir el ticket de la mesa. Compruebe que hay una sesión abierta", "Ticket no válido", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If
            Ticket = New Ticket(dt.Rows(0))
            Ticket.NumeroMesa = NumeroMesa
            If Ticket.Comensales = 0 Then Ticket.Comensales = Comensales
        End If
        _ticket = Ticket
        _tarifa = Tarifa
        _titulo = String.Format("{0} - {1}", NombreZona, If(_ticket.NumeroMesa > 0, "Mesa " & _ticket.NumeroMesa, "Ticket " & _ticket.ID))

        ' Las 19 columnas que llena LineaComanda.Save; sólo se ven nombre, unidades y precio
        For Each c As String In {"colId", "colIdArticulo", "colFormato", "colNombre", "colUD", "colPrecio", "colServido", "colMarchar", "colGrupo", "colEsKit", "colEsMenu",
                                 "colEsSeparador", "colNombreGrupo", "colIdLineaComanda", "colIdGrupoMenu", "colIdArticuloMenu", "colDestino", "colSolicitado", "colIdSubLinea"}
            dgvComanda.Columns.Add(c, c)
            dgvComanda.Columns(c).Visible = (c = "colNombre" OrElse c = "colUD" OrElse c = "colPrecio")
        Next
        dgvComanda.Columns("colNombre").FillWeight = 300
        dgvComanda.Columns("colPrecio").DefaultCellStyle.Format = "N2"

        CompruebaPermisosBoton(Permisos.BorrarLineasTicket, btBorrar)
        CompruebaPermisosBoton(Permisos.Descuentos, btDescuentoEuros)
        CompruebaPermisosBoton(Permisos.Descuentos, btDescuentoPorcentaje)

        Breadcrumb.Push(New Categoria(0, "Inicio"))
        CargaSelector()
        CargaComanda()
        cboCanon.Visible = Canon
        If Canon Then cboCanon.SelectedItem = _ticket.TipoEvento
    End Sub

#Region "Catálogo"

    ''' <summary>
    ''' Tiles of the current category (back, subcategories, articles) or, while a menu line is being
    ''' filled, the articles of its next group (back skips the group).
    ''' </summary>
    Private Sub CargaSelector()
        lvSelector.Items.Clear()
        Dim cat As Categoria = Breadcrumb.Peek
        If cat.ID > 0 OrElse _gruposMenu.Count > 0 OrElse _modificadores.Rows.Count > 0 Then lvSelector.Items.Add("Atrás")

        If _modificadores.Rows.Count > 0 Then
            lbUbicacion.Text = "Modificadores"
            For Each r As DataRow In _modificadores.Rows
                lvSelector.Items.Add(New ListViewItem(r("Modificador").ToString) With {.Tag = r("Modificador").ToString})
            Next
            Return
        End If

        If _gruposMenu.Count > 0 Then
            Dim g As Integer = _gruposMenu.Peek()("id")
            lbUbicacion.Text = "Menú: " & _gruposMenu.Peek()("NombreGrupo").ToString
            ' Los artículos sueltos del grupo y los de sus categorías
            Dim dt As DataTable = db.GetArticulosGrupoMenu(g, 0)
            For Each r As DataRow In db.GetGruposMenuPorGrupo(g).Select("id = " & g & " AND idCategoria > 0")
                dt.Merge(db.GetArticulosGrupoMenu(g, r("idCategoria")))
            Next
            AddArticulos(dt)
            Return
        End If

        For Each r As DataRow In db.GetCategoriasConProductos(cat.ID).Rows
            lvSelector.Items.Add(New ListViewItem(r("Nombre").ToString) With {.Tag = New Categoria(r("id"), r("Nombre").ToString, cat.ID)})
        Next
        If cat.ID > 0 Then AddArticulos(db.GetArticulosCategoria(cat.ID))
        lbUbicacion.Text = String.Join(" > ", Breadcrumb.ToArray.Reverse.Select(Function(c) CType(c, Categoria).Nombre))
    End Sub

    Private Sub AddArticulos(ByVal dt As DataTable)
        For Each r As DataRow In dt.Rows
            Dim a As Articulo = LeeArticulo(r)
            lvSelector.Items.Add(New ListViewItem(a.DescripcionTPV) With {.Tag = a})
        Next
    End Sub

    Private Function LeeArticulo(ByVal r As DataRow) As Articulo
        Return New Articulo(r("id"), r("id_articulo"), r("Referencia").ToString, r("Descripcion").ToString, r("DescripcionTPV").ToString, r("Unidades"), r("Formato"),
                            r("Tarifa1"), r("Tarifa2"), r("Tarifa3"), r("Tarifa4"), r("Rendimiento"), If(IsDBNull(r("Foto")), Nothing, r("Foto")), r("Familia"),
                            r("Impuesto"), r("NombreImpuesto").ToString, r("TipoArticulo"), Not IsDBNull(r("Barra")) AndAlso r("Barra"), Not IsDBNull(r("Cocina")) AndAlso r("Cocina"))
    End Function

    Private Sub lvSelector_ItemActivate(sender As Object, e As EventArgs) Handles lvSelector.ItemActivate
        If lvSelector.SelectedItems.Count <> 1 Then Return
        Dim t As Object = lvSelector.SelectedItems(0).Tag
        If TypeOf t Is Categoria Then
            Breadcrumb.Push(t)
        ElseIf TypeOf t Is Articulo Then
            AddArticulo(t)
        ElseIf _modificadores.Rows.Count > 0 Then
            ' Un modificador, o Atrás sin ninguno
            If TypeOf t Is String Then db.UpdateNota(_lineaModificador, 0, t)
            _modificadores.Clear()
            CargaComanda()
        ElseIf _gruposMenu.Count > 0 Then
            _gruposMenu.Dequeue()
        Else
            Breadcrumb.Pop()
        End If
        CargaSelector()
    End Sub

    ''' <summary>
    ''' A new line at the zone's price list (stock moves inside clsDB), or the item of the menu group
    ''' being filled. A menu line then asks its groups one by one; an article with modifiers first
    ''' offers them.
    ''' </summary>
    Private Sub AddArticulo(ByVal a As Articulo)
        If _gruposMenu.Count > 0 Then
            db.InsertMenuItem(_lineaMenu, a.ID, _gruposMenu.Dequeue()("id"), _ticket.ID, a.Formato, a.Tipo, a.Barra, a.Cocina)
        Else
            db.InsertArticuloComanda(_ticket.ID, UsuarioLogueado.ID, a.ID, a.DescripcionTPV, {a.Tarifa1, a.Tarifa2, a.Tarifa3, a.Tarifa4}(_tarifa - 1), a.Formato, 0,
                                     a.Impuesto, a.NombreImpuesto, a.Tipo, a.Barra, a.Cocina, _ticket.ImpuestosIncluidos)
            _modificadores = db.GetModificadores(a.ID)
            If _modificadores.Rows.Count > 0 OrElse a.Tipo = Articulo.TipoArticulo.Menu Then
                ' InsertArticuloComanda no devuelve la línea: es la última del ticket
                _lineaModificador = db.GetComanda(_ticket.ID, True).Compute("MAX(id)", "")
            End If
            If a.Tipo = Articulo.TipoArticulo.Menu Then
                _lineaMenu = _lineaModificador
                For Each g As DataRow In db.GetGruposMenu(a.ID).DefaultView.ToTable(True, "id", "NombreGrupo").Rows
                    _gruposMenu.Enqueue(g)
                Next
            End If
        End If
        CargaComanda()
    End Sub

    ''' <summary>
    ''' Intro in the reference box (keyboard or on-screen keyboard) adds the article of that reference
    ''' as its tile does.
    ''' </summary>
    Private Sub txtReferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles txtReferencia.KeyDown
        If e.KeyCode <> Keys.Enter OrElse txtReferencia.Text = "" Then Return
        e.SuppressKeyPress = True
        Dim dt As DataTable = If(db.GetReferencia(txtReferencia.Text).Rows.Count = 0, New DataTable, db.GetArticuloReferencia(txtReferencia.Text))
        If dt.Rows.Count = 0 Then
            MessageBox.Show("No hay ningún artículo con la referencia " & txtReferencia.Text, "Referencia", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        txtReferencia.Clear()
        AddArticulo(LeeArticulo(dt.Rows(0)))
        CargaSelector()
    End Sub

    Private Sub txtReferencia_GotFocus(sender As Object, e As EventArgs) Handles txtReferencia.GotFocus
        Teclado.Visible = True
    End Sub

    Private Sub txtReferencia_LostFocus(sender As Object, e As EventArgs) Handles txtReferencia.LostFocus
        Teclado.Visible = False
    End Sub

#End Region

#Region "Comanda y totales"

    ''' <summary>
    ''' Fills the grid through LineaComanda.Save (one row per line, then its ingredients and menu
    ''' items) and saves the ticket totals. Cancelled lines and sub-lines are struck through and count
    ''' nothing.
    ''' </summary>
    Private Sub CargaComanda()
        Dim comanda As New Comanda
        Dim bases As New Dictionary(Of String, Decimal)
        Dim cuotas As New Dictionary(Of String, Decimal)
        Dim anterior As Integer = 0
        Dim canceladas As HashSet(Of Integer) = LineasCanceladas()
        Dim cancelada As Boolean = False
        dgvComanda.Rows.Clear()
        For Each r As DataRow In db.GetComanda(_ticket.ID, True).Rows
            ' GetComanda da una fila por línea e ingrediente, ordenadas por línea
            If r("id") <> anterior Then
                anterior = r("id")
                Dim l As New LineaComanda With {.TipoLinea = LineaComanda.Tipo.Articulo, .id = r("id"), .idArticulo = r("idArticulo"), .FormatoArticulo = r("FormatoArticulo"),
                    .Nombre = r("Articulo").ToString, .Unidades = If(r("PesoGramos") > 0 AndAlso r("Menu") = 0, r("PesoGramos") & " g", "1"),
                    .Precio = If(IsDBNull(r("PrecioCalculado")), 0, r("PrecioCalculado")), .Servido = r("Servido"), .Marchar = r("Marchar"), .Reclamado = r("Reclamado"),
                    .Solicitado = r("Solicitado"), .Grupo = r("Grupo"), .EsKit = r("Kit"), .EsMenu = r("Menu"), .Nota = r("Nota").ToString, .DestinoImpresion = r("DestinoImpresion").ToString}
                l.Save(comanda, dgvComanda)
                cancelada = canceladas.Contains(r("id"))
                If cancelada Then Tacha() Else Suma(bases, cuotas, r("NombreImpuesto").ToString, r("PrecioCalculado"), r("ImpuestosCalculados"))
            End If
            If Not IsDBNull(r("idIngrediente")) Then
                ' Un elemento de menú lleva su estado, formato y peso (Servido, Marchar, Pesar)
                Dim elemento As Boolean = Not IsDBNull(r("GrupoMenu"))
                Dim i As New LineaComanda With {.TipoLinea = If(elemento, LineaComanda.Tipo.ElementoMenu, LineaComanda.Tipo.Ingrediente),
                    .id = r("idIngrediente"), .idLineaComanda = r("id"), .Nombre = If(CBool(r("Quitar")), "   SIN ", "   ") & r("Ingrediente").ToString,
                    .Precio = If(IsDBNull(r("CosteAdicional")), 0, r("CosteAdicional")), .idGrupoMenu = If(elemento, r("GrupoMenu"), 0), .idArticuloMenu = r("idArticuloMenu"),
                    .Servido = elemento AndAlso r("Servido"), .Marchar = elemento AndAlso r("Marchar"), .FormatoArticulo = If(elemento, r("FormatoArticulo"), 0),
                    .Unidades = If(elemento AndAlso r("PesoGramos") > 0, r("PesoGramos") & " g", ""), .NombreGrupo = r("NombreGrupo").ToString, .Nota = r("NotaIngrediente").ToString}
                i.Save(comanda, dgvComanda)
                If r("IngredienteCancelado") = 1 Then Tacha()
                If Not cancelada AndAlso r("IngredienteCancelado") = 0 Then Suma(bases, cuotas, r("NombreImpuesto").ToString, r("CosteAdicional"), r("ImpuestosCalculadosIngrediente"))
            End If
        Next
        _ticket.Comanda = comanda
        GuardaTotales(bases, cuotas)
    End Sub

    ''' <summary>
    ''' Ids of the cancelled lines. In a menu's rows the full view gives its items' Cancelado; the
    ''' short one gives the line's.
    ''' </summary>
    Private Function LineasCanceladas() As HashSet(Of Integer)
        Return New HashSet(Of Integer)(db.GetComanda(_ticket.ID, False).Select("Cancelado = 1").Select(Function(x) CInt(x("id"))))
    End Function

    Private Sub Tacha()
        dgvComanda.Rows(dgvComanda.RowCount - 1).DefaultCellStyle.Font = New Font(dgvComanda.DefaultCellStyle.Font, FontStyle.Strikeout)
    End Sub

    ''' <summary>
    ''' Adds a line's price (without tax) and tax to its tax name. A weighed line not yet weighed has
    ''' no price and counts nothing.
    ''' </summary>
    Private Sub Suma(ByVal bases As Dictionary(Of String, Decimal), ByVal cuotas As Dictionary(Of String, Decimal), ByVal Nombre As String, ByVal Precio As Object, ByVal Impuesto As Object)
        If IsDBNull(Precio) Then Return
        Dim cuota As Decimal = If(IsDBNull(Impuesto), 0D, CDec(Impuesto))
        Dim b, c As Decimal
        bases.TryGetValue(Nombre, b)
        cuotas.TryGetValue(Nombre, c)
        bases(Nombre) = b + CDec(Precio) - If(_ticket.ImpuestosIncluidos, cuota, 0D)
        cuotas(Nombre) = c + cuota
    End Sub

    ''' <summary>
    ''' ImporteBase is the sum of the lines as priced; Importe takes off both discounts, adds the canon
    ''' and, when prices exclude tax, the tax. Taxes and their bases shrink in the discount's
    ''' proportion. Example, tax included: 22.00 with 10% and 1.00 off gives 22.00 - 2.20 - 1.00 = 18.80.
    ''' </summary>
    Private Sub GuardaTotales(ByVal bases As Dictionary(Of String, Decimal), ByVal cuotas As Dictionary(Of String, Decimal))
        With _ticket
            .ImporteBase = bases.Values.Sum() + If(.ImpuestosIncluidos, cuotas.Values.Sum(), 0D)
            .DescuentoPorcentajeAplicado = Math.Round(.ImporteBase * .DescuentoPorcentaje / 100, 2)
            Dim factor As Decimal = If(.ImporteBase > 0, (.ImporteBase - .DescuentoPorcentajeAplicado - .DescuentoEuros) / .ImporteBase, 1D)
            .Impuestos = Math.Round(cuotas.Values.Sum() * factor, 2)
            .Importe = Math.Round(.ImporteBase - .DescuentoPorcentajeAplicado - .DescuentoEuros + .Canon + If(.ImpuestosIncluidos, 0D, .Impuestos), 2)
            db.UpdateTicket(_ticket)
            ' UpdateTicket redondea el descuento aplicado en SQL: se guarda el redondeado aquí
            db.UpdateDescuentoPorcentaje(.ID, .DescuentoPorcentaje, .DescuentoPorcentajeAplicado)
            db.DeleteImpuestosTicket(.ID)
            For Each nombre As String In cuotas.Keys
                db.InsertImpuestoTicket(.ID, nombre, Math.Round(cuotas(nombre) * factor, 2), Math.Round(bases(nombre) * factor, 2))
            Next
            lbTotal.Text = String.Format("{0}    TOTAL: {1}€", _titulo, FormatNumber(.Importe, 2))
        End With
    End Sub

#End Region

#Region "Acciones"

    ''' <summary>
    ''' tpv_comandas id of the selected row; 0 when none is selected or it is an ingredient or menu
    ''' item.
    ''' </summary>
    Private Function LineaElegida() As Integer
        If dgvComanda.CurrentRow Is Nothing OrElse dgvComanda.CurrentRow.Cells("colIdLineaComanda").Value <> 0 Then Return 0
        Return dgvComanda.CurrentRow.Cells("colId").Value
    End Function

    ''' <summary>
    ''' The selected row when it is an item of a menu (its line, article and group are in its cells);
    ''' Nothing otherwise.
    ''' </summary>
    Private Function ElementoMenuElegido() As DataGridViewRow
        If dgvComanda.CurrentRow Is Nothing OrElse dgvComanda.CurrentRow.Cells("colIdGrupoMenu").Value = 0 Then Return Nothing
        Return dgvComanda.CurrentRow
    End Function

    ''' <summary>
    ''' Deletes the selected line, or the selected ingredient or menu item.
    ''' </summary>
    Private Sub btBorrar_Click(sender As Object, e As EventArgs) Handles btBorrar.Click
        Dim fila As DataGridViewRow = dgvComanda.CurrentRow
        If fila Is Nothing Then Return
        Dim id As Integer = fila.Cells("colId").Value, subLinea As Boolean = fila.Cells("colIdLineaComanda").Value <> 0
        If MessageBox.Show("¿Desea borrar la línea seleccionada?", "Borrar línea", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            If subLinea Then db.DeleteIngredienteComanda(id) Else db.DeleteLineaComanda(id)
            CargaComanda()
        End If
    End Sub

    ''' <summary>
    ''' Weighs the selected line or menu item sold by weight.
    ''' </summary>
    Private Sub btPesar_Click(sender As Object, e As EventArgs) Handles btPesar.Click
        Dim fila As DataGridViewRow = dgvComanda.CurrentRow
        If fila Is Nothing OrElse fila.Cells("colFormato").Value <> LineaComanda.Formato.AlPeso Then Return
        Dim id As Integer = fila.Cells("colId").Value, elemento As Boolean = fila.Cells("colIdGrupoMenu").Value <> 0
        Dim f As Form = NewForm(Me, Formulario.frmPesar)
        If Not IsNumeric(f.Tag) Then Return
        If elemento Then
            db.UpdateLineaComanda_menu(id, CInt(f.Tag), _ticket.ImpuestosIncluidos)
            db.UpdatePesoEnStock_menu(id, CInt(f.Tag))
        Else
            db.UpdateLineaComanda(id, CInt(f.Tag), _ticket.ImpuestosIncluidos)
            db.UpdatePesoEnStock(id, CInt(f.Tag))
        End If
        CargaComanda()
    End Sub

    Private Sub btNota_Click(sender As Object, e As EventArgs) Handles btNota.Click
        Dim fila As DataGridViewRow = dgvComanda.CurrentRow
        If fila Is Nothing Then Return
        Dim f As Form = NewForm(Me, Formulario.frmNotasComanda, Texto:=fila.Tag)
        ' Un ingrediente o elemento de menú lleva la nota en su propia fila
        If fila.Cells("colIdLineaComanda").Value = 0 Then
            db.UpdateNota(fila.Cells("colId").Value, 0, f.Tag)
        Else
            db.UpdateNota(0, fila.Cells("colId").Value, f.Tag)
        End If
        CargaComanda()
    End Sub

    Private Sub btPoner_Click(sender As Object, e As EventArgs) Handles btPoner.Click
        Dim linea As Integer = LineaElegida()
        If linea = 0 Then Return
        ' Ingredientes opcionales del kit
        Dim f As Form = NewForm(Me, Formulario.frmIngredientes, dgvComanda.CurrentRow.Cells("colIdArticulo").Value, 0)
        If TypeOf f.Tag Is Integer Then
            db.InsertIngredientePoner(linea, f.Tag, _ticket.ID, _ticket.ImpuestosIncluidos)
            CargaComanda()
        End If
    End Sub

    Private Sub btQuitar_Click(sender As Object, e As EventArgs) Handles btQuitar.Click
        Dim linea As Integer = LineaElegida()
        If linea = 0 Then Return
        ' Ingredientes base del kit
        Dim f As Form = NewForm(Me, Formulario.frmIngredientes, 0, dgvComanda.CurrentRow.Cells("colIdArticulo").Value)
        If TypeOf f.Tag Is Integer Then
            db.InsertIngredienteQuitar(linea, f.Tag, _ticket.ID, _ticket.ImpuestosIncluidos)
            CargaComanda()
        End If
    End Sub

    Private Sub btMarchar_Click(sender As Object, e As EventArgs) Handles btMarchar.Click
        Dim linea As Integer = LineaElegida(), elemento As DataGridViewRow = ElementoMenuElegido()
        If elemento IsNot Nothing Then
            db.UpdateMarcharMenuItem(elemento.Cells("colIdLineaComanda").Value, elemento.Cells("colIdArticuloMenu").Value, elemento.Cells("colIdGrupoMenu").Value)
        ElseIf linea > 0 Then
            db.UpdateMarchar(linea)
        Else
            Return
        End If
        CargaComanda()
    End Sub

    Private Sub btServido_Click(sender As Object, e As EventArgs) Handles btServido.Click
        Dim linea As Integer = LineaElegida(), elemento As DataGridViewRow = ElementoMenuElegido()
        If elemento IsNot Nothing Then
            db.UpdateServidoMenuItem(elemento.Cells("colIdLineaComanda").Value, elemento.Cells("colIdArticuloMenu").Value, elemento.Cells("colIdGrupoMenu").Value)
        ElseIf linea > 0 Then
            db.UpdateServido(linea)
        Else
            Return
        End If
        CargaComanda()
    End Sub

    Private Sub btReclamar_Click(sender As Object, e As EventArgs) Handles btReclamar.Click
        Dim linea As Integer = LineaElegida()
        If linea = 0 Then Return
        db.UpdateReclamado(linea)
        CargaComanda()
    End Sub

    ''' <summary>
    ''' Cancels the selected line, ingredient or menu item, or restores it when it is cancelled
    ''' (struck through).
    ''' </summary>
    Private Sub btCancelar_Click(sender As Object, e As EventArgs) Handles btCancelar.Click
        Dim fila As DataGridViewRow = dgvComanda.CurrentRow
        If fila Is Nothing Then Return
        Dim valor As Integer = If(fila.DefaultCellStyle.Font IsNot Nothing AndAlso fila.DefaultCellStyle.Font.Strikeout, 0, 1)
        If fila.Cells("colIdLineaComanda").Value = 0 Then
            db.UpdateCancelado(fila.Cells("colId").Value, valor)
        Else
            db.UpdateCanceladoIngredienteComanda(fila.Cells("colId").Value, valor)
        End If
        CargaComanda()
    End Sub

    ''' <summary>
    ''' Prints the lines not yet requested (cancelled ones wait) on the terminal's kitchen and bar
    ''' printers by their destination (a menu's items by their own), with their notes and
    ''' ingredients, and marks them requested. A destination without a printer is skipped.
    ''' </summary>
    Private Sub btEnviar_Click(sender As Object, e As EventArgs) Handles btEnviar.Click
        Dim cfg As DataRow = db.GetConfig().Rows(0)
        Dim canceladas As HashSet(Of Integer) = LineasCanceladas()
        Dim filas As List(Of DataRow) = db.GetComanda(_ticket.ID, True).Rows.Cast(Of DataRow)().Where(Function(r) r("Solicitado") = 0 AndAlso r("Cancelado") = 0 AndAlso Not canceladas.Contains(r("id"))).ToList()
        For Each d In {Tuple.Create("Cocina", Config.ImpresoraCocina, CInt(cfg("CopiasCocina"))), Tuple.Create("Barra", Config.ImpresoraBarra, CInt(cfg("CopiasBarra")))}
            If String.IsNullOrEmpty(d.Item2) Then Continue For
            Dim lineas = filas.Where(Function(r) IsDBNull(r("GrupoMenu")) AndAlso r("DestinoImpresion").ToString = d.Item1).GroupBy(Function(r) CInt(r("id"))).ToList()
            Dim elementos = filas.Where(Function(r) Not IsDBNull(r("GrupoMenu")) AndAlso r("DestinoImpresion2").ToString = d.Item1).ToList()
            If lineas.Count + elementos.Count = 0 Then Continue For
            Dim tk As New LibPrintTicket.Ticket()
            tk.AddSubHeaderLine(d.Item1.ToUpper)
            tk.AddHeaderLine(String.Format("Mesa {0} - {1}", _ticket.NumeroMesa, _ticket.NombreZona))
            tk.AddHeaderLine("Le atendió: " & _ticket.Usuario)
            tk.AddHeaderLine(Now.ToString("dd/MM/yyyy HH:mm"))
            tk.AddSeparador()
            For Each l In lineas
                tk.AddItem("1", l.First()("Articulo").ToString, "")
                If l.First()("Nota").ToString <> "" Then tk.AddItem("", l.First()("Nota").ToString, "")
                For Each i As DataRow In l.Where(Function(r) Not IsDBNull(r("idIngrediente")) AndAlso r("IngredienteCancelado") = 0)
                    tk.AddItem("", If(CBool(i("Quitar")), "SIN ", "CON ") & i("Ingrediente").ToString, "")
                Next
            Next
            For Each i As DataRow In elementos
                tk.AddItem("1", i("Ingrediente").ToString, "")
                If i("NotaIngrediente").ToString <> "" Then tk.AddItem("", i("NotaIngrediente").ToString, "")
            Next
            tk.Print(d.Item2, d.Item3)
            lineas.ForEach(Sub(l) db.UpdateSolicitado(l.Key, 0))
            elementos.ForEach(Sub(i) db.UpdateSolicitado(0, i("idIngrediente")))
        Next
    End Sub

    ''' <summary>
    ''' Prints the bill and marks the table printed (orange in frmMenuTPV).
    ''' </summary>
    Private Sub btImprimirCuenta_Click(sender As Object, e As EventArgs) Handles btImprimirCuenta.Click
        PrintTicket(GeneraTicketImprimible(_ticket, False, ""), False, "")
        db.UpdateEstadoMesa(_ticket.Mesa, EstadosMesa.Impresa)
    End Sub

    Private Sub btDescuentoEuros_Click(sender As Object, e As EventArgs) Handles btDescuentoEuros.Click
        Dim f As Form = NewForm(Me, Formulario.frmDescuentoEuros)
        If IsNumeric(f.Tag) Then
            _ticket.DescuentoEuros = CDec(f.Tag)
            db.UpdateDescuentoEuros(_ticket.ID, _ticket.DescuentoEuros)
            CargaComanda()
        End If
    End Sub

    Private Sub btDescuentoPorcentaje_Click(sender As Object, e As EventArgs) Handles btDescuentoPorcentaje.Click
        Dim f As Form = NewForm(Me, Formulario.frmDescuentoPorcentaje)
        If IsNumeric(f.Tag) Then
            ' CargaComanda guarda el porcentaje y lo descontado (UpdateDescuentoPorcentaje)
            _ticket.DescuentoPorcentaje = CDec(f.Tag)
            CargaComanda()
        End If
    End Sub

    Private Sub cboCanon_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCanon.SelectedIndexChanged
        If cboCanon.SelectedItem Is Nothing Then Return
        Dim dt As DataTable = db.GetCanonAplicable(cboCanon.SelectedItem.ToString, _ticket.Comensales)
        _ticket.TipoEvento = cboCanon.SelectedItem.ToString
        _ticket.Canon = If(dt.Rows.Count > 0, CDec(dt.Rows(0)("Canon")), 0D)
        CargaComanda()
    End Sub

    Private Sub btCobrar_Click(sender As Object, e As EventArgs) Handles btCobrar.Click
        ' Tras el cobro frmCuenta cierra esta pantalla, su Owner. Con Mono ese cierre no llega (la
        ' pantalla sigue deshabilitada mientras frmCuenta es modal): se cierra aquí si el ticket quedó
        ' cerrado, también tras una división. frmCuenta se libera ya: con Mono, finalizarla después de
        ' cerrar su Owner aborta el proceso.
        NewForm(Me, Formulario.frmCuenta, oTicket:=_ticket).Dispose()
        If CInt(db.GetTicket("", _ticket.ID).Rows(0)("Activo")) = 0 Then Me.Close()
    End Sub

#End Region

End Class
