''' <summary>
''' Edits the almacenes of one restaurant, chosen in a combo box, through a grid and two text boxes.
''' The restaurant id passed to the constructor or picked in the combo is kept in _idRestaurante,
''' and LoadAlmacenes reloads the grid for it. The text of btnGuardar also records the mode: "Crear"
''' inserts a new row for the current restaurant, and "Guardar" updates the selected row. Each
''' successful insert, update or delete shows a message and then reloads the grid.
''' </summary>
Public Class frmAlmacenes

    Private _idRestaurante As Integer = 0

    Public Sub New(Optional idRestaurante As Integer = 0)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _idRestaurante = idRestaurante
        LoadRestaurantes()

    End Sub

    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click

        ' Clearing the selection raises SelectionChanged with no selected rows, which that handler
        ' ignores, so the fields cleared next stay empty.
        dgvAlmacenes.ClearSelection()
        txtNombre.Text = String.Empty
        txtObservaciones.Text = String.Empty
        btnGuardar.Text = "Crear"
        btnEliminar.Visible = False
    End Sub

    Private Sub dgvProveedores_SelectionChanged(sender As Object, e As EventArgs) Handles dgvAlmacenes.SelectionChanged

        ' Only a single selected row fills the fields and switches to update mode; zero or several
        ' selected rows leave everything unchanged.
        If dgvAlmacenes.SelectedRows.Count = 1 Then

            btnEliminar.Visible = True

            With dgvAlmacenes.SelectedRows(0)
                txtNombre.Text = .Cells("Nombre").Value.ToString
                txtObservaciones.Text = .Cells("Observaciones").Value.ToString
            End With
            btnGuardar.Text = "Guardar"
        End If
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click

        If txtNombre.IsValid Then

            ' The button caption is the only record of whether the form is creating or updating.
            If btnGuardar.Text = "Crear" Then

                db.InsertAlmacen(txtNombre.Text, txtObservaciones.Text, _idRestaurante)
            ElseIf btnGuardar.Text = "Guardar" Then

                If dgvAlmacenes.SelectedRows.Count = 1 Then
                    db.UpdateAlmacen(CInt(dgvAlmacenes.SelectedRows(0).Cells("id").Value), txtNombre.Text, _
                                     txtObservaciones.Text)
                Else
                    ' Returning here skips the success message and the reload when no single row
                    ' is selected.
                    Return
                End If
            End If

            MessageBox.Show("La operación se ha realizado", "Operación finalizada", MessageBoxButtons.OK, MessageBoxIcon.Information)
            LoadAlmacenes()
        End If
    End Sub

    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click

        If dgvAlmacenes.SelectedRows.Count = 1 Then
            If MessageBox.Show(String.Format("¿Seguro que desea eliminar el almacén ""{0}""?", _
                                                     dgvAlmacenes.SelectedRows(0).Cells("Nombre").Value.ToString), "Confirmar borrado", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                db.DeleteAlmacen(CInt(dgvAlmacenes.SelectedRows(0).Cells("id").Value))


                MessageBox.Show("La operación se ha realizado", "Operación finalizada", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LoadAlmacenes()
            End If
        End If
    End Sub

    Private Sub LoadAlmacenes()

        ' With no restaurant chosen (0), the grid keeps whatever it last showed.
        If _idRestaurante > 0 Then

            dgvAlmacenes.DataSource = Nothing
            Dim dt As DataTable = db.GetAlmacenes(_idRestaurante)

            dgvAlmacenes.DataSource = dt
            ' The hidden id column is still read through Cells("id") by the update and delete
            ' handlers.
            dgvAlmacenes.Columns("id").Visible = False
            dgvAlmacenes.Columns("id_restaurante").Visible = False
        End If
    End Sub

    Private Sub LoadRestaurantes()

        Dim idInicial As Integer = _idRestaurante
        cboRestaurantes.DataSource = Nothing
        Dim dt As DataTable = db.GetRestaurantes

        cboRestaurantes.DataSource = dt
        cboRestaurantes.DisplayMember = "Nombre"
        cboRestaurantes.ValueMember = "id"

        If idInicial > 0 Then cboRestaurantes.SelectedValue = idInicial
    End Sub

    Private Sub cboRestaurantes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboRestaurantes.SelectedIndexChanged

        If cboRestaurantes.Items.Count > 0 Then
            ' A row whose id is DBNull is skipped, so it never sets the restaurant or reloads the
            ' grid.
            If Not IsDBNull(CType(cboRestaurantes.SelectedItem, DataRowView).Item("id")) Then

                _idRestaurante = CInt(CType(cboRestaurantes.SelectedItem, DataRowView).Item("id"))
                LoadAlmacenes()
            End If
        End If
    End Sub
End Class
