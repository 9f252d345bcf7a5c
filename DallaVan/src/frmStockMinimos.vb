''' <summary>
''' Records minimum stock levels for article formats in warehouses. Start fills the format, article
''' and warehouse lists, then preselects the article and format given to the constructor. After
''' that, any change of article or warehouse reloads the grid of minimums and recalculates their
''' total. Saving inserts a row and reloads the grid. The cargado flag keeps the selection handler
''' idle until Start has filled the lists, and opening the article or warehouse forms calls Start
''' again.
''' </summary>
Public Class frmStockMinimos

    Dim _idArticulo As Integer
    Dim _idArticuloFormato As Integer
    Dim _idAlmacen As Integer
    ''' <summary>
    ''' Set only after the three lists are filled, so selection events raised while they load do not
    ''' query stock.
    ''' </summary>
    Dim cargado As Boolean = False
    Dim Unidades As Integer = 0
    Dim Volumen As Decimal = 0D
    Dim Peso As Decimal = 0D

    Public Sub New(Optional ByVal idArticulo As Integer = 0, Optional ByVal idArticuloFormato As Integer = 0)
        '
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _idArticulo = idArticulo
        _idArticuloFormato = idArticuloFormato
        ' Assigning Nothing to an Integer stores 0.
        _idAlmacen = Nothing
        Me.Start()

    End Sub

    Private Sub Start()
        LoadFormatos()
        LoadArticulos()
        LoadAlmacenes()
        cargado = True
        ' Kept in a local because setting SelectedIndex in the loop below can fire the selection
        ' handler, which overwrites _idArticuloFormato once a warehouse is selected.
        Dim idFormatoBuscado As Integer = _idArticuloFormato

        If _idArticulo > 0 Then
            Dim i As Integer = 0
            For Each item As ArticuloEstocable In Me.cboArticulos.Items
                If item.idArticulo = _idArticulo Then
                    Me.cboArticulos.SelectedIndex = i
                    Exit For
                End If
                i = i + 1
            Next
        End If

        ' The list holds one entry per article and format row. A format id therefore picks the
        ' exact pair, replacing the match above, which stopped at the article's first entry.
        If idFormatoBuscado > 0 Then
            Dim i As Integer = 0
            For Each item As ArticuloEstocable In Me.cboArticulos.Items
                If item.idArticuloFormato = idFormatoBuscado Then
                    Me.cboArticulos.SelectedIndex = i
                    Exit For
                End If
                i = i + 1
            Next
        End If

        Me.cboAlmacen.SelectedValue = _idAlmacen
    End Sub

    ''' <summary>
    ''' Both combos share this handler, and it acts only when both have a selection. The grid query
    ''' receives only article and format, so the warehouse id is stored but does not filter the
    ''' grid.
    ''' </summary>
    Private Sub cboArticulos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboArticulos.SelectedIndexChanged, cboAlmacen.SelectedIndexChanged
        If cargado AndAlso Me.cboArticulos.SelectedItem IsNot Nothing AndAlso Me.cboAlmacen.SelectedItem IsNot Nothing Then
            _idArticulo = CType(Me.cboArticulos.SelectedItem, ArticuloEstocable).idArticulo
            _idArticuloFormato = CType(Me.cboArticulos.SelectedItem, ArticuloEstocable).idArticuloFormato
            _idAlmacen = CInt(CType(Me.cboAlmacen.SelectedItem, DataRowView).Item("id"))
            LoadStock()
        End If
    End Sub

    Private Sub btnGuardar_Click(sender As System.Object, e As System.EventArgs) Handles btnGuardar.Click
        If cboAlmacen.IsValid AndAlso cboArticulos.IsValid AndAlso cboFormato.IsValid AndAlso txtCantidad.IsValid Then
            ' The arguments are, in order: article, article format, the quantity text converted to
            ' Decimal, the chosen format's id and the warehouse's id.
            db.InsertStockMinimo(CType(Me.cboArticulos.SelectedItem, ArticuloEstocable).idArticulo, CType(Me.cboArticulos.SelectedItem, ArticuloEstocable).idArticuloFormato, CType(txtCantidad.Text, Decimal), CInt(CType(Me.cboFormato.SelectedItem, DataRowView).Item("id")), CInt(CType(Me.cboAlmacen.SelectedItem, DataRowView).Item("id")))
            MessageBox.Show("La operación se ha realizado", "Operación finalizada", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Reloads the grid so the new minimum appears and the total includes it.
            LoadStock()
        Else
            MessageBox.Show("Todos los campos son obligatorios", "Campos obligatorios", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub LoadStock()
        'LIMPIAR EL DATAGRIDVIEW
        dgvStock.DataSource = Nothing
        'CARGAR EL CONTENIDO
        Dim dt As DataTable = db.GetStockMinimo(_idArticulo, _idArticuloFormato)
        ' The DataSource was cleared above before this rebind, so no columns from the previous
        ' table carry over.
        dgvStock.DataSource = dt
        'OCULTAMOS COLUMNAS IRRELEVANTES
        dgvStock.Columns("Stock").Visible = False
        dgvStock.Columns("Formato").Visible = False
        dgvStock.Columns("Kilos").Visible = False
        dgvStock.Columns("Litros").Visible = False
        dgvStock.Columns("Tipo").Visible = False
        'RECALCULAR EL TOTAL
        CalculaStockGlobal()
    End Sub

    ''' <summary>
    ''' Converts each row to one common unit and sums. For example, two Peso rows with Stock 3 and
    ''' Kilos 0.5, and Stock 2 and Kilos 1.5, give 1.5 + 3 = 4.5, shown to two decimals with
    ''' "kilos".
    ''' </summary>
    Private Sub CalculaStockGlobal()
        Dim tipo As String = String.Empty
        Dim suma As Decimal = 0D
        For Each item As DataGridViewRow In dgvStock.Rows
            ' The first row sets the unit that every later row must share.
            If String.IsNullOrEmpty(tipo) Then
                tipo = item.Cells("Tipo").Value.ToString
            ElseIf item.Cells("Tipo").Value.ToString <> tipo Then
                ' Leaves the loop before the label is written, so no partial sum is shown.
                lbMinimo.Text = "Imposible calcular - Formatos de distinto tipo"
                Exit Sub
            End If
            Select Case tipo
                Case "Unitario"
                    suma = suma + CType(item.Cells("Stock").Value, Decimal)
                Case "Peso"
                    suma = suma + (CType(item.Cells("Stock").Value, Decimal) * CType(item.Cells("Kilos").Value, Decimal))
                Case "Volumen"
                    suma = suma + (CType(item.Cells("Stock").Value, Decimal) * CType(item.Cells("Litros").Value, Decimal))
            End Select
        Next

        ' On an empty grid, or an unknown Tipo, no case matches, so lbMinimo is cleared.
        Select Case tipo
            Case "Unitario"
                lbMinimo.Text = String.Format("{0} unidades", FormatNumber(suma, 2))
            Case "Peso"
                lbMinimo.Text = String.Format("{0} kilos", FormatNumber(suma, 2))
            Case "Volumen"
                lbMinimo.Text = String.Format("{0} litros", FormatNumber(suma, 2))
            Case Else
                lbMinimo.Text = String.Empty
        End Select
    End Sub

    Private Sub LoadArticulos()
        Me.cboArticulos.Items.Clear()
        Dim dt As DataTable = db.GetArticulosParaStock()
        For Each row As DataRow In dt.Rows
            Me.cboArticulos.Items.Add(New ArticuloEstocable(CType(row.Item("id"), Integer), CType(row.Item("idFormato"), Integer), row.Item("Descripcion").ToString, row.Item("Clasificacion").ToString, Nothing))
        Next
    End Sub

    Private Sub LoadAlmacenes()
        Me.cboAlmacen.DataSource = Nothing
        Dim dt As DataTable = db.GetAlmacenes(False, False)
        ' The DataSource is cleared above, and the new table is bound before the members are set.
        ' With ValueMember "id", the SelectedValue assignment in Start and the "id" reads
        ' elsewhere use the same column.
        Me.cboAlmacen.DataSource = dt
        Me.cboAlmacen.DisplayMember = "Nombre"
        Me.cboAlmacen.ValueMember = "id"
    End Sub

    Private Sub LoadFormatos()
        Me.cboFormato.DataSource = Nothing
        Dim dt As DataTable = db.GetFormatos()
        Me.cboFormato.DataSource = dt
        Me.cboFormato.DisplayMember = "Formato"
        Me.cboFormato.ValueMember = "id"
    End Sub

    Private Sub btnAlmacenes_Click(sender As Object, e As EventArgs) Handles btnAlmacenes.Click
        Dim frm As Form = NewForm(Me, Formulario.frmAlmacenes, 0, 0, 0, Nothing, Nothing, "", "", Nothing, Decimal.Zero, False, 1, 0, False, "", "")
        ' Runs after NewForm returns to refill the lists. The fields already hold the current
        ' article and format, so those are selected again.
        Me.Start()
    End Sub

    Private Sub btnNuevoArticulo_Click(sender As System.Object, e As System.EventArgs) Handles btnNuevoArticulo.Click
        Dim frm As Form = NewForm(Me, Formulario.frmArticulo, 0, 0, 0, Nothing, Nothing, "", "", Nothing, Decimal.Zero, False, 1, 0, False, "", "")
        ' Same reload as for warehouses, so a newly created article can appear in the list.
        Me.Start()
    End Sub

    Private Sub frmStockMinimos_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        '+
        '+ Control de permisos del personal
        '+
        CompruebaPermisosBoton(Permisos.Articulos, Me.btnNuevoArticulo, "", "")
        ' Applies staff permissions to both buttons that open other forms.
        CompruebaPermisosBoton(Permisos.Almacenes, Me.btnAlmacenes, "", "")
    End Sub
End Class
