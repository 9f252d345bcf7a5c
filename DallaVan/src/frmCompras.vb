''' <summary>
''' Manages purchase records per storage location in a Windows Forms screen. The constructor fills
''' the article, format, supplier and location combo boxes from db. Choosing a location loads its
''' purchases into the grid through LoadCompras, which ends in PreparaNuevo. Selecting a single grid
''' row copies its values into the editors. The caption of btnGuardar ("Añadir" or "Guardar") acts
''' as the mode flag that decides between insert and update. After each save or delete the grid is
''' reloaded for the location currently chosen, and the side buttons open other forms and then
''' refresh their lists.
''' </summary>
Public Class frmCompras

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Añada cualquier inicialización después de la llamada a InitializeComponent().
        LoadArticulos()
        ' Called with no argument, this loads every format; choosing an article later narrows the
        ' list through cboArticulos_SelectedIndexChanged.
        LoadFormatos()
        LoadProveedores()
        ' Locations are bound last. If binding raises cboAlmacen's selection event, LoadCompras
        ' runs and resets the other combos, which are already bound by then.
        LoadAlmacenes()
    End Sub

    Private Sub btnNuevo_Click(sender As System.Object, e As System.EventArgs) Handles btnNuevo.Click
        PreparaNuevo()
    End Sub

    ''' <summary>
    ''' Clears the editors and switches to add mode by setting btnGuardar's caption to "Añadir",
    ''' which btnGuardar_Click reads. cboAlmacen is left unchanged, so the grid's location stays
    ''' selected.
    ''' </summary>
    Private Sub PreparaNuevo()
        ' Clearing the selection can raise SelectionChanged, but that handler acts only when
        ' exactly one row is selected, so nothing is copied back.
        dgvCompras.ClearSelection()
        cboArticulos.SelectedValue = -1
        cboProveedor.SelectedValue = -1
        cboFormato.SelectedValue = -1
        txtCantidad.Clear()
        txtImporte.Clear()
        txtObservaciones.Clear()
        btnGuardar.Text = "Añadir"
        btnEliminar.Visible = False
    End Sub

    ''' <summary>
    ''' With zero or several selected rows nothing changes, and the editors keep their earlier
    ''' values. The hidden id columns set up in LoadCompras supply the combo values.
    ''' </summary>
    Private Sub dgvCompras_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles dgvCompras.SelectionChanged
        If Me.dgvCompras.SelectedRows.Count = 1 Then
            btnEliminar.Visible = True
            With Me.dgvCompras.SelectedRows(0)
                ' Setting the article raises its selection event, which reloads cboFormato for
                ' that article. The format must therefore be set after this line, or its value
                ' would be lost.
                cboArticulos.SelectedValue = CInt(.Cells("idArticulo").Value)
                cboProveedor.SelectedValue = CInt(.Cells("idProveedor").Value)
                cboFormato.SelectedValue = CInt(.Cells("idFormato").Value)
                cboAlmacen.SelectedValue = CInt(.Cells("idAlmacen").Value)
                ' A database null converts to an empty string here.
                txtCantidad.Text = .Cells("Cantidad").Value.ToString
                txtImporte.Text = .Cells("Importe").Value.ToString
                txtObservaciones.Text = .Cells("Observaciones").Value.ToString
            End With
            btnGuardar.Text = "Guardar"
        End If
    End Sub

    ''' <summary>
    ''' Nothing happens unless all four combos and both numeric text boxes pass IsValid. Ids come
    ''' from the "id" column of each selected DataRowView, and the text values are converted to
    ''' Decimal with CType, which follows the current culture.
    ''' </summary>
    Private Sub btnGuardar_Click(sender As System.Object, e As System.EventArgs) Handles btnGuardar.Click
        If cboAlmacen.IsValid AndAlso cboArticulos.IsValid AndAlso cboFormato.IsValid AndAlso cboProveedor.IsValid AndAlso txtCantidad.IsValid AndAlso txtImporte.IsValid Then
            If btnGuardar.Text = "Añadir" Then
                db.InsertCompra(CInt(CType(cboArticulos.SelectedItem, DataRowView)("id")), CType(txtCantidad.Text, Decimal), CInt(CType(cboFormato.SelectedItem, DataRowView)("id")), CType(txtImporte.Text, Decimal), CInt(CType(cboProveedor.SelectedItem, DataRowView)("id")), CInt(CType(cboAlmacen.SelectedItem, DataRowView)("id")), txtObservaciones.Text, UsuarioLogueado.ID)
            ElseIf btnGuardar.Text = "Guardar" Then
                ' In edit mode the record is identified by the hidden id of the selected row, and
                ' the update runs only while exactly one row is selected.
                If Me.dgvCompras.SelectedRows.Count = 1 Then
                    db.UpdateCompra(Me.dgvCompras.SelectedRows(0).Cells("id").Value, CInt(CType(cboArticulos.SelectedItem, DataRowView)("id")), CType(txtCantidad.Text, Decimal), CInt(CType(cboFormato.SelectedItem, DataRowView)("id")), CType(txtImporte.Text, Decimal), CInt(CType(cboProveedor.SelectedItem, DataRowView)("id")), CInt(CType(cboAlmacen.SelectedItem, DataRowView)("id")), txtObservaciones.Text, UsuarioLogueado.ID)
                End If
            End If
            MessageBox.Show("La operación se ha realizado", "Operación finalizada", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The reload ends in PreparaNuevo, so the form always returns to add mode after
            ' saving.
            LoadCompras(CInt(CType(cboAlmacen.SelectedItem, DataRowView)("id")))
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected purchase only after a Yes answer, then reloads the grid for the chosen
    ''' location.
    ''' </summary>
    Private Sub btnEliminar_Click(sender As System.Object, e As System.EventArgs) Handles btnEliminar.Click
        If Me.dgvCompras.SelectedRows.Count = 1 Then
            If MessageBox.Show("¿Seguro que desea eliminar la compra seleccionada?", "Confirmar borrado", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                db.DeleteCompra(Me.dgvCompras.SelectedRows(0).Cells("id").Value)
                MessageBox.Show("La operación se ha realizado", "Operación finalizada", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LoadCompras(CInt(CType(cboAlmacen.SelectedItem, DataRowView)("id")))
            End If
        End If
    End Sub

    ''' <summary>
    ''' The grid is unbound before rebinding so that the columns of the new table are generated
    ''' fresh. Each column named below must exist in the returned table, or setting its property
    ''' fails.
    ''' </summary>
    Private Sub LoadCompras(Almacen As Integer)
        dgvCompras.DataSource = Nothing
        Dim dt As DataTable = db.GetCompras(Almacen)

        dgvCompras.DataSource = dt

        Me.dgvCompras.Columns("id").Visible = False
        Me.dgvCompras.Columns("Observaciones").Visible = False
        Me.dgvCompras.Columns("idArticulo").Visible = False
        Me.dgvCompras.Columns("idFormato").Visible = False
        Me.dgvCompras.Columns("idProveedor").Visible = False
        Me.dgvCompras.Columns("idAlmacen").Visible = False
        Me.dgvCompras.Columns("Almacen").Visible = False

        Me.dgvCompras.Columns("Fecha").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        Me.dgvCompras.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Me.dgvCompras.Columns("Cantidad").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        Me.dgvCompras.Columns("Formato").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        Me.dgvCompras.Columns("Importe").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        Me.dgvCompras.Columns("Proveedor").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        Me.dgvCompras.Columns("Almacen").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        ' Rebinding can leave a row selected, which would switch the form to edit mode;
        ' PreparaNuevo clears that selection.
        PreparaNuevo()
    End Sub

    Private Sub LoadArticulos()
        cboArticulos.DataSource = Nothing
        Dim dt As DataTable = db.GetArticulosParaComprar

        cboArticulos.DataSource = dt
        cboArticulos.DisplayMember = "Nombre"
        cboArticulos.ValueMember = "id"
    End Sub

    Private Sub LoadAlmacenes()
        cboAlmacen.DataSource = Nothing
        Dim dt As DataTable = db.GetAlmacenes(False, False)

        cboAlmacen.DataSource = dt
        cboAlmacen.ValueMember = "id"
        cboAlmacen.DisplayMember = "Nombre"
    End Sub

    Private Sub cboArticulos_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboArticulos.SelectedIndexChanged
        If cboArticulos.SelectedItem IsNot Nothing Then
            LoadFormatos(CInt(CType(cboArticulos.SelectedItem, DataRowView)("id")))
        End If
    End Sub

    ''' <summary>
    ''' An argument of 0 means no filter, so all formats are returned. Any other value loads only
    ''' the formats of that article.
    ''' </summary>
    Private Sub LoadFormatos(Optional idArticuloBase As Integer = 0)
        cboFormato.DataSource = Nothing
        Dim dt As DataTable = Nothing
        If idArticuloBase = 0 Then
            dt = db.GetFormatos
        Else
            dt = db.GetFormatos(idArticuloBase)
        End If
        cboFormato.DataSource = dt
        cboFormato.DisplayMember = "Formato"
        cboFormato.ValueMember = "id"
    End Sub

    Private Sub LoadProveedores()
        cboProveedor.DataSource = Nothing
        Dim dt As DataTable = db.GetProveedores

        cboProveedor.DataSource = dt
        cboProveedor.DisplayMember = "Nombre"
        cboProveedor.ValueMember = "id"
    End Sub

    Private Sub btnProveedores_Click(sender As System.Object, e As System.EventArgs) Handles btnProveedores.Click
        ' The list is reloaded as soon as NewForm returns, so the combo reflects any suppliers
        ' changed in the opened form.
        Dim F As Form = NewForm(Me, Formulario.frmProveedores, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
        LoadProveedores()
    End Sub

    Private Sub btnAlmacenes_Click(sender As System.Object, e As System.EventArgs) Handles btnAlmacenes.Click
        Dim F As Form = NewForm(Me, Formulario.frmAlmacenes, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
        LoadAlmacenes()
    End Sub

    Private Sub btnNuevoArticulo_Click(sender As System.Object, e As System.EventArgs) Handles btnNuevoArticulo.Click
        Dim F As Form = NewForm(Me, Formulario.frmArticulos, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
        LoadArticulos()
    End Sub

    ''' <summary>
    ''' The location drives the grid. A null item, as can happen while rebinding, is skipped.
    ''' </summary>
    Private Sub cboAlmacen_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboAlmacen.SelectedIndexChanged
        If cboAlmacen.SelectedItem IsNot Nothing Then
            LoadCompras(CInt(CType(cboAlmacen.SelectedItem, DataRowView)("id")))
        End If
    End Sub

    Private Sub frmCompras_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        PreparaNuevo()
        ' Each side button is checked against its own permission.
        CompruebaPermisosBoton(Permisos.Almacenes, btnAlmacenes, "", "")
        CompruebaPermisosBoton(Permisos.Articulos, btnNuevoArticulo, "", "")
        CompruebaPermisosBoton(Permisos.Proveedores, btnProveedores, "", "")
    End Sub
End Class
