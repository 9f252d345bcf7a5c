''' <summary>
''' Suppliers of this terminal's company, in frmAlmacenes' pattern: a row fills the fields, and
''' the save button creates or updates by its caption.
''' </summary>
Public Class frmProveedores

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        LoadProveedores()
    End Sub

    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click

        dgvProveedores.ClearSelection()
        For Each txt As MisControles.CajaTexto In Campos()
            txt.Text = String.Empty
        Next
        ' Switches the save button back to insert mode.
        btnGuardar.Text = "Crear"
        btnEliminar.Visible = False
    End Sub

    ''' <summary>
    ''' The boxes in the order of the tpv_proveedores columns they show (Persona = PersonaContacto).
    ''' </summary>
    Private Function Campos() As MisControles.CajaTexto()
        Return {txtNombre, txtCIF, txtTelefono, txtTelefono2, txtFax, txtDireccion, txtLocalidad, txtProvincia, txtPais, txtPersona, txtEmail, txtWeb, txtObservaciones}
    End Function

    Private Sub dgvProveedores_SelectionChanged(sender As Object, e As EventArgs) Handles dgvProveedores.SelectionChanged

        If dgvProveedores.SelectedRows.Count = 1 Then

            btnEliminar.Visible = True

            With dgvProveedores.SelectedRows(0)
                txtNombre.Text = .Cells("Nombre").Value.ToString
                txtCIF.Text = .Cells("CIF").Value.ToString
                txtTelefono.Text = .Cells("Telefono").Value.ToString
                txtTelefono2.Text = .Cells("Telefono2").Value.ToString
                txtFax.Text = .Cells("Fax").Value.ToString
                txtDireccion.Text = .Cells("Direccion").Value.ToString
                txtLocalidad.Text = .Cells("Localidad").Value.ToString
                txtProvincia.Text = .Cells("Provincia").Value.ToString
                txtPais.Text = .Cells("Pais").Value.ToString
                txtPersona.Text = .Cells("PersonaContacto").Value.ToString
                txtEmail.Text = .Cells("Email").Value.ToString
                txtWeb.Text = .Cells("Web").Value.ToString
                txtObservaciones.Text = .Cells("Observaciones").Value.ToString
            End With
            ' Switches the save button to update mode for the selected row.
            btnGuardar.Text = "Guardar"
        End If
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click

        If txtNombre.IsValid Then

            ' As in frmAlmacenes, the caption is the mode: "Crear" inserts, "Guardar" updates.
            If btnGuardar.Text = "Crear" Then

                db.InsertProveedor(txtNombre.Text, txtCIF.Text, txtTelefono.Text, txtTelefono2.Text, txtFax.Text, txtDireccion.Text, txtLocalidad.Text, _
                                   txtProvincia.Text, txtPais.Text, txtPersona.Text, txtEmail.Text, txtWeb.Text, txtObservaciones.Text)
            ElseIf dgvProveedores.SelectedRows.Count = 1 Then

                db.UpdateProveedor(CInt(dgvProveedores.SelectedRows(0).Cells("id").Value), txtNombre.Text, txtCIF.Text, txtTelefono.Text, txtTelefono2.Text, _
                                   txtFax.Text, txtDireccion.Text, txtLocalidad.Text, txtProvincia.Text, txtPais.Text, txtPersona.Text, txtEmail.Text, _
                                   txtWeb.Text, txtObservaciones.Text)
            Else
                Return
            End If

            MessageBox.Show("La operación se ha realizado", "Operación finalizada", MessageBoxButtons.OK, MessageBoxIcon.Information)
            LoadProveedores()
        End If
    End Sub

    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click

        If dgvProveedores.SelectedRows.Count = 1 Then
            ' The delete is for good, and frmCompras lists purchases joined to their supplier.
            If MessageBox.Show(String.Format("¿Seguro que desea eliminar el proveedor ""{0}""?{1}Sus compras dejarán de aparecer en Compras.", _
                                             dgvProveedores.SelectedRows(0).Cells("Nombre").Value.ToString, vbCrLf), "Confirmar borrado", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                db.DeleteProveedor(CInt(dgvProveedores.SelectedRows(0).Cells("id").Value))

                MessageBox.Show("La operación se ha realizado", "Operación finalizada", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LoadProveedores()
            End If
        End If
    End Sub

    Private Sub LoadProveedores()

        dgvProveedores.DataSource = Nothing
        dgvProveedores.DataSource = db.GetProveedores()
    End Sub

    ''' <summary>
    ''' Hidden after every binding: under Mono the grid regenerates its columns when the form is shown.
    ''' </summary>
    Private Sub dgvProveedores_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgvProveedores.DataBindingComplete
        dgvProveedores.Columns("id").Visible = False
        dgvProveedores.Columns("id_empresa").Visible = False
    End Sub
End Class
