''' <summary>
''' Members (clients with a member type): search and type filter, their data, and the Mibelor
''' points of the selected member — assign, renew, cancel and history. Configuración opens the
''' Mibelor rules (frmMibelorConfig).
''' </summary>
Public Class frmSocios
    Dim dv As DataView = Nothing ' Para el buscador por nombre y tipo
    Private _id As Integer = 0 ' 0 = socio nuevo

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        cboTipoSocio.DataSource = db.GetTiposSocio()
        cboTipoSocio.DisplayMember = "Tipo"
        cboTipoSocio.ValueMember = "id"

        ' El filtro lleva delante "Todos" (id 0).
        Dim tipos As DataTable = db.GetTiposSocio()
        Dim todos As DataRow = tipos.NewRow()
        todos("id") = 0
        todos("Tipo") = "Todos"
        tipos.Rows.InsertAt(todos, 0)
        cboFiltro.DataSource = tipos
        cboFiltro.DisplayMember = "Tipo"
        cboFiltro.ValueMember = "id"

    End Sub

    ' Las columnas se ocultan una vez creada la tabla: en Mono no antes.
    Private Sub frmSocios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ActualizarDatos()
    End Sub

    Private Sub ActualizarDatos()
        dv = db.GetSocios().DefaultView
        dgvSocios.DataSource = dv
        For Each columna As String In {"id", "DNI", "Direccion", "Fecha", "TipoSocio"}
            dgvSocios.Columns(columna).Visible = False
        Next
        Filtrar()
    End Sub

    Private Sub Filtrar() Handles txtBuscar.KeyUp, cboFiltro.SelectedIndexChanged
        If dv Is Nothing Then Exit Sub
        Dim filtro As String = String.Format("(Nombre LIKE '%{0}%' OR Empresa LIKE '%{0}%' OR `Persona de contacto` LIKE '%{0}%' OR Telefono LIKE '%{0}%')", EscaparFiltro(txtBuscar.Text))
        If CInt(cboFiltro.SelectedValue) > 0 Then filtro &= " AND TipoSocio = " & CInt(cboFiltro.SelectedValue)
        dv.RowFilter = filtro
    End Sub

    Private Sub dgvSocios_SelectionChanged(sender As Object, e As EventArgs) Handles dgvSocios.SelectionChanged
        If dgvSocios.SelectedRows.Count <> 1 Then Exit Sub
        _id = CInt(dgvSocios.SelectedRows(0).Cells("id").Value)
        With db.GetSocio(_id).Rows(0)
            txtNombre.Text = .Item("Nombre").ToString
            txtEmpresa.Text = .Item("NombreEmpresa").ToString
            txtContacto.Text = .Item("PersonaContacto").ToString
            txtDNI.Text = .Item("DNI").ToString
            txtTelefono.Text = .Item("Telefono").ToString
            txtEmail.Text = .Item("Email").ToString
            txtDireccion.Text = .Item("Direccion").ToString
            txtNacionalidad.Text = .Item("Nacionalidad").ToString
            txtIdioma.Text = .Item("Idioma").ToString
            cboTipoSocio.SelectedValue = CInt(.Item("TipoSocio"))
            chkAsignar.Checked = CBool(.Item("AsignarMibelor"))
            lbMibelor.Text = String.Format("Mibelor disponibles: {0}", .Item("Mibelor"))
        End With
    End Sub

    Private Sub btNuevo_Click(sender As Object, e As EventArgs) Handles btNuevo.Click
        dgvSocios.ClearSelection()
        _id = 0
        For Each t As TextBox In {txtNombre, txtEmpresa, txtContacto, txtDNI, txtTelefono, txtEmail, txtDireccion, txtNacionalidad, txtIdioma}
            t.Text = String.Empty
        Next
        chkAsignar.Checked = False
        lbMibelor.Text = "Mibelor disponibles: 0"
    End Sub

    Private Sub btGuardar_Click(sender As Object, e As EventArgs) Handles btGuardar.Click
        Dim c As New Cliente(txtNombre.Text, txtEmpresa.Text, txtContacto.Text, txtDNI.Text, txtTelefono.Text, txtEmail.Text, txtDireccion.Text, Date.Now, CInt(cboTipoSocio.SelectedValue), txtNacionalidad.Text, txtIdioma.Text, 0, 0, _id)
        If Not c.IsValid Then
            MessageBox.Show("Indique el nombre o la empresa, y el teléfono o el email", "Faltan datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If _id = 0 Then
            _id = db.InsertSocio(c.Nombre, c.Empresa, c.Persona, c.DNI, c.Telefono, c.Email, c.Direccion, c.Nacionalidad, c.Idioma, chkAsignar.Checked, c.TipoSocio)
        Else
            db.UpdateSocio(_id, c.Nombre, c.Empresa, c.Persona, c.DNI, c.Telefono, c.Email, c.Direccion, c.Nacionalidad, c.Idioma, chkAsignar.Checked, c.TipoSocio)
        End If
        MessageBox.Show("Los datos han sido actualizados correctamente", "Socios", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Recarga()
    End Sub

    Private Sub btBorrar_Click(sender As Object, e As EventArgs) Handles btBorrar.Click
        If _id = 0 Then Exit Sub
        If MessageBox.Show(String.Format("¿Seguro que desea eliminar el socio ""{0}""?", txtNombre.Text), "Confirmar borrado", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            db.DeleteCliente(_id)
            _id = 0
            ActualizarDatos()
        End If
    End Sub

    ''' <summary>
    ''' Reloads the list and selects the current member again.
    ''' </summary>
    Private Sub Recarga()
        Dim actual As Integer = _id
        ActualizarDatos()
        For Each fila As DataGridViewRow In dgvSocios.Rows
            If CInt(fila.Cells("id").Value) = actual Then dgvSocios.CurrentCell = fila.Cells("Nombre")
        Next
    End Sub

#Region "Mibelor"
    Private Sub btAsignar_Click(sender As Object, e As EventArgs) Handles btAsignar.Click
        If _id = 0 Then Exit Sub
        db.InsertOliveiro(_id, Date.Now.ToString("yyyy-MM-dd"), UsuarioLogueado.ID)
        Recarga()
    End Sub

    Private Sub btRenovar_Click(sender As Object, e As EventArgs) Handles btRenovar.Click
        If _id = 0 Then Exit Sub
        db.UpdateOliveiroRenovar(_id, Date.Now.ToString("yyyy-MM-dd"), UsuarioLogueado.ID)
        Recarga()
    End Sub

    Private Sub btAnular_Click(sender As Object, e As EventArgs) Handles btAnular.Click
        If _id = 0 Then Exit Sub
        If MessageBox.Show(String.Format("¿Anular un Mibelor de ""{0}""?", txtNombre.Text), "Confirmar", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            db.UpdateOliveiroAnular(_id, Date.Now.ToString("yyyy-MM-dd"), UsuarioLogueado.ID)
            Recarga()
        End If
    End Sub

    Private Sub btHistorial_Click(sender As Object, e As EventArgs) Handles btHistorial.Click
        If _id = 0 Then Exit Sub
        NewForm(Me, Formulario.frmSocioHistorialInforme, _id, Texto:=txtNombre.Text).Dispose()
    End Sub

    Private Sub btConfiguracion_Click(sender As Object, e As EventArgs) Handles btConfiguracion.Click
        NewForm(Me, Formulario.frmMibelorConfig).Dispose()
    End Sub
#End Region
End Class
