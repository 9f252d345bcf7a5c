<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSocios
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbBuscar = New MisControles.Etiqueta()
        Me.txtBuscar = New MisControles.CajaTexto()
        Me.cboFiltro = New MisControles.Combo()
        Me.dgvSocios = New MisControles.Tabla()
        Me.btNuevo = New MisControles.BotonAzul()
        Me.btBorrar = New MisControles.BotonAzul()
        Me.btConfiguracion = New MisControles.BotonAzul()
        Me.lbNombre = New MisControles.Etiqueta()
        Me.txtNombre = New MisControles.CajaTexto()
        Me.lbEmpresa = New MisControles.Etiqueta()
        Me.txtEmpresa = New MisControles.CajaTexto()
        Me.lbContacto = New MisControles.Etiqueta()
        Me.txtContacto = New MisControles.CajaTexto()
        Me.lbDNI = New MisControles.Etiqueta()
        Me.txtDNI = New MisControles.CajaTexto()
        Me.lbTelefono = New MisControles.Etiqueta()
        Me.txtTelefono = New MisControles.CajaTexto()
        Me.lbEmail = New MisControles.Etiqueta()
        Me.txtEmail = New MisControles.CajaTexto()
        Me.lbDireccion = New MisControles.Etiqueta()
        Me.txtDireccion = New MisControles.CajaTexto()
        Me.lbNacionalidad = New MisControles.Etiqueta()
        Me.txtNacionalidad = New MisControles.CajaTexto()
        Me.lbIdioma = New MisControles.Etiqueta()
        Me.txtIdioma = New MisControles.CajaTexto()
        Me.lbTipoSocio = New MisControles.Etiqueta()
        Me.cboTipoSocio = New MisControles.Combo()
        Me.chkAsignar = New MisControles.Tick()
        Me.lbMibelor = New MisControles.Etiqueta()
        Me.btGuardar = New MisControles.BotonAzul()
        Me.btAsignar = New MisControles.BotonAzul()
        Me.btRenovar = New MisControles.BotonAzul()
        Me.btAnular = New MisControles.BotonAzul()
        Me.btHistorial = New MisControles.BotonAzul()
        Me.Teclado = New Teclado.Teclado()
        CType(Me.dgvSocios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbBuscar
        '
        Me.lbBuscar.AutoSize = True
        Me.lbBuscar.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbBuscar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbBuscar.Location = New System.Drawing.Point(12, 141)
        Me.lbBuscar.Name = "lbBuscar"
        Me.lbBuscar.Size = New System.Drawing.Size(59, 21)
        Me.lbBuscar.TabIndex = 0
        Me.lbBuscar.Text = "Buscar:"
        '
        'txtBuscar
        '
        Me.txtBuscar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtBuscar.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBuscar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtBuscar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtBuscar.Location = New System.Drawing.Point(80, 136)
        Me.txtBuscar.Margin = New System.Windows.Forms.Padding(6)
        Me.txtBuscar.Name = "txtBuscar"
        Me.txtBuscar.Size = New System.Drawing.Size(232, 33)
        Me.txtBuscar.TabIndex = 1
        '
        'cboFiltro
        '
        Me.cboFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFiltro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboFiltro.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboFiltro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboFiltro.FormattingEnabled = True
        Me.cboFiltro.Location = New System.Drawing.Point(320, 136)
        Me.cboFiltro.Name = "cboFiltro"
        Me.cboFiltro.Size = New System.Drawing.Size(200, 33)
        Me.cboFiltro.TabIndex = 2
        '
        'dgvSocios
        '
        Me.dgvSocios.AllowUserToAddRows = False
        Me.dgvSocios.AllowUserToDeleteRows = False
        Me.dgvSocios.AllowUserToResizeRows = False
        Me.dgvSocios.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvSocios.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dgvSocios.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dgvSocios.DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dgvSocios.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dgvSocios.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dgvSocios.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvSocios.Location = New System.Drawing.Point(12, 176)
        Me.dgvSocios.MultiSelect = False
        Me.dgvSocios.Name = "dgvSocios"
        Me.dgvSocios.ReadOnly = True
        Me.dgvSocios.RowHeadersVisible = False
        Me.dgvSocios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSocios.Size = New System.Drawing.Size(508, 252)
        Me.dgvSocios.TabIndex = 3
        '
        'btNuevo
        '
        Me.btNuevo.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btNuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btNuevo.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btNuevo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btNuevo.Location = New System.Drawing.Point(12, 437)
        Me.btNuevo.Name = "btNuevo"
        Me.btNuevo.Size = New System.Drawing.Size(120, 35)
        Me.btNuevo.TabIndex = 4
        Me.btNuevo.Text = "Nuevo socio"
        Me.btNuevo.UseVisualStyleBackColor = False
        '
        'btBorrar
        '
        Me.btBorrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btBorrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btBorrar.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btBorrar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btBorrar.Location = New System.Drawing.Point(138, 437)
        Me.btBorrar.Name = "btBorrar"
        Me.btBorrar.Size = New System.Drawing.Size(100, 35)
        Me.btBorrar.TabIndex = 5
        Me.btBorrar.Text = "Borrar"
        Me.btBorrar.UseVisualStyleBackColor = False
        '
        'btConfiguracion
        '
        Me.btConfiguracion.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btConfiguracion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btConfiguracion.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btConfiguracion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btConfiguracion.Location = New System.Drawing.Point(360, 437)
        Me.btConfiguracion.Name = "btConfiguracion"
        Me.btConfiguracion.Size = New System.Drawing.Size(160, 35)
        Me.btConfiguracion.TabIndex = 6
        Me.btConfiguracion.Text = "Configuración"
        Me.btConfiguracion.UseVisualStyleBackColor = False
        '
        'lbNombre
        '
        Me.lbNombre.AutoSize = True
        Me.lbNombre.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbNombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbNombre.Location = New System.Drawing.Point(532, 136)
        Me.lbNombre.Name = "lbNombre"
        Me.lbNombre.Size = New System.Drawing.Size(100, 21)
        Me.lbNombre.TabIndex = 7
        Me.lbNombre.Text = "Nombre"
        '
        'txtNombre
        '
        Me.txtNombre.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtNombre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNombre.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtNombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtNombre.Location = New System.Drawing.Point(532, 158)
        Me.txtNombre.Margin = New System.Windows.Forms.Padding(6)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(154, 33)
        Me.txtNombre.TabIndex = 8
        '
        'lbEmpresa
        '
        Me.lbEmpresa.AutoSize = True
        Me.lbEmpresa.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbEmpresa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbEmpresa.Location = New System.Drawing.Point(694, 136)
        Me.lbEmpresa.Name = "lbEmpresa"
        Me.lbEmpresa.Size = New System.Drawing.Size(100, 21)
        Me.lbEmpresa.TabIndex = 9
        Me.lbEmpresa.Text = "Empresa"
        '
        'txtEmpresa
        '
        Me.txtEmpresa.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtEmpresa.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEmpresa.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtEmpresa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtEmpresa.Location = New System.Drawing.Point(694, 158)
        Me.txtEmpresa.Margin = New System.Windows.Forms.Padding(6)
        Me.txtEmpresa.Name = "txtEmpresa"
        Me.txtEmpresa.Size = New System.Drawing.Size(154, 33)
        Me.txtEmpresa.TabIndex = 10
        '
        'lbContacto
        '
        Me.lbContacto.AutoSize = True
        Me.lbContacto.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbContacto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbContacto.Location = New System.Drawing.Point(856, 136)
        Me.lbContacto.Name = "lbContacto"
        Me.lbContacto.Size = New System.Drawing.Size(100, 21)
        Me.lbContacto.TabIndex = 11
        Me.lbContacto.Text = "Persona de contacto"
        '
        'txtContacto
        '
        Me.txtContacto.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtContacto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtContacto.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtContacto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtContacto.Location = New System.Drawing.Point(856, 158)
        Me.txtContacto.Margin = New System.Windows.Forms.Padding(6)
        Me.txtContacto.Name = "txtContacto"
        Me.txtContacto.Size = New System.Drawing.Size(154, 33)
        Me.txtContacto.TabIndex = 12
        '
        'lbDNI
        '
        Me.lbDNI.AutoSize = True
        Me.lbDNI.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbDNI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbDNI.Location = New System.Drawing.Point(532, 194)
        Me.lbDNI.Name = "lbDNI"
        Me.lbDNI.Size = New System.Drawing.Size(100, 21)
        Me.lbDNI.TabIndex = 13
        Me.lbDNI.Text = "DNI"
        '
        'txtDNI
        '
        Me.txtDNI.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtDNI.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDNI.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtDNI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtDNI.Location = New System.Drawing.Point(532, 216)
        Me.txtDNI.Margin = New System.Windows.Forms.Padding(6)
        Me.txtDNI.Name = "txtDNI"
        Me.txtDNI.Size = New System.Drawing.Size(154, 33)
        Me.txtDNI.TabIndex = 14
        '
        'lbTelefono
        '
        Me.lbTelefono.AutoSize = True
        Me.lbTelefono.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbTelefono.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbTelefono.Location = New System.Drawing.Point(694, 194)
        Me.lbTelefono.Name = "lbTelefono"
        Me.lbTelefono.Size = New System.Drawing.Size(100, 21)
        Me.lbTelefono.TabIndex = 15
        Me.lbTelefono.Text = "Teléfono"
        '
        'txtTelefono
        '
        Me.txtTelefono.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtTelefono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTelefono.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtTelefono.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtTelefono.Location = New System.Drawing.Point(694, 216)
        Me.txtTelefono.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(154, 33)
        Me.txtTelefono.TabIndex = 16
        '
        'lbEmail
        '
        Me.lbEmail.AutoSize = True
        Me.lbEmail.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbEmail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbEmail.Location = New System.Drawing.Point(856, 194)
        Me.lbEmail.Name = "lbEmail"
        Me.lbEmail.Size = New System.Drawing.Size(100, 21)
        Me.lbEmail.TabIndex = 17
        Me.lbEmail.Text = "Email"
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEmail.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtEmail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtEmail.Location = New System.Drawing.Point(856, 216)
        Me.txtEmail.Margin = New System.Windows.Forms.Padding(6)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(154, 33)
        Me.txtEmail.TabIndex = 18
        '
        'lbDireccion
        '
        Me.lbDireccion.AutoSize = True
        Me.lbDireccion.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbDireccion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbDireccion.Location = New System.Drawing.Point(532, 252)
        Me.lbDireccion.Name = "lbDireccion"
        Me.lbDireccion.Size = New System.Drawing.Size(100, 21)
        Me.lbDireccion.TabIndex = 19
        Me.lbDireccion.Text = "Dirección"
        '
        'txtDireccion
        '
        Me.txtDireccion.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtDireccion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDireccion.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtDireccion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtDireccion.Location = New System.Drawing.Point(532, 274)
        Me.txtDireccion.Margin = New System.Windows.Forms.Padding(6)
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(154, 33)
        Me.txtDireccion.TabIndex = 20
        '
        'lbNacionalidad
        '
        Me.lbNacionalidad.AutoSize = True
        Me.lbNacionalidad.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbNacionalidad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbNacionalidad.Location = New System.Drawing.Point(694, 252)
        Me.lbNacionalidad.Name = "lbNacionalidad"
        Me.lbNacionalidad.Size = New System.Drawing.Size(100, 21)
        Me.lbNacionalidad.TabIndex = 21
        Me.lbNacionalidad.Text = "Nacionalidad"
        '
        'txtNacionalidad
        '
        Me.txtNacionalidad.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtNacionalidad.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNacionalidad.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtNacionalidad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtNacionalidad.Location = New System.Drawing.Point(694, 274)
        Me.txtNacionalidad.Margin = New System.Windows.Forms.Padding(6)
        Me.txtNacionalidad.Name = "txtNacionalidad"
        Me.txtNacionalidad.Size = New System.Drawing.Size(154, 33)
        Me.txtNacionalidad.TabIndex = 22
        '
        'lbIdioma
        '
        Me.lbIdioma.AutoSize = True
        Me.lbIdioma.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbIdioma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbIdioma.Location = New System.Drawing.Point(856, 252)
        Me.lbIdioma.Name = "lbIdioma"
        Me.lbIdioma.Size = New System.Drawing.Size(100, 21)
        Me.lbIdioma.TabIndex = 23
        Me.lbIdioma.Text = "Idioma"
        '
        'txtIdioma
        '
        Me.txtIdioma.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtIdioma.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIdioma.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtIdioma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtIdioma.Location = New System.Drawing.Point(856, 274)
        Me.txtIdioma.Margin = New System.Windows.Forms.Padding(6)
        Me.txtIdioma.Name = "txtIdioma"
        Me.txtIdioma.Size = New System.Drawing.Size(154, 33)
        Me.txtIdioma.TabIndex = 24
        '
        'lbTipoSocio
        '
        Me.lbTipoSocio.AutoSize = True
        Me.lbTipoSocio.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbTipoSocio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbTipoSocio.Location = New System.Drawing.Point(532, 310)
        Me.lbTipoSocio.Name = "lbTipoSocio"
        Me.lbTipoSocio.Size = New System.Drawing.Size(100, 21)
        Me.lbTipoSocio.TabIndex = 25
        Me.lbTipoSocio.Text = "Tipo de socio"
        '
        'cboTipoSocio
        '
        Me.cboTipoSocio.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboTipoSocio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTipoSocio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboTipoSocio.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboTipoSocio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboTipoSocio.FormattingEnabled = True
        Me.cboTipoSocio.Location = New System.Drawing.Point(532, 332)
        Me.cboTipoSocio.Name = "cboTipoSocio"
        Me.cboTipoSocio.Size = New System.Drawing.Size(316, 33)
        Me.cboTipoSocio.TabIndex = 26
        '
        'chkAsignar
        '
        Me.chkAsignar.AutoSize = True
        Me.chkAsignar.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.chkAsignar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkAsignar.Location = New System.Drawing.Point(856, 336)
        Me.chkAsignar.Name = "chkAsignar"
        Me.chkAsignar.Size = New System.Drawing.Size(150, 25)
        Me.chkAsignar.TabIndex = 27
        Me.chkAsignar.Text = "Asignar Mibelor"
        Me.chkAsignar.UseVisualStyleBackColor = True
        '
        'lbMibelor
        '
        Me.lbMibelor.AutoSize = True
        Me.lbMibelor.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbMibelor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbMibelor.Location = New System.Drawing.Point(532, 380)
        Me.lbMibelor.Name = "lbMibelor"
        Me.lbMibelor.Size = New System.Drawing.Size(200, 21)
        Me.lbMibelor.TabIndex = 28
        Me.lbMibelor.Text = "Mibelor disponibles:"
        '
        'btGuardar
        '
        Me.btGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btGuardar.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btGuardar.Location = New System.Drawing.Point(872, 374)
        Me.btGuardar.Name = "btGuardar"
        Me.btGuardar.Size = New System.Drawing.Size(140, 35)
        Me.btGuardar.TabIndex = 29
        Me.btGuardar.Text = "Guardar"
        Me.btGuardar.UseVisualStyleBackColor = False
        '
        'btAsignar
        '
        Me.btAsignar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btAsignar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btAsignar.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btAsignar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btAsignar.Location = New System.Drawing.Point(532, 437)
        Me.btAsignar.Name = "btAsignar"
        Me.btAsignar.Size = New System.Drawing.Size(115, 35)
        Me.btAsignar.TabIndex = 30
        Me.btAsignar.Text = "Asignar"
        Me.btAsignar.UseVisualStyleBackColor = False
        '
        'btRenovar
        '
        Me.btRenovar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btRenovar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btRenovar.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btRenovar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btRenovar.Location = New System.Drawing.Point(653, 437)
        Me.btRenovar.Name = "btRenovar"
        Me.btRenovar.Size = New System.Drawing.Size(115, 35)
        Me.btRenovar.TabIndex = 31
        Me.btRenovar.Text = "Renovar"
        Me.btRenovar.UseVisualStyleBackColor = False
        '
        'btAnular
        '
        Me.btAnular.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btAnular.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btAnular.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btAnular.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btAnular.Location = New System.Drawing.Point(774, 437)
        Me.btAnular.Name = "btAnular"
        Me.btAnular.Size = New System.Drawing.Size(115, 35)
        Me.btAnular.TabIndex = 32
        Me.btAnular.Text = "Anular"
        Me.btAnular.UseVisualStyleBackColor = False
        '
        'btHistorial
        '
        Me.btHistorial.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btHistorial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btHistorial.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btHistorial.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btHistorial.Location = New System.Drawing.Point(895, 437)
        Me.btHistorial.Name = "btHistorial"
        Me.btHistorial.Size = New System.Drawing.Size(117, 35)
        Me.btHistorial.TabIndex = 33
        Me.btHistorial.Text = "Historial"
        Me.btHistorial.UseVisualStyleBackColor = False
        '
        'Teclado
        '
        Me.Teclado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Teclado.BackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(8, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.Teclado.Location = New System.Drawing.Point(0, 482)
        Me.Teclado.Name = "Teclado"
        Me.Teclado.Size = New System.Drawing.Size(1024, 246)
        Me.Teclado.TabIndex = 34
        '
        'frmSocios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.Teclado)
        Me.Controls.Add(Me.btHistorial)
        Me.Controls.Add(Me.btAnular)
        Me.Controls.Add(Me.btRenovar)
        Me.Controls.Add(Me.btAsignar)
        Me.Controls.Add(Me.btGuardar)
        Me.Controls.Add(Me.lbMibelor)
        Me.Controls.Add(Me.chkAsignar)
        Me.Controls.Add(Me.cboTipoSocio)
        Me.Controls.Add(Me.lbTipoSocio)
        Me.Controls.Add(Me.txtIdioma)
        Me.Controls.Add(Me.lbIdioma)
        Me.Controls.Add(Me.txtNacionalidad)
        Me.Controls.Add(Me.lbNacionalidad)
        Me.Controls.Add(Me.txtDireccion)
        Me.Controls.Add(Me.lbDireccion)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.lbEmail)
        Me.Controls.Add(Me.txtTelefono)
        Me.Controls.Add(Me.lbTelefono)
        Me.Controls.Add(Me.txtDNI)
        Me.Controls.Add(Me.lbDNI)
        Me.Controls.Add(Me.txtContacto)
        Me.Controls.Add(Me.lbContacto)
        Me.Controls.Add(Me.txtEmpresa)
        Me.Controls.Add(Me.lbEmpresa)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.lbNombre)
        Me.Controls.Add(Me.btConfiguracion)
        Me.Controls.Add(Me.btBorrar)
        Me.Controls.Add(Me.btNuevo)
        Me.Controls.Add(Me.dgvSocios)
        Me.Controls.Add(Me.cboFiltro)
        Me.Controls.Add(Me.txtBuscar)
        Me.Controls.Add(Me.lbBuscar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSocios"
        Me.Text = "Socios"
        CType(Me.dgvSocios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbBuscar As MisControles.Etiqueta
    Friend WithEvents txtBuscar As MisControles.CajaTexto
    Friend WithEvents cboFiltro As MisControles.Combo
    Friend WithEvents dgvSocios As MisControles.Tabla
    Friend WithEvents btNuevo As MisControles.BotonAzul
    Friend WithEvents btBorrar As MisControles.BotonAzul
    Friend WithEvents btConfiguracion As MisControles.BotonAzul
    Friend WithEvents lbNombre As MisControles.Etiqueta
    Friend WithEvents txtNombre As MisControles.CajaTexto
    Friend WithEvents lbEmpresa As MisControles.Etiqueta
    Friend WithEvents txtEmpresa As MisControles.CajaTexto
    Friend WithEvents lbContacto As MisControles.Etiqueta
    Friend WithEvents txtContacto As MisControles.CajaTexto
    Friend WithEvents lbDNI As MisControles.Etiqueta
    Friend WithEvents txtDNI As MisControles.CajaTexto
    Friend WithEvents lbTelefono As MisControles.Etiqueta
    Friend WithEvents txtTelefono As MisControles.CajaTexto
    Friend WithEvents lbEmail As MisControles.Etiqueta
    Friend WithEvents txtEmail As MisControles.CajaTexto
    Friend WithEvents lbDireccion As MisControles.Etiqueta
    Friend WithEvents txtDireccion As MisControles.CajaTexto
    Friend WithEvents lbNacionalidad As MisControles.Etiqueta
    Friend WithEvents txtNacionalidad As MisControles.CajaTexto
    Friend WithEvents lbIdioma As MisControles.Etiqueta
    Friend WithEvents txtIdioma As MisControles.CajaTexto
    Friend WithEvents lbTipoSocio As MisControles.Etiqueta
    Friend WithEvents cboTipoSocio As MisControles.Combo
    Friend WithEvents chkAsignar As MisControles.Tick
    Friend WithEvents lbMibelor As MisControles.Etiqueta
    Friend WithEvents btGuardar As MisControles.BotonAzul
    Friend WithEvents btAsignar As MisControles.BotonAzul
    Friend WithEvents btRenovar As MisControles.BotonAzul
    Friend WithEvents btAnular As MisControles.BotonAzul
    Friend WithEvents btHistorial As MisControles.BotonAzul
    Friend WithEvents Teclado As Teclado.Teclado
End Class
