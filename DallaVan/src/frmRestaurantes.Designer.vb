<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRestaurantes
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
        Me.dgvRestaurantes = New MisControles.Tabla()
        Me.lbZonas = New MisControles.Etiqueta()
        Me.dgvZonas = New MisControles.Tabla()
        Me.btNuevaZona = New MisControles.BotonAzul()
        Me.btEditarZona = New MisControles.BotonAzul()
        Me.btBorrarZona = New MisControles.BotonAzul()
        Me.lbNombre = New MisControles.Etiqueta()
        Me.txtNombre = New MisControles.CajaTexto()
        Me.lbCIF = New MisControles.Etiqueta()
        Me.txtCIF = New MisControles.CajaTexto()
        Me.lbTelefono = New MisControles.Etiqueta()
        Me.txtTelefono = New MisControles.CajaTexto()
        Me.lbEmail = New MisControles.Etiqueta()
        Me.txtEmail = New MisControles.CajaTexto()
        Me.lbDireccion = New MisControles.Etiqueta()
        Me.txtDireccion = New MisControles.CajaTexto()
        Me.lbCodigoPostal = New MisControles.Etiqueta()
        Me.txtCodigoPostal = New MisControles.CajaTexto()
        Me.lbPoblacion = New MisControles.Etiqueta()
        Me.txtPoblacion = New MisControles.CajaTexto()
        Me.lbProvincia = New MisControles.Etiqueta()
        Me.txtProvincia = New MisControles.CajaTexto()
        Me.lbWeb = New MisControles.Etiqueta()
        Me.txtWeb = New MisControles.CajaTexto()
        Me.lbHorario = New MisControles.Etiqueta()
        Me.txtHorario = New MisControles.CajaTexto()
        Me.lbFacturas = New MisControles.Etiqueta()
        Me.txtFacturas = New MisControles.CajaTexto()
        Me.lbTickets = New MisControles.Etiqueta()
        Me.txtTickets = New MisControles.CajaTexto()
        Me.lbComentario = New MisControles.Etiqueta()
        Me.txtComentario = New MisControles.CajaTexto()
        Me.lbLogotipo = New MisControles.Etiqueta()
        Me.pbLogotipo = New MisControles.Imagen()
        Me.btNuevo = New MisControles.BotonAzul()
        Me.btBorrar = New MisControles.BotonAzul()
        Me.btTPVs = New MisControles.BotonAzul()
        Me.btAlmacenes = New MisControles.BotonAzul()
        Me.btGuardar = New MisControles.BotonAzul()
        Me.Teclado = New Teclado.Teclado()
        Me.ofdLogotipo = New System.Windows.Forms.OpenFileDialog()
        CType(Me.dgvRestaurantes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvZonas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogotipo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvRestaurantes
        '
        Me.dgvRestaurantes.AllowUserToAddRows = False
        Me.dgvRestaurantes.AllowUserToDeleteRows = False
        Me.dgvRestaurantes.AllowUserToResizeRows = False
        Me.dgvRestaurantes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvRestaurantes.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dgvRestaurantes.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dgvRestaurantes.DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dgvRestaurantes.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dgvRestaurantes.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dgvRestaurantes.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvRestaurantes.Location = New System.Drawing.Point(12, 136)
        Me.dgvRestaurantes.MultiSelect = False
        Me.dgvRestaurantes.Name = "dgvRestaurantes"
        Me.dgvRestaurantes.ReadOnly = True
        Me.dgvRestaurantes.RowHeadersVisible = False
        Me.dgvRestaurantes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRestaurantes.Size = New System.Drawing.Size(300, 150)
        Me.dgvRestaurantes.TabIndex = 0
        '
        'lbZonas
        '
        Me.lbZonas.AutoSize = True
        Me.lbZonas.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbZonas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbZonas.Location = New System.Drawing.Point(12, 292)
        Me.lbZonas.Name = "lbZonas"
        Me.lbZonas.Size = New System.Drawing.Size(50, 21)
        Me.lbZonas.TabIndex = 1
        Me.lbZonas.Text = "Zonas"
        '
        'dgvZonas
        '
        Me.dgvZonas.AllowUserToAddRows = False
        Me.dgvZonas.AllowUserToDeleteRows = False
        Me.dgvZonas.AllowUserToResizeRows = False
        Me.dgvZonas.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvZonas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dgvZonas.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dgvZonas.DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dgvZonas.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dgvZonas.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dgvZonas.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvZonas.Location = New System.Drawing.Point(12, 316)
        Me.dgvZonas.MultiSelect = False
        Me.dgvZonas.Name = "dgvZonas"
        Me.dgvZonas.ReadOnly = True
        Me.dgvZonas.RowHeadersVisible = False
        Me.dgvZonas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvZonas.Size = New System.Drawing.Size(300, 114)
        Me.dgvZonas.TabIndex = 2
        '
        'btNuevaZona
        '
        Me.btNuevaZona.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btNuevaZona.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btNuevaZona.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btNuevaZona.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btNuevaZona.Location = New System.Drawing.Point(12, 437)
        Me.btNuevaZona.Name = "btNuevaZona"
        Me.btNuevaZona.Size = New System.Drawing.Size(96, 35)
        Me.btNuevaZona.TabIndex = 3
        Me.btNuevaZona.Text = "Nueva"
        Me.btNuevaZona.UseVisualStyleBackColor = False
        '
        'btEditarZona
        '
        Me.btEditarZona.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btEditarZona.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btEditarZona.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btEditarZona.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btEditarZona.Location = New System.Drawing.Point(114, 437)
        Me.btEditarZona.Name = "btEditarZona"
        Me.btEditarZona.Size = New System.Drawing.Size(96, 35)
        Me.btEditarZona.TabIndex = 4
        Me.btEditarZona.Text = "Editar"
        Me.btEditarZona.UseVisualStyleBackColor = False
        '
        'btBorrarZona
        '
        Me.btBorrarZona.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btBorrarZona.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btBorrarZona.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btBorrarZona.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btBorrarZona.Location = New System.Drawing.Point(216, 437)
        Me.btBorrarZona.Name = "btBorrarZona"
        Me.btBorrarZona.Size = New System.Drawing.Size(96, 35)
        Me.btBorrarZona.TabIndex = 5
        Me.btBorrarZona.Text = "Borrar"
        Me.btBorrarZona.UseVisualStyleBackColor = False
        '
        'lbNombre
        '
        Me.lbNombre.AutoSize = True
        Me.lbNombre.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbNombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbNombre.Location = New System.Drawing.Point(324, 136)
        Me.lbNombre.Name = "lbNombre"
        Me.lbNombre.Size = New System.Drawing.Size(100, 21)
        Me.lbNombre.TabIndex = 6
        Me.lbNombre.Text = "Nombre"
        '
        'txtNombre
        '
        Me.txtNombre.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtNombre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNombre.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtNombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtNombre.Location = New System.Drawing.Point(324, 158)
        Me.txtNombre.Margin = New System.Windows.Forms.Padding(6)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(164, 33)
        Me.txtNombre.TabIndex = 7
        Me.txtNombre.Tag = "Empty"
        '
        'lbCIF
        '
        Me.lbCIF.AutoSize = True
        Me.lbCIF.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbCIF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbCIF.Location = New System.Drawing.Point(496, 136)
        Me.lbCIF.Name = "lbCIF"
        Me.lbCIF.Size = New System.Drawing.Size(100, 21)
        Me.lbCIF.TabIndex = 8
        Me.lbCIF.Text = "CIF"
        '
        'txtCIF
        '
        Me.txtCIF.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtCIF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCIF.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtCIF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtCIF.Location = New System.Drawing.Point(496, 158)
        Me.txtCIF.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCIF.Name = "txtCIF"
        Me.txtCIF.Size = New System.Drawing.Size(164, 33)
        Me.txtCIF.TabIndex = 9
        '
        'lbTelefono
        '
        Me.lbTelefono.AutoSize = True
        Me.lbTelefono.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbTelefono.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbTelefono.Location = New System.Drawing.Point(668, 136)
        Me.lbTelefono.Name = "lbTelefono"
        Me.lbTelefono.Size = New System.Drawing.Size(100, 21)
        Me.lbTelefono.TabIndex = 10
        Me.lbTelefono.Text = "Teléfono"
        '
        'txtTelefono
        '
        Me.txtTelefono.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtTelefono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTelefono.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtTelefono.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtTelefono.Location = New System.Drawing.Point(668, 158)
        Me.txtTelefono.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(164, 33)
        Me.txtTelefono.TabIndex = 11
        '
        'lbEmail
        '
        Me.lbEmail.AutoSize = True
        Me.lbEmail.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbEmail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbEmail.Location = New System.Drawing.Point(840, 136)
        Me.lbEmail.Name = "lbEmail"
        Me.lbEmail.Size = New System.Drawing.Size(100, 21)
        Me.lbEmail.TabIndex = 12
        Me.lbEmail.Text = "Email"
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEmail.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtEmail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtEmail.Location = New System.Drawing.Point(840, 158)
        Me.txtEmail.Margin = New System.Windows.Forms.Padding(6)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(164, 33)
        Me.txtEmail.TabIndex = 13
        '
        'lbDireccion
        '
        Me.lbDireccion.AutoSize = True
        Me.lbDireccion.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbDireccion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbDireccion.Location = New System.Drawing.Point(324, 196)
        Me.lbDireccion.Name = "lbDireccion"
        Me.lbDireccion.Size = New System.Drawing.Size(100, 21)
        Me.lbDireccion.TabIndex = 14
        Me.lbDireccion.Text = "Dirección"
        '
        'txtDireccion
        '
        Me.txtDireccion.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtDireccion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDireccion.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtDireccion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtDireccion.Location = New System.Drawing.Point(324, 218)
        Me.txtDireccion.Margin = New System.Windows.Forms.Padding(6)
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(164, 33)
        Me.txtDireccion.TabIndex = 15
        '
        'lbCodigoPostal
        '
        Me.lbCodigoPostal.AutoSize = True
        Me.lbCodigoPostal.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbCodigoPostal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbCodigoPostal.Location = New System.Drawing.Point(496, 196)
        Me.lbCodigoPostal.Name = "lbCodigoPostal"
        Me.lbCodigoPostal.Size = New System.Drawing.Size(100, 21)
        Me.lbCodigoPostal.TabIndex = 16
        Me.lbCodigoPostal.Text = "Código postal"
        '
        'txtCodigoPostal
        '
        Me.txtCodigoPostal.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtCodigoPostal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCodigoPostal.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtCodigoPostal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtCodigoPostal.Location = New System.Drawing.Point(496, 218)
        Me.txtCodigoPostal.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCodigoPostal.Name = "txtCodigoPostal"
        Me.txtCodigoPostal.Size = New System.Drawing.Size(164, 33)
        Me.txtCodigoPostal.TabIndex = 17
        '
        'lbPoblacion
        '
        Me.lbPoblacion.AutoSize = True
        Me.lbPoblacion.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbPoblacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbPoblacion.Location = New System.Drawing.Point(668, 196)
        Me.lbPoblacion.Name = "lbPoblacion"
        Me.lbPoblacion.Size = New System.Drawing.Size(100, 21)
        Me.lbPoblacion.TabIndex = 18
        Me.lbPoblacion.Text = "Población"
        '
        'txtPoblacion
        '
        Me.txtPoblacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtPoblacion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPoblacion.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtPoblacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtPoblacion.Location = New System.Drawing.Point(668, 218)
        Me.txtPoblacion.Margin = New System.Windows.Forms.Padding(6)
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Size = New System.Drawing.Size(164, 33)
        Me.txtPoblacion.TabIndex = 19
        '
        'lbProvincia
        '
        Me.lbProvincia.AutoSize = True
        Me.lbProvincia.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbProvincia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbProvincia.Location = New System.Drawing.Point(840, 196)
        Me.lbProvincia.Name = "lbProvincia"
        Me.lbProvincia.Size = New System.Drawing.Size(100, 21)
        Me.lbProvincia.TabIndex = 20
        Me.lbProvincia.Text = "Provincia"
        '
        'txtProvincia
        '
        Me.txtProvincia.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtProvincia.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtProvincia.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtProvincia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtProvincia.Location = New System.Drawing.Point(840, 218)
        Me.txtProvincia.Margin = New System.Windows.Forms.Padding(6)
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Size = New System.Drawing.Size(164, 33)
        Me.txtProvincia.TabIndex = 21
        '
        'lbWeb
        '
        Me.lbWeb.AutoSize = True
        Me.lbWeb.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbWeb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbWeb.Location = New System.Drawing.Point(324, 256)
        Me.lbWeb.Name = "lbWeb"
        Me.lbWeb.Size = New System.Drawing.Size(100, 21)
        Me.lbWeb.TabIndex = 22
        Me.lbWeb.Text = "Web"
        '
        'txtWeb
        '
        Me.txtWeb.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtWeb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWeb.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtWeb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtWeb.Location = New System.Drawing.Point(324, 278)
        Me.txtWeb.Margin = New System.Windows.Forms.Padding(6)
        Me.txtWeb.Name = "txtWeb"
        Me.txtWeb.Size = New System.Drawing.Size(164, 33)
        Me.txtWeb.TabIndex = 23
        '
        'lbHorario
        '
        Me.lbHorario.AutoSize = True
        Me.lbHorario.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbHorario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbHorario.Location = New System.Drawing.Point(496, 256)
        Me.lbHorario.Name = "lbHorario"
        Me.lbHorario.Size = New System.Drawing.Size(100, 21)
        Me.lbHorario.TabIndex = 24
        Me.lbHorario.Text = "Horario"
        '
        'txtHorario
        '
        Me.txtHorario.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtHorario.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHorario.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtHorario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtHorario.Location = New System.Drawing.Point(496, 278)
        Me.txtHorario.Margin = New System.Windows.Forms.Padding(6)
        Me.txtHorario.Name = "txtHorario"
        Me.txtHorario.Size = New System.Drawing.Size(164, 33)
        Me.txtHorario.TabIndex = 25
        '
        'lbFacturas
        '
        Me.lbFacturas.AutoSize = True
        Me.lbFacturas.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbFacturas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbFacturas.Location = New System.Drawing.Point(668, 256)
        Me.lbFacturas.Name = "lbFacturas"
        Me.lbFacturas.Size = New System.Drawing.Size(100, 21)
        Me.lbFacturas.TabIndex = 26
        Me.lbFacturas.Text = "Impresora facturas"
        '
        'txtFacturas
        '
        Me.txtFacturas.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtFacturas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFacturas.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtFacturas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtFacturas.Location = New System.Drawing.Point(668, 278)
        Me.txtFacturas.Margin = New System.Windows.Forms.Padding(6)
        Me.txtFacturas.Name = "txtFacturas"
        Me.txtFacturas.Size = New System.Drawing.Size(164, 33)
        Me.txtFacturas.TabIndex = 27
        '
        'lbTickets
        '
        Me.lbTickets.AutoSize = True
        Me.lbTickets.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbTickets.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbTickets.Location = New System.Drawing.Point(840, 256)
        Me.lbTickets.Name = "lbTickets"
        Me.lbTickets.Size = New System.Drawing.Size(100, 21)
        Me.lbTickets.TabIndex = 28
        Me.lbTickets.Text = "Impresora tickets"
        '
        'txtTickets
        '
        Me.txtTickets.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtTickets.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTickets.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtTickets.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtTickets.Location = New System.Drawing.Point(840, 278)
        Me.txtTickets.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTickets.Name = "txtTickets"
        Me.txtTickets.Size = New System.Drawing.Size(164, 33)
        Me.txtTickets.TabIndex = 29
        '
        'lbComentario
        '
        Me.lbComentario.AutoSize = True
        Me.lbComentario.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbComentario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbComentario.Location = New System.Drawing.Point(324, 316)
        Me.lbComentario.Name = "lbComentario"
        Me.lbComentario.Size = New System.Drawing.Size(100, 21)
        Me.lbComentario.TabIndex = 30
        Me.lbComentario.Text = "Pie de ticket"
        '
        'txtComentario
        '
        Me.txtComentario.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtComentario.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtComentario.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtComentario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtComentario.Location = New System.Drawing.Point(324, 338)
        Me.txtComentario.Margin = New System.Windows.Forms.Padding(6)
        Me.txtComentario.Name = "txtComentario"
        Me.txtComentario.Size = New System.Drawing.Size(336, 33)
        Me.txtComentario.TabIndex = 31
        '
        'lbLogotipo
        '
        Me.lbLogotipo.AutoSize = True
        Me.lbLogotipo.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbLogotipo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbLogotipo.Location = New System.Drawing.Point(668, 316)
        Me.lbLogotipo.Name = "lbLogotipo"
        Me.lbLogotipo.Size = New System.Drawing.Size(100, 21)
        Me.lbLogotipo.TabIndex = 32
        Me.lbLogotipo.Text = "Logotipo"
        '
        'pbLogotipo
        '
        Me.pbLogotipo.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.pbLogotipo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbLogotipo.Location = New System.Drawing.Point(668, 338)
        Me.pbLogotipo.Name = "pbLogotipo"
        Me.pbLogotipo.Size = New System.Drawing.Size(90, 90)
        Me.pbLogotipo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogotipo.TabStop = False
        '
        'btNuevo
        '
        Me.btNuevo.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btNuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btNuevo.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btNuevo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btNuevo.Location = New System.Drawing.Point(324, 437)
        Me.btNuevo.Name = "btNuevo"
        Me.btNuevo.Size = New System.Drawing.Size(130, 35)
        Me.btNuevo.TabIndex = 34
        Me.btNuevo.Text = "Nuevo"
        Me.btNuevo.UseVisualStyleBackColor = False
        '
        'btBorrar
        '
        Me.btBorrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btBorrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btBorrar.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btBorrar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btBorrar.Location = New System.Drawing.Point(460, 437)
        Me.btBorrar.Name = "btBorrar"
        Me.btBorrar.Size = New System.Drawing.Size(110, 35)
        Me.btBorrar.TabIndex = 35
        Me.btBorrar.Text = "Borrar"
        Me.btBorrar.UseVisualStyleBackColor = False
        '
        'btTPVs
        '
        Me.btTPVs.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btTPVs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btTPVs.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btTPVs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btTPVs.Location = New System.Drawing.Point(576, 437)
        Me.btTPVs.Name = "btTPVs"
        Me.btTPVs.Size = New System.Drawing.Size(100, 35)
        Me.btTPVs.TabIndex = 36
        Me.btTPVs.Text = "TPVs"
        Me.btTPVs.UseVisualStyleBackColor = False
        '
        'btAlmacenes
        '
        Me.btAlmacenes.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btAlmacenes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btAlmacenes.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btAlmacenes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btAlmacenes.Location = New System.Drawing.Point(682, 437)
        Me.btAlmacenes.Name = "btAlmacenes"
        Me.btAlmacenes.Size = New System.Drawing.Size(130, 35)
        Me.btAlmacenes.TabIndex = 37
        Me.btAlmacenes.Text = "Almacenes"
        Me.btAlmacenes.UseVisualStyleBackColor = False
        '
        'btGuardar
        '
        Me.btGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btGuardar.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btGuardar.Location = New System.Drawing.Point(872, 437)
        Me.btGuardar.Name = "btGuardar"
        Me.btGuardar.Size = New System.Drawing.Size(140, 35)
        Me.btGuardar.TabIndex = 38
        Me.btGuardar.Text = "Guardar"
        Me.btGuardar.UseVisualStyleBackColor = False
        '
        'Teclado
        '
        Me.Teclado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Teclado.BackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(8, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.Teclado.Location = New System.Drawing.Point(0, 482)
        Me.Teclado.Name = "Teclado"
        Me.Teclado.Size = New System.Drawing.Size(1024, 246)
        Me.Teclado.TabIndex = 39
        '
        'frmRestaurantes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.Teclado)
        Me.Controls.Add(Me.btGuardar)
        Me.Controls.Add(Me.btAlmacenes)
        Me.Controls.Add(Me.btTPVs)
        Me.Controls.Add(Me.btBorrar)
        Me.Controls.Add(Me.btNuevo)
        Me.Controls.Add(Me.pbLogotipo)
        Me.Controls.Add(Me.lbLogotipo)
        Me.Controls.Add(Me.txtComentario)
        Me.Controls.Add(Me.lbComentario)
        Me.Controls.Add(Me.txtTickets)
        Me.Controls.Add(Me.lbTickets)
        Me.Controls.Add(Me.txtFacturas)
        Me.Controls.Add(Me.lbFacturas)
        Me.Controls.Add(Me.txtHorario)
        Me.Controls.Add(Me.lbHorario)
        Me.Controls.Add(Me.txtWeb)
        Me.Controls.Add(Me.lbWeb)
        Me.Controls.Add(Me.txtProvincia)
        Me.Controls.Add(Me.lbProvincia)
        Me.Controls.Add(Me.txtPoblacion)
        Me.Controls.Add(Me.lbPoblacion)
        Me.Controls.Add(Me.txtCodigoPostal)
        Me.Controls.Add(Me.lbCodigoPostal)
        Me.Controls.Add(Me.txtDireccion)
        Me.Controls.Add(Me.lbDireccion)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.lbEmail)
        Me.Controls.Add(Me.txtTelefono)
        Me.Controls.Add(Me.lbTelefono)
        Me.Controls.Add(Me.txtCIF)
        Me.Controls.Add(Me.lbCIF)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.lbNombre)
        Me.Controls.Add(Me.btBorrarZona)
        Me.Controls.Add(Me.btEditarZona)
        Me.Controls.Add(Me.btNuevaZona)
        Me.Controls.Add(Me.dgvZonas)
        Me.Controls.Add(Me.lbZonas)
        Me.Controls.Add(Me.dgvRestaurantes)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmRestaurantes"
        Me.Text = "Restaurantes"
        CType(Me.dgvRestaurantes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvZonas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogotipo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvRestaurantes As MisControles.Tabla
    Friend WithEvents lbZonas As MisControles.Etiqueta
    Friend WithEvents dgvZonas As MisControles.Tabla
    Friend WithEvents btNuevaZona As MisControles.BotonAzul
    Friend WithEvents btEditarZona As MisControles.BotonAzul
    Friend WithEvents btBorrarZona As MisControles.BotonAzul
    Friend WithEvents lbNombre As MisControles.Etiqueta
    Friend WithEvents txtNombre As MisControles.CajaTexto
    Friend WithEvents lbCIF As MisControles.Etiqueta
    Friend WithEvents txtCIF As MisControles.CajaTexto
    Friend WithEvents lbTelefono As MisControles.Etiqueta
    Friend WithEvents txtTelefono As MisControles.CajaTexto
    Friend WithEvents lbEmail As MisControles.Etiqueta
    Friend WithEvents txtEmail As MisControles.CajaTexto
    Friend WithEvents lbDireccion As MisControles.Etiqueta
    Friend WithEvents txtDireccion As MisControles.CajaTexto
    Friend WithEvents lbCodigoPostal As MisControles.Etiqueta
    Friend WithEvents txtCodigoPostal As MisControles.CajaTexto
    Friend WithEvents lbPoblacion As MisControles.Etiqueta
    Friend WithEvents txtPoblacion As MisControles.CajaTexto
    Friend WithEvents lbProvincia As MisControles.Etiqueta
    Friend WithEvents txtProvincia As MisControles.CajaTexto
    Friend WithEvents lbWeb As MisControles.Etiqueta
    Friend WithEvents txtWeb As MisControles.CajaTexto
    Friend WithEvents lbHorario As MisControles.Etiqueta
    Friend WithEvents txtHorario As MisControles.CajaTexto
    Friend WithEvents lbFacturas As MisControles.Etiqueta
    Friend WithEvents txtFacturas As MisControles.CajaTexto
    Friend WithEvents lbTickets As MisControles.Etiqueta
    Friend WithEvents txtTickets As MisControles.CajaTexto
    Friend WithEvents lbComentario As MisControles.Etiqueta
    Friend WithEvents txtComentario As MisControles.CajaTexto
    Friend WithEvents lbLogotipo As MisControles.Etiqueta
    Friend WithEvents pbLogotipo As MisControles.Imagen
    Friend WithEvents btNuevo As MisControles.BotonAzul
    Friend WithEvents btBorrar As MisControles.BotonAzul
    Friend WithEvents btTPVs As MisControles.BotonAzul
    Friend WithEvents btAlmacenes As MisControles.BotonAzul
    Friend WithEvents btGuardar As MisControles.BotonAzul
    Friend WithEvents Teclado As Teclado.Teclado
    Friend WithEvents ofdLogotipo As System.Windows.Forms.OpenFileDialog
End Class
