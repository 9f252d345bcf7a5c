''' <summary>
''' The users of the company: search, new and edit through frmUsuario, activate/deactivate and
''' delete. Superior users are listed only for holders of VerUsuariosSuperiores and the
''' administrators.
''' </summary>
Public Class frmUsuarios
    Dim dv As DataView = Nothing ' Para el buscador por nombre

    ' Las columnas se ocultan una vez creada la tabla: en Mono no antes.
    Private Sub frmUsuarios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ActualizarDatos()
    End Sub

    Private Sub ActualizarDatos()
        dv = db.GetUsuarios().DefaultView
        dgvUsuarios.DataSource = dv
        dgvUsuarios.Columns("id").Visible = False
        dgvUsuarios.Columns("Password").Visible = False
        Filtrar()
    End Sub

    Private Sub Filtrar()
        Dim filtro As String = String.Format("Nombre LIKE '%{0}%'", EscaparFiltro(txtBuscar.Text))
        If UsuarioLogueado.ID < 6666 AndAlso Not CompruebaPermisos(Permisos.VerUsuariosSuperiores) Then filtro &= " AND Superior = 'No'"
        dv.RowFilter = filtro
    End Sub

    Private Sub txtBuscar_KeyUp(sender As Object, e As KeyEventArgs) Handles txtBuscar.KeyUp
        Filtrar()
    End Sub

    ''' <summary>
    ''' Id of the selected user, 0 when none is selected.
    ''' </summary>
    Private Function IdSeleccionado() As Integer
        If dgvUsuarios.SelectedRows.Count <> 1 Then Return 0
        Return CInt(dgvUsuarios.SelectedRows(0).Cells("id").Value)
    End Function

    Private Sub btNuevo_Click(sender As Object, e As EventArgs) Handles btNuevo.Click
        NewForm(Me, Formulario.frmUsuario, 0).Dispose()
        ActualizarDatos()
    End Sub

    Private Sub btEditar_Click(sender As Object, e As EventArgs) Handles btEditar.Click, dgvUsuarios.CellDoubleClick
        If IdSeleccionado() = 0 Then Exit Sub
        NewForm(Me, Formulario.frmUsuario, IdSeleccionado()).Dispose()
        ActualizarDatos()
    End Sub

    Private Sub btActivar_Click(sender As Object, e As EventArgs) Handles btActivar.Click
        If IdSeleccionado() = 0 Then Exit Sub
        db.UpdateUsuarioA(IdSeleccionado(), If(dgvUsuarios.SelectedRows(0).Cells("Activo").Value.ToString = "Sí", 0, 1))
        ActualizarDatos()
    End Sub

    Private Sub btBorrar_Click(sender As Object, e As EventArgs) Handles btBorrar.Click
        If IdSeleccionado() = 0 Then Exit Sub
        If MessageBox.Show(String.Format("¿Seguro que desea eliminar el usuario ""{0}""?", dgvUsuarios.SelectedRows(0).Cells("Nombre").Value), "Confirmar borrado", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            db.DeleteUsuario(IdSeleccionado())
            ActualizarDatos()
        End If
    End Sub
End Class
