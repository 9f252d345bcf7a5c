''' <summary>
''' The restaurants of a company with their data (editing needs Restaurantes), and for the selected
''' one its zones (through frmZona), its terminals (frmTPVs) and its warehouses (frmAlmacenes).
''' </summary>
Public Class frmRestaurantes
    Private _idEmpresa As Integer
    Private _idRestaurante As Integer = 0 ' 0 = restaurante nuevo
    Private _logotipo As Byte() = Nothing

    Public Sub New(ByVal idEmpresa As Integer)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _idEmpresa = idEmpresa
        For Each b As Control In {btNuevo, btBorrar, btGuardar, pbLogotipo}
            CompruebaPermisosBoton(Permisos.Restaurantes, b)
        Next
        CompruebaPermisosBoton(Permisos.Zonas, btNuevaZona)
        CompruebaPermisosBoton(Permisos.Zonas, btBorrarZona)
        CompruebaPermisosBoton(Permisos.Zonas, btEditarZona, Permisos.Planos)
        CompruebaPermisosBoton(Permisos.TPVs, btTPVs, Permisos.TPVsLimitado)
        CompruebaPermisosBoton(Permisos.Almacenes, btAlmacenes)

    End Sub

    ' Las columnas se ocultan una vez creada la tabla: en Mono no antes.
    Private Sub frmRestaurantes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CargaRestaurantes()
    End Sub

    ''' <summary>
    ''' Reloads the list and selects the current restaurant again (the first one when there is none).
    ''' </summary>
    Private Sub CargaRestaurantes()
        Dim actual As Integer = _idRestaurante
        dgvRestaurantes.DataSource = db.GetRestaurantes(_idEmpresa)
        For Each columna As DataGridViewColumn In dgvRestaurantes.Columns
            columna.Visible = (columna.Name = "Nombre" OrElse columna.Name = "Poblacion" OrElse columna.Name = "TPVs")
        Next
        For Each fila As DataGridViewRow In dgvRestaurantes.Rows
            If CInt(fila.Cells("id").Value) = actual Then dgvRestaurantes.CurrentCell = fila.Cells("Nombre")
        Next
    End Sub

    Private Sub dgvRestaurantes_SelectionChanged(sender As Object, e As EventArgs) Handles dgvRestaurantes.SelectionChanged
        If dgvRestaurantes.SelectedRows.Count <> 1 Then Exit Sub
        _idRestaurante = CInt(dgvRestaurantes.SelectedRows(0).Cells("id").Value)
        With db.GetRestaurante(_idRestaurante).Rows(0)
            txtNombre.Text = .Item("Nombre").ToString
            txtCIF.Text = .Item("CIF").ToString
            txtTelefono.Text = .Item("Telefono").ToString
            txtEmail.Text = .Item("Email").ToString
            txtDireccion.Text = .Item("Direccion").ToString
            txtCodigoPostal.Text = .Item("CodigoPostal").ToString
            txtPoblacion.Text = .Item("Poblacion").ToString
            txtProvincia.Text = .Item("Provincia").ToString
            txtWeb.Text = .Item("Web").ToString
            txtHorario.Text = .Item("Horario").ToString
            txtFacturas.Text = .Item("ImpresoraFacturas").ToString
            txtTickets.Text = .Item("ImpresoraTickets").ToString
            txtComentario.Text = .Item("ComentarioPie").ToString
            MuestraLogotipo(TryCast(.Item("Logotipo"), Byte()))
        End With
        CargaZonas()
    End Sub

    Private Sub MuestraLogotipo(ByVal imagen As Byte())
        _logotipo = If(imagen IsNot Nothing AndAlso imagen.Length > 0, imagen, Nothing)
        pbLogotipo.Image = If(_logotipo Is Nothing, Nothing, Image.FromStream(New IO.MemoryStream(_logotipo)))
    End Sub

    Private Sub pbLogotipo_Click(sender As Object, e As EventArgs) Handles pbLogotipo.Click
        If ofdLogotipo.ShowDialog(Me) = DialogResult.OK Then MuestraLogotipo(IO.File.ReadAllBytes(ofdLogotipo.FileName))
    End Sub

    Private Sub btNuevo_Click(sender As Object, e As EventArgs) Handles btNuevo.Click
        dgvRestaurantes.ClearSelection()
        _idRestaurante = 0
        For Each t As TextBox In {txtNombre, txtCIF, txtTelefono, txtEmail, txtDireccion, txtCodigoPostal, txtPoblacion, txtProvincia, txtWeb, txtHorario, txtFacturas, txtTickets, txtComentario}
            t.Text = String.Empty
        Next
        MuestraLogotipo(Nothing)
        dgvZonas.DataSource = Nothing
    End Sub

    Private Sub btGuardar_Click(sender As Object, e As EventArgs) Handles btGuardar.Click
        If Not txtNombre.IsValid Then
            MessageBox.Show("Es obligatorio asignar un nombre al restaurante", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If _idRestaurante = 0 Then
            _idRestaurante = db.InsertRestaurante(_idEmpresa, txtNombre.Text, txtDireccion.Text, txtTelefono.Text, txtPoblacion.Text, txtProvincia.Text, txtCodigoPostal.Text, txtEmail.Text, txtHorario.Text, txtComentario.Text, txtWeb.Text, txtFacturas.Text, txtTickets.Text, _logotipo, txtCIF.Text)
        Else
            db.UpdateRestaurante(_idRestaurante, txtNombre.Text, txtDireccion.Text, txtTelefono.Text, txtPoblacion.Text, txtProvincia.Text, txtCodigoPostal.Text, txtEmail.Text, txtHorario.Text, txtComentario.Text, txtWeb.Text, txtFacturas.Text, txtTickets.Text, _logotipo, txtCIF.Text)
        End If
        MessageBox.Show("Los datos han sido actualizados correctamente", "Restaurantes", MessageBoxButtons.OK, MessageBoxIcon.Information)
        CargaRestaurantes()
    End Sub

    Private Sub btBorrar_Click(sender As Object, e As EventArgs) Handles btBorrar.Click
        If _idRestaurante = 0 Then Exit Sub
        If MessageBox.Show(String.Format("¿Seguro que desea eliminar el restaurante ""{0}""?", txtNombre.Text), "Confirmar borrado", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            db.DeleteRestaurante(_idRestaurante)
            _idRestaurante = 0
            CargaRestaurantes()
        End If
    End Sub

#Region "Zonas, TPVs y almacenes del restaurante"
    Private Sub CargaZonas()
        dgvZonas.DataSource = db.GetZonas(_idRestaurante)
        dgvZonas.Columns("id").Visible = False
        dgvZonas.Columns("idTarifa").Visible = False
    End Sub

    Private Function IdZona() As Integer
        If dgvZonas.SelectedRows.Count <> 1 Then Return 0
        Return CInt(dgvZonas.SelectedRows(0).Cells("id").Value)
    End Function

    Private Sub btNuevaZona_Click(sender As Object, e As EventArgs) Handles btNuevaZona.Click
        If _idRestaurante = 0 Then Exit Sub
        NewForm(Me, Formulario.frmZona, _idRestaurante, 0).Dispose()
        CargaZonas()
    End Sub

    Private Sub btEditarZona_Click(sender As Object, e As EventArgs) Handles btEditarZona.Click, dgvZonas.CellDoubleClick
        If IdZona() = 0 OrElse Not btEditarZona.Enabled Then Exit Sub
        NewForm(Me, Formulario.frmZona, _idRestaurante, IdZona()).Dispose()
        CargaZonas()
    End Sub

    Private Sub btBorrarZona_Click(sender As Object, e As EventArgs) Handles btBorrarZona.Click
        If IdZona() = 0 Then Exit Sub
        If MessageBox.Show(String.Format("¿Seguro que desea eliminar la zona ""{0}""?", dgvZonas.SelectedRows(0).Cells("Nombre").Value), "Confirmar borrado", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            db.DeleteZona(IdZona())
            CargaZonas()
        End If
    End Sub

    Private Sub btTPVs_Click(sender As Object, e As EventArgs) Handles btTPVs.Click
        If _idRestaurante = 0 Then Exit Sub
        NewForm(Me, Formulario.frmTPVs, _idRestaurante).Dispose()
        CargaRestaurantes()
    End Sub

    Private Sub btAlmacenes_Click(sender As Object, e As EventArgs) Handles btAlmacenes.Click
        If _idRestaurante = 0 Then Exit Sub
        NewForm(Me, Formulario.frmAlmacenes, _idRestaurante).Dispose()
    End Sub
#End Region
End Class
