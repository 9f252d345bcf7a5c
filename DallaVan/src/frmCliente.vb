''' <summary>
''' Editor of one client. idCliente 0 creates a new one. Saving needs a name or company and a
''' phone or email (Cliente.IsValid); the form closes once the client is stored.
''' </summary>
Public Class frmCliente
    Private _id As Integer = 0

    Public Sub New(Optional ByVal idCliente As Integer = 0)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _id = idCliente
        If _id > 0 Then
            Dim c As New Cliente(_id)
            txtNombre.Text = c.Nombre
            txtEmpresa.Text = c.Empresa
            txtContacto.Text = c.Persona
            txtDNI.Text = c.DNI
            txtTelefono.Text = c.Telefono
            txtEmail.Text = c.Email
            txtDireccion.Text = c.Direccion
            txtNacionalidad.Text = c.Nacionalidad
            txtIdioma.Text = c.Idioma
        End If

    End Sub

    Private Sub btGuardar_Click(sender As Object, e As EventArgs) Handles btGuardar.Click
        Dim c As New Cliente(txtNombre.Text, txtEmpresa.Text, txtContacto.Text, txtDNI.Text, txtTelefono.Text, txtEmail.Text, txtDireccion.Text, Date.Now, 0, txtNacionalidad.Text, txtIdioma.Text, 0, 0, _id)
        If Not c.IsValid Then
            MessageBox.Show("Indique el nombre o la empresa, y el teléfono o el email", "Faltan datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If _id = 0 Then
            _id = db.InsertCliente(c.Nombre, c.Empresa, c.Persona, c.DNI, c.Telefono, c.Email, c.Direccion, c.Nacionalidad, c.Idioma)
        Else
            db.UpdateCliente(_id, c.Nombre, c.Empresa, c.Persona, c.DNI, c.Telefono, c.Email, c.Direccion, c.Nacionalidad, c.Idioma)
        End If
        MessageBox.Show("Los datos han sido actualizados correctamente", "Cliente", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub
End Class
