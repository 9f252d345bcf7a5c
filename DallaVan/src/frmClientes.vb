''' <summary>
''' Client management: search, new / edit through frmCliente and delete (these three need
''' ClientesGestion); for the selected client, its balance, its invoices and its pending tickets.
''' </summary>
Public Class frmClientes
    Dim dv As DataView = Nothing ' Para el buscador por nombre

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        CompruebaPermisosBoton(Permisos.ClientesGestion, btNuevo)
        CompruebaPermisosBoton(Permisos.ClientesGestion, btEditar)
        CompruebaPermisosBoton(Permisos.ClientesGestion, btBorrar)

    End Sub

    ' Las columnas se ocultan una vez creada la tabla: en Mono no antes.
    Private Sub frmClientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ActualizarDatos()
    End Sub

    Private Sub ActualizarDatos()
        dv = db.GetClientes().DefaultView
        dgvClientes.DataSource = dv
        For Each columna As String In {"id", "Fecha", "DNI", "Direccion", "TipoSocio", "Nacionalidad", "Idioma"}
            dgvClientes.Columns(columna).Visible = False
        Next
        txtBuscar_KeyUp(Nothing, Nothing)
    End Sub

    Private Sub txtBuscar_KeyUp(sender As Object, e As KeyEventArgs) Handles txtBuscar.KeyUp
        dv.RowFilter = String.Format("Nombre LIKE '%{0}%' OR Empresa LIKE '%{0}%' OR `Persona de contacto` LIKE '%{0}%' OR Telefono LIKE '%{0}%'", EscaparFiltro(txtBuscar.Text))
    End Sub

    ''' <summary>
    ''' Id of the selected client, 0 when none is selected.
    ''' </summary>
    Private Function IdSeleccionado() As Integer
        If dgvClientes.SelectedRows.Count <> 1 Then Return 0
        Return CInt(dgvClientes.SelectedRows(0).Cells("id").Value)
    End Function

    Private Sub dgvClientes_SelectionChanged(sender As Object, e As EventArgs) Handles dgvClientes.SelectionChanged
        If IdSeleccionado() = 0 Then Exit Sub
        Dim saldo As DataTable = db.GetSaldoCliente(IdSeleccionado())
        lbSaldo.Text = String.Format("Saldo: {0}€", FormatNumber(If(saldo.Rows.Count > 0, saldo.Rows(0)("Saldo"), 0), 2))
        dgvFacturas.DataSource = db.GetFacturas(IdSeleccionado())
        dgvFacturas.Columns("id").Visible = False
    End Sub

    Private Sub btNuevo_Click(sender As Object, e As EventArgs) Handles btNuevo.Click
        NewForm(Me, Formulario.frmCliente, 0).Dispose()
        ActualizarDatos()
    End Sub

    Private Sub btEditar_Click(sender As Object, e As EventArgs) Handles btEditar.Click, dgvClientes.CellDoubleClick
        If IdSeleccionado() = 0 OrElse Not btEditar.Enabled Then Exit Sub
        NewForm(Me, Formulario.frmCliente, IdSeleccionado()).Dispose()
        ActualizarDatos()
    End Sub

    Private Sub btBorrar_Click(sender As Object, e As EventArgs) Handles btBorrar.Click
        If IdSeleccionado() = 0 Then Exit Sub
        If MessageBox.Show(String.Format("¿Seguro que desea eliminar el cliente ""{0}""?", dgvClientes.SelectedRows(0).Cells("Nombre").Value), "Confirmar borrado", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            db.DeleteCliente(IdSeleccionado())
            ActualizarDatos()
        End If
    End Sub

    Private Sub btTickets_Click(sender As Object, e As EventArgs) Handles btTickets.Click
        If IdSeleccionado() = 0 Then Exit Sub
        NewForm(Me, Formulario.frmTicketsPendientes, IdSeleccionado()).Dispose()
    End Sub
End Class
