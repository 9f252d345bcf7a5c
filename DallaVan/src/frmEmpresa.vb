Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports Microsoft.VisualBasic
Public Class frmEmpresa
    ''' <summary>
    ''' Set whenever a company row is loaded or inserted, and exposed read-only through the Empresa
    ''' property. It is built from the form's field values, not reread from the database.
    ''' </summary>
    Dim _empresa As Empresa
    ReadOnly Property Empresa()
        Get
            Return _empresa
        End Get
    End Property
    ''' <summary>
    ''' Zero means a new company. A positive value is the company id used to load the row in
    ''' ActualizarDatos. GuardarDatos sets it after an insert.
    ''' </summary>
    Dim _id As Integer = 0
    ''' <summary>
    ''' Holds the result of db.getEmpresa. Whether it has rows decides between update and insert in
    ''' GuardarDatos, and its first row supplies the id for the restaurants form.
    ''' </summary>
    Dim dt As DataTable
    Public Sub New(Optional id As Integer = 0)
        InitializeComponent()

        ' For a new company, restaurants cannot be managed yet because no id exists. For an
        ' existing one, the restaurant count is locked since it is only sent on insert.
        _id = id
        If _id = 0 Then
            ' nueva empresa
            btnRestaurantes.Enabled = False
        Else
            txtRestaurantes.Enabled = False
            btnRestaurantes.Enabled = True
        End If
        ' Loads the fields during construction. The Load handler calls ActualizarDatos again after
        ' applying the button permissions.
        ActualizarDatos()
    End Sub
    Private Sub btnRestaurantes_Click(sender As System.Object, e As System.EventArgs) Handles btnRestaurantes.Click
        Dim ret as Form

        ' Without a loaded row there is no company id to pass, so the click does nothing.
        If not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
            ret = NewForm(Me, Formulario.frmRestaurantes, dt.Rows(0)("id"))
            ' Reloads the row afterwards so the form shows the current stored values, such as
            ' NumRestaurantes.
            actualizarDatos()
        End If
    End Sub
    Private Sub btnGuardar_Click(sender As System.Object, e As System.EventArgs) Handles btnGuardar.Click
        ' The checks run in order, and only the first failing one is reported. GuardarDatos runs
        ' only when every check passes.
        If Not txtNombre.IsValid Then
            MessageBox.Show("Es obligatorio asignar un nombre a la empresa", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf Not txtTelefono.IsValid Then
            MessageBox.Show("El teléfono tiene que ser numérico", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf Not txtCodigoPostal.isValid Then
            MessageBox.Show("El código postal tiene que ser numérico", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf Not txtAdminPass.IsValid Then
            MessageBox.Show("Debe establecer una contraseña de acceso para el administrador general de la empresa", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf dtFechaRenovacion.Value.Date <= DateTime.Now Then
            MessageBox.Show("Debes seleccionar una fecha de renovaci" & ChrW(243) & "n posterior al d" & ChrW(237) & "a de hoy", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf Not txtRestaurantes.isValid Then
            MessageBox.Show("Debes indicar cuántos restaurantes se van a generar para esta empresa", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' actualizar o crear ... 
            GuardarDatos()
        End If
    End Sub

    Private Sub GuardarDatos()
        Dim returnValue As Integer,  r as Integer=0
        ' Empty or non-numeric text leaves r at 0, and "3" gives 3. The value is only sent by the
        ' insert branch.
        If not String.IsNullOrEmpty(txtRestaurantes.Text) AndAlso IsNumeric (txtRestaurantes.Text) Then
            r = cInt(txtRestaurantes.Text)
        End If

        ' A loaded row means update. The in-memory _empresa is then patched field by field so it
        ' matches what was written.
        If not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
            db.UpdateEmpresa(dt.Rows(0)("id"), txtNombre.Text, txtCIF.Text, txtDireccion.Text, _
                             txtCodigoPostal.Text, txtPoblacion.Text, txtProvincia.Text, txtTelefono.Text, txtEmail.Text, txtWeb.Text, txtAdminPass.Text, dtFechaRenovacion.Value.Date, DirectCast(cboVersion.SelectedItem, ComboItem).id)
            _empresa.Nombre = txtNombre.Text
            _empresa.CIF = txtCIF.Text
            _empresa.Direccion = txtDireccion.Text
            _empresa.CodigoPostal = txtCodigoPostal.Text
            _empresa.Poblacion = txtPoblacion.Text
            _empresa.Provincia = txtProvincia.Text
            _empresa.Telefono = txtTelefono.Text
            _empresa.Email = txtEmail.Text
            _empresa.Web = txtWeb.Text
            _empresa.AdminPass = txtAdminPass.Text
            _empresa.FechaRenovacion = dtFechaRenovacion.Value.Date
            _empresa.Version = DirectCast(cboVersion.SelectedItem, ComboItem).id
            MessageBox.Show("Los datos han sido actualizados correctamente", "LanreTec", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Else
            ' Crear una nueva...
            returnValue = db.InsertEmpresa(txtNombre.Text, txtCIF.Text, txtDireccion.Text, _
                             txtCodigoPostal.Text, txtPoblacion.Text, txtProvincia.Text, txtTelefono.Text, txtEmail.Text, txtWeb.Text, r, txtAdminPass.Text, dtFechaRenovacion.Value.Date, DirectCast(cboVersion.SelectedItem, ComboItem).id)

            _empresa = New Empresa(returnValue, txtNombre.Text, txtCIF.Text, txtDireccion.Text, txtCodigoPostal.Text, _
                 txtPoblacion.Text, txtProvincia.Text, txtTelefono.Text, txtEmail.Text, txtWeb.Text, txtAdminPass.Text, _
                                   dtFechaRenovacion.Value.Date, DirectCast(cboVersion.SelectedItem, ComboItem).id)

            ' Rereads the new row and stores its id, so a later save takes the update branch and
            ' the restaurants button has an id to pass.
            dt = db.GetEmpresa(returnValue)
            _id = returnValue
            txtRestaurantes.Enabled = False
            MessageBox.Show("Has creado correctamente la empresa. Ahora debes asignar un restaurante a este TPV", "LanreTec", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

        End If

        ' Reached after both branches. The final reload repopulates the fields from the stored
        ' row, because _id is now positive.
        btnRestaurantes.Enabled = True
        actualizarDatos()

    End Sub

    Private Sub frmEmpresa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The restaurants button is checked against Restaurantes together with Zonas and Planos.
        CompruebaPermisosBoton(Permisos.Empresa, btnGuardar)
        CompruebaPermisosBoton(Permisos.Restaurantes, btnRestaurantes, Permisos.Zonas, Permisos.Planos)
        ActualizarDatos()
    End Sub
    Private Sub ActualizarDatos()
        Dim dr As DataRow

        ' The list is rebuilt and reset to the first entry on every reload. A loaded row then
        ' overrides the selection through its Version column.
        cboVersion.Items.Clear()
        cboVersion.Items.Add(New ComboItem(1, "LanreTec 1.0", ""))
        cboVersion.Items.Add(New ComboItem(2, "LanreTec 2.0", ""))
        cboVersion.Items.Add(New ComboItem(3, "LanreTec 3.0", ""))
        cboVersion.SelectedIndex = 0

        ' Editing is enabled only when the logged-in user's ID equals 9999; every other user gets
        ' a read-only form.
        If UsuarioLogueado.ID = 9999 Then
            txtNombre.Enabled = True
            txtCIF.Enabled = True
            txtDireccion.Enabled = True
            txtTelefono.Enabled = True
            txtProvincia.Enabled = True
            txtPoblacion.Enabled = True
            txtCodigoPostal.Enabled = True
            txtEmail.Enabled = True
            txtWeb.Enabled = True
            ' The restaurant count stays editable only while creating a company.
            if _id = 0 Then txtRestaurantes.Enabled = True
            dtFechaRenovacion.Enabled = True
            cboVersion.Enabled = True

            txtAdminPass.Enabled = True
            btnGuardar.Enabled = True
        Else
            txtNombre.Enabled = False
            txtCIF.Enabled = False
            txtDireccion.Enabled = False
            txtTelefono.Enabled = False
            txtProvincia.Enabled = False
            txtPoblacion.Enabled = False
            txtCodigoPostal.Enabled = False
            txtEmail.Enabled = False
            txtWeb.Enabled = False
            txtRestaurantes.Enabled = False
            dtFechaRenovacion.Enabled = False
            cboVersion.Enabled = False

            txtAdminPass.Enabled = False
            btnGuardar.Enabled = False
        End If

        If _id > 0 Then
            dt = db.getEmpresa(_id)
            ' If the lookup does not return exactly one row, the fields keep their previous
            ' contents and _empresa is not rebuilt.
            If dt.Rows.Count = 1 Then
                dr = dt.Rows(0)
                txtNombre.Text = dr("Nombre").ToString
                txtCIF.Text = dr("CIF").ToString
                txtDireccion.Text = dr("Direccion").ToString
                txtCodigoPostal.Text = dr("CodigoPostal").ToString
                txtPoblacion.Text = dr("Poblacion").ToString
                txtProvincia.Text = dr("Provincia").ToString
                txtTelefono.Text = dr("Telefono").ToString
                txtEmail.Text = dr("Email").ToString
                txtWeb.Text = dr("Web").ToString
                txtRestaurantes.Text = dr("NumRestaurantes").ToString
                txtAdminPass.Text = dr("AdminPass").ToString
                ' A null date leaves the picker at whatever value it already had.
                If Not IsDBNull(dr("FechaRenovacion")) Then dtFechaRenovacion.Value = dr("FechaRenovacion")
                ' Version maps to a list position by subtracting one. For example, Version 2 gives
                ' index 1, which is the item with id 2.
                If IsNumeric(dr("Version")) Then cboVersion.SelectedIndex = cInt(dr("Version")) - 1

                ' Built after the fields are filled, so it takes the stored password before it may
                ' be masked below.
                _empresa = New Empresa(cInt(dr("id")), txtNombre.Text, txtCIF.Text, txtDireccion.Text, txtCodigoPostal.Text, _
                     txtPoblacion.Text, txtProvincia.Text, txtTelefono.Text, txtEmail.Text, txtWeb.Text, txtAdminPass.Text, _
                                       dtFechaRenovacion.Value.Date, DirectCast(cboVersion.SelectedItem, ComboItem).id)
                dr = Nothing
            End If


            If UsuarioLogueado.ID = 9999 Then
                btnGuardar.Visible = True
            Else
                btnGuardar.Visible = False
                ' Users other than 9999 see a fixed placeholder instead of the stored password,
                ' and the save button is hidden.
                txtAdminPass.Text = "*********"
            End If
        End If

    End Sub
End Class
