''' <summary>
''' Edits one terminal record, chosen by the id given to the constructor. On load it locks the name
''' and location fields by permission, binds the lookup combos and fills the fields from the
''' database row. Changing the location reloads that location's warehouse list. Saving checks the
''' inputs and writes every field back, asking first when the location differs from the loaded one,
''' which is kept in _restauranteActual.
''' </summary>
Public Class frmTPV
    Private _idTPV As Integer = 0
    ''' <summary>
    ''' Location read from the row; stays 0 when the row's idRestaurante is null.
    ''' </summary>
    Private _restauranteActual As Integer = 0
    Public Sub New(idTPV As Integer)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _idTPV = idTPV
    End Sub

    Private Sub frmTPV_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'comprobamos los permisos
        CompruebaPermisosBoton(Permisos.Almacenes, btAlmacenes, "", "")

        ' Locks name and location for user IDs of 6666 or higher, or for users with the limited
        ' terminal permission but not the full one; And evaluates both permission checks.
        If UsuarioLogueado.ID >= 6666 OrElse (CompruebaPermisos(Permisos.TPVsLimitado, False) And Not CompruebaPermisos(Permisos.TPVs, False)) Then
            txtNombre.Enabled = False
            cboUbicaciones.Enabled = False
        End If
        CargaDatos()
    End Sub

    Private Sub CargaDatos()
        'cargamos los activos
        cboActivo.DataSource = Nothing
        ' The combos are bound before the row is read so the SelectedValue assignments below can
        ' match their rows.
        Dim dt As DataTable = db.GetActivoSiNo()
        cboActivo.DataSource = dt
        cboActivo.DisplayMember = "Nombre"
        cboActivo.ValueMember = "id"

        'cargamos los tipos de acceso
        cboTipoAcceso.DataSource = Nothing
        Dim dt2 As DataTable = db.GetAccesos()
        cboTipoAcceso.DataSource = dt2
        cboTipoAcceso.DisplayMember = "Tipo"
        cboTipoAcceso.ValueMember = "id"

        'cargamos los datos
        Dim rs As DataTable = db.GetTPV(_idTPV)

        ' Rows(0) throws if GetTPV returns no row for the id.
        With rs.Rows(0)
            ' An empty name falls back to "TPV " plus hddserial, so serial X gives "TPV X"; IIf
            ' evaluates both branches.
            txtNombre.Text = IIf(.Item("NombreTPV").ToString = "", String.Format("TPV {0}", .Item("hddserial")), .Item("NombreTPV").ToString)
            txtTiempoBloqueo.Text = IIf(.Item("TiempoBloqueo").ToString = "", "0", .Item("TiempoBloqueo").ToString)
            txtEfectivo.Text = IIf(.Item("Efectivo").ToString = "", "0", .Item("Efectivo").ToString)
            ' The warehouse list may still belong to another location here, so the selection is
            ' repeated once the right list is loaded.
            cboAlmacen.SelectedValue = .Item("idAlmacen")
            cboActivo.SelectedValue = Convert.ToInt32(.Item("Activo"))
            cboTipoAcceso.SelectedValue = .Item("TipoAcceso")

            If Not IsDBNull(.Item("idRestaurante")) Then
                _restauranteActual = .Item("idRestaurante")
                LoadAlmacenes(_restauranteActual)

                Dim dtUbicaciones As DataTable = db.GetUbicaciones()
                cboUbicaciones.DataSource = dtUbicaciones
                cboUbicaciones.ValueMember = "id"
                cboUbicaciones.DisplayMember = "Ubicacion"
                ' Rebinding and selecting can raise SelectedIndexChanged, which reloads the
                ' warehouse list, so the warehouse is selected again afterwards.
                cboUbicaciones.SelectedValue = _restauranteActual
                cboAlmacen.SelectedValue = .Item("idAlmacen")

            End If
        End With
    End Sub

    ''' <summary>
    ''' Clearing DataSource first drops the old list and its selection before the new location's
    ''' warehouses are bound.
    ''' </summary>
    Private Sub LoadAlmacenes(idRestaurante As Integer)
        'cargamos almacenes
        cboAlmacen.DataSource = Nothing
        Dim dt3 As DataTable = db.GetAlmacenes(idRestaurante)
        cboAlmacen.DataSource = dt3
        cboAlmacen.DisplayMember = "Nombre"
        cboAlmacen.ValueMember = "id"
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        'guardamos la información
        If IsNumeric(cboActivo.SelectedValue) AndAlso IsNumeric(cboAlmacen.SelectedValue) AndAlso IsNumeric(cboTipoAcceso.SelectedValue) AndAlso txtEfectivo.IsValid AndAlso txtTiempoBloqueo.IsValid AndAlso txtNombre.IsValid Then
            ' When the location changed, answering No saves nothing and shows no message.
            If cboUbicaciones.SelectedValue <> _restauranteActual Then
                If MessageBox.Show("¿Seguro que desea cambiar la ubicación de este TPV?", "Mover TPV", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    'movemos el terminal
                    db.UpdateTPV(_idTPV, cboAlmacen.SelectedValue, txtNombre.Text, cboTipoAcceso.SelectedValue, txtTiempoBloqueo.Text, txtEfectivo.Text, cboActivo.SelectedValue, cboUbicaciones.SelectedValue)
                    MessageBox.Show("Los datos han sido actualizados correctamente", "LanreTec", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                db.UpdateTPV(_idTPV, cboAlmacen.SelectedValue, txtNombre.Text, cboTipoAcceso.SelectedValue, txtTiempoBloqueo.Text, txtEfectivo.Text, cboActivo.SelectedValue, cboUbicaciones.SelectedValue)
                MessageBox.Show("Los datos han sido actualizados correctamente", "LanreTec", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            MessageBox.Show("Por favor, rellene los campos obligatorios", "LanreTec", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btAlmacenes_Click(sender As Object, e As EventArgs) Handles btAlmacenes.Click
        ' Reloading afterwards refreshes the warehouse lists but discards unsaved edits on this
        ' form.
        NewForm(Me, Formulario.frmAlmacenes, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
        CargaDatos()
    End Sub

    Private Sub cboUbicaciones_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboUbicaciones.SelectedIndexChanged
        If cboUbicaciones.SelectedItem IsNot Nothing Then
            ' While binding, DataSource is set before ValueMember, so SelectedValue can briefly be
            ' a row object; this check skips that case.
            If TypeOf cboUbicaciones.SelectedValue Is Integer Then
                LoadAlmacenes(cboUbicaciones.SelectedValue)
            End If
        End If
    End Sub
End Class
