<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProveedores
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvProveedores = New MisControles.Tabla()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.txtNombre = New MisControles.CajaTexto()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.txtCIF = New MisControles.CajaTexto()
        Me.Etiqueta3 = New MisControles.Etiqueta()
        Me.txtTelefono = New MisControles.CajaTexto()
        Me.Etiqueta4 = New MisControles.Etiqueta()
        Me.txtTelefono2 = New MisControles.CajaTexto()
        Me.Etiqueta5 = New MisControles.Etiqueta()
        Me.txtFax = New MisControles.CajaTexto()
        Me.Etiqueta6 = New MisControles.Etiqueta()
        Me.txtDireccion = New MisControles.CajaTexto()
        Me.Etiqueta7 = New MisControles.Etiqueta()
        Me.txtLocalidad = New MisControles.CajaTexto()
        Me.Etiqueta8 = New MisControles.Etiqueta()
        Me.txtProvincia = New MisControles.CajaTexto()
        Me.Etiqueta9 = New MisControles.Etiqueta()
        Me.txtPais = New MisControles.CajaTexto()
        Me.Etiqueta10 = New MisControles.Etiqueta()
        Me.txtPersona = New MisControles.CajaTexto()
        Me.Etiqueta11 = New MisControles.Etiqueta()
        Me.txtEmail = New MisControles.CajaTexto()
        Me.Etiqueta12 = New MisControles.Etiqueta()
        Me.txtWeb = New MisControles.CajaTexto()
        Me.Etiqueta13 = New MisControles.Etiqueta()
        Me.txtObservaciones = New MisControles.CajaTexto()
        Me.btnNuevo = New MisControles.BotonAzul()
        Me.btnEliminar = New MisControles.BotonGris()
        Me.btnGuardar = New MisControles.BotonGris()
        Me.Teclado = New Teclado.Teclado()
        CType(Me.dgvProveedores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvProveedores
        '
        Me.dgvProveedores.AllowUserToAddRows = False
        Me.dgvProveedores.AllowUserToDeleteRows = False
        Me.dgvProveedores.AllowUserToResizeColumns = False
        Me.dgvProveedores.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvProveedores.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvProveedores.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvProveedores.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(5)
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvProveedores.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvProveedores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvProveedores.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvProveedores.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvProveedores.Location = New System.Drawing.Point(16, 144)
        Me.dgvProveedores.MultiSelect = False
        Me.dgvProveedores.Name = "dgvProveedores"
        Me.dgvProveedores.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvProveedores.RowHeadersVisible = False
        Me.dgvProveedores.RowTemplate.Height = 35
        Me.dgvProveedores.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvProveedores.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvProveedores.Size = New System.Drawing.Size(993, 116)
        Me.dgvProveedores.TabIndex = 0
        '
        'Etiqueta1
        '
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(12, 266)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(54, 21)
        Me.Etiqueta1.TabIndex = 1
        Me.Etiqueta1.Text = "Nombre"
        '
        'txtNombre
        '
        Me.txtNombre.BackColor = System.Drawing.Color.LightCoral
        Me.txtNombre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNombre.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtNombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtNombre.Location = New System.Drawing.Point(16, 288)
        Me.txtNombre.Margin = New System.Windows.Forms.Padding(6)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(190, 33)
        Me.txtNombre.TabIndex = 2
        Me.txtNombre.Tag = "Empty"
        '
        'Etiqueta2
        '
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(211, 266)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(27, 21)
        Me.Etiqueta2.TabIndex = 3
        Me.Etiqueta2.Text = "CIF"
        '
        'txtCIF
        '
        Me.txtCIF.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtCIF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCIF.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtCIF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtCIF.Location = New System.Drawing.Point(215, 288)
        Me.txtCIF.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCIF.Name = "txtCIF"
        Me.txtCIF.Size = New System.Drawing.Size(190, 33)
        Me.txtCIF.TabIndex = 4
        '
        'Etiqueta3
        '
        Me.Etiqueta3.AutoSize = True
        Me.Etiqueta3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta3.Location = New System.Drawing.Point(410, 266)
        Me.Etiqueta3.Name = "Etiqueta3"
        Me.Etiqueta3.Size = New System.Drawing.Size(72, 21)
        Me.Etiqueta3.TabIndex = 5
        Me.Etiqueta3.Text = "Teléfono"
        '
        'txtTelefono
        '
        Me.txtTelefono.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtTelefono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTelefono.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtTelefono.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtTelefono.Location = New System.Drawing.Point(414, 288)
        Me.txtTelefono.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(190, 33)
        Me.txtTelefono.TabIndex = 6
        '
        'Etiqueta4
        '
        Me.Etiqueta4.AutoSize = True
        Me.Etiqueta4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta4.Location = New System.Drawing.Point(609, 266)
        Me.Etiqueta4.Name = "Etiqueta4"
        Me.Etiqueta4.Size = New System.Drawing.Size(90, 21)
        Me.Etiqueta4.TabIndex = 7
        Me.Etiqueta4.Text = "Teléfono 2"
        '
        'txtTelefono2
        '
        Me.txtTelefono2.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtTelefono2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTelefono2.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtTelefono2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtTelefono2.Location = New System.Drawing.Point(613, 288)
        Me.txtTelefono2.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTelefono2.Name = "txtTelefono2"
        Me.txtTelefono2.Size = New System.Drawing.Size(190, 33)
        Me.txtTelefono2.TabIndex = 8
        '
        'Etiqueta5
        '
        Me.Etiqueta5.AutoSize = True
        Me.Etiqueta5.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta5.Location = New System.Drawing.Point(808, 266)
        Me.Etiqueta5.Name = "Etiqueta5"
        Me.Etiqueta5.Size = New System.Drawing.Size(27, 21)
        Me.Etiqueta5.TabIndex = 9
        Me.Etiqueta5.Text = "Fax"
        '
        'txtFax
        '
        Me.txtFax.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtFax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFax.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtFax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtFax.Location = New System.Drawing.Point(812, 288)
        Me.txtFax.Margin = New System.Windows.Forms.Padding(6)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(190, 33)
        Me.txtFax.TabIndex = 10
        '
        'Etiqueta6
        '
        Me.Etiqueta6.AutoSize = True
        Me.Etiqueta6.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta6.Location = New System.Drawing.Point(12, 320)
        Me.Etiqueta6.Name = "Etiqueta6"
        Me.Etiqueta6.Size = New System.Drawing.Size(81, 21)
        Me.Etiqueta6.TabIndex = 11
        Me.Etiqueta6.Text = "Dirección"
        '
        'txtDireccion
        '
        Me.txtDireccion.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtDireccion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDireccion.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtDireccion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtDireccion.Location = New System.Drawing.Point(16, 342)
        Me.txtDireccion.Margin = New System.Windows.Forms.Padding(6)
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(190, 33)
        Me.txtDireccion.TabIndex = 12
        '
        'Etiqueta7
        '
        Me.Etiqueta7.AutoSize = True
        Me.Etiqueta7.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta7.Location = New System.Drawing.Point(211, 320)
        Me.Etiqueta7.Name = "Etiqueta7"
        Me.Etiqueta7.Size = New System.Drawing.Size(81, 21)
        Me.Etiqueta7.TabIndex = 13
        Me.Etiqueta7.Text = "Localidad"
        '
        'txtLocalidad
        '
        Me.txtLocalidad.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtLocalidad.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLocalidad.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtLocalidad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtLocalidad.Location = New System.Drawing.Point(215, 342)
        Me.txtLocalidad.Margin = New System.Windows.Forms.Padding(6)
        Me.txtLocalidad.Name = "txtLocalidad"
        Me.txtLocalidad.Size = New System.Drawing.Size(190, 33)
        Me.txtLocalidad.TabIndex = 14
        '
        'Etiqueta8
        '
        Me.Etiqueta8.AutoSize = True
        Me.Etiqueta8.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta8.Location = New System.Drawing.Point(410, 320)
        Me.Etiqueta8.Name = "Etiqueta8"
        Me.Etiqueta8.Size = New System.Drawing.Size(81, 21)
        Me.Etiqueta8.TabIndex = 15
        Me.Etiqueta8.Text = "Provincia"
        '
        'txtProvincia
        '
        Me.txtProvincia.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtProvincia.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtProvincia.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtProvincia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtProvincia.Location = New System.Drawing.Point(414, 342)
        Me.txtProvincia.Margin = New System.Windows.Forms.Padding(6)
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Size = New System.Drawing.Size(190, 33)
        Me.txtProvincia.TabIndex = 16
        '
        'Etiqueta9
        '
        Me.Etiqueta9.AutoSize = True
        Me.Etiqueta9.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta9.Location = New System.Drawing.Point(609, 320)
        Me.Etiqueta9.Name = "Etiqueta9"
        Me.Etiqueta9.Size = New System.Drawing.Size(36, 21)
        Me.Etiqueta9.TabIndex = 17
        Me.Etiqueta9.Text = "País"
        '
        'txtPais
        '
        Me.txtPais.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtPais.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPais.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtPais.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtPais.Location = New System.Drawing.Point(613, 342)
        Me.txtPais.Margin = New System.Windows.Forms.Padding(6)
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Size = New System.Drawing.Size(190, 33)
        Me.txtPais.TabIndex = 18
        '
        'Etiqueta10
        '
        Me.Etiqueta10.AutoSize = True
        Me.Etiqueta10.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta10.Location = New System.Drawing.Point(808, 320)
        Me.Etiqueta10.Name = "Etiqueta10"
        Me.Etiqueta10.Size = New System.Drawing.Size(171, 21)
        Me.Etiqueta10.TabIndex = 19
        Me.Etiqueta10.Text = "Persona de contacto"
        '
        'txtPersona
        '
        Me.txtPersona.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtPersona.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPersona.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtPersona.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtPersona.Location = New System.Drawing.Point(812, 342)
        Me.txtPersona.Margin = New System.Windows.Forms.Padding(6)
        Me.txtPersona.Name = "txtPersona"
        Me.txtPersona.Size = New System.Drawing.Size(190, 33)
        Me.txtPersona.TabIndex = 20
        '
        'Etiqueta11
        '
        Me.Etiqueta11.AutoSize = True
        Me.Etiqueta11.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta11.Location = New System.Drawing.Point(12, 374)
        Me.Etiqueta11.Name = "Etiqueta11"
        Me.Etiqueta11.Size = New System.Drawing.Size(45, 21)
        Me.Etiqueta11.TabIndex = 21
        Me.Etiqueta11.Text = "Email"
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEmail.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtEmail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtEmail.Location = New System.Drawing.Point(16, 396)
        Me.txtEmail.Margin = New System.Windows.Forms.Padding(6)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(190, 33)
        Me.txtEmail.TabIndex = 22
        '
        'Etiqueta12
        '
        Me.Etiqueta12.AutoSize = True
        Me.Etiqueta12.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta12.Location = New System.Drawing.Point(211, 374)
        Me.Etiqueta12.Name = "Etiqueta12"
        Me.Etiqueta12.Size = New System.Drawing.Size(27, 21)
        Me.Etiqueta12.TabIndex = 23
        Me.Etiqueta12.Text = "Web"
        '
        'txtWeb
        '
        Me.txtWeb.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtWeb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWeb.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtWeb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtWeb.Location = New System.Drawing.Point(215, 396)
        Me.txtWeb.Margin = New System.Windows.Forms.Padding(6)
        Me.txtWeb.Name = "txtWeb"
        Me.txtWeb.Size = New System.Drawing.Size(190, 33)
        Me.txtWeb.TabIndex = 24
        '
        'Etiqueta13
        '
        Me.Etiqueta13.AutoSize = True
        Me.Etiqueta13.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta13.Location = New System.Drawing.Point(410, 374)
        Me.Etiqueta13.Name = "Etiqueta13"
        Me.Etiqueta13.Size = New System.Drawing.Size(117, 21)
        Me.Etiqueta13.TabIndex = 25
        Me.Etiqueta13.Text = "Observaciones"
        '
        'txtObservaciones
        '
        Me.txtObservaciones.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtObservaciones.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtObservaciones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtObservaciones.Location = New System.Drawing.Point(414, 396)
        Me.txtObservaciones.Margin = New System.Windows.Forms.Padding(6)
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(588, 33)
        Me.txtObservaciones.TabIndex = 26
        '
        'btnNuevo
        '
        Me.btnNuevo.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnNuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuevo.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnNuevo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnNuevo.Location = New System.Drawing.Point(16, 437)
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(176, 35)
        Me.btnNuevo.TabIndex = 27
        Me.btnNuevo.Text = "Nuevo proveedor"
        Me.btnNuevo.UseVisualStyleBackColor = False
        '
        'btnEliminar
        '
        Me.btnEliminar.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnEliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEliminar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnEliminar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnEliminar.Location = New System.Drawing.Point(779, 437)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(112, 35)
        Me.btnEliminar.TabIndex = 28
        Me.btnEliminar.Text = "Eliminar"
        Me.btnEliminar.UseVisualStyleBackColor = False
        Me.btnEliminar.Visible = False
        '
        'btnGuardar
        '
        Me.btnGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGuardar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnGuardar.Location = New System.Drawing.Point(897, 437)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(112, 35)
        Me.btnGuardar.TabIndex = 29
        Me.btnGuardar.Text = "Crear"
        Me.btnGuardar.UseVisualStyleBackColor = False
        '
        'Teclado
        '
        Me.Teclado.BackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(8, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.Teclado.Location = New System.Drawing.Point(0, 482)
        Me.Teclado.Name = "Teclado"
        Me.Teclado.Size = New System.Drawing.Size(1024, 246)
        Me.Teclado.TabIndex = 30
        '
        'frmProveedores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.dgvProveedores)
        Me.Controls.Add(Me.Etiqueta1)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.Etiqueta2)
        Me.Controls.Add(Me.txtCIF)
        Me.Controls.Add(Me.Etiqueta3)
        Me.Controls.Add(Me.txtTelefono)
        Me.Controls.Add(Me.Etiqueta4)
        Me.Controls.Add(Me.txtTelefono2)
        Me.Controls.Add(Me.Etiqueta5)
        Me.Controls.Add(Me.txtFax)
        Me.Controls.Add(Me.Etiqueta6)
        Me.Controls.Add(Me.txtDireccion)
        Me.Controls.Add(Me.Etiqueta7)
        Me.Controls.Add(Me.txtLocalidad)
        Me.Controls.Add(Me.Etiqueta8)
        Me.Controls.Add(Me.txtProvincia)
        Me.Controls.Add(Me.Etiqueta9)
        Me.Controls.Add(Me.txtPais)
        Me.Controls.Add(Me.Etiqueta10)
        Me.Controls.Add(Me.txtPersona)
        Me.Controls.Add(Me.Etiqueta11)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.Etiqueta12)
        Me.Controls.Add(Me.txtWeb)
        Me.Controls.Add(Me.Etiqueta13)
        Me.Controls.Add(Me.txtObservaciones)
        Me.Controls.Add(Me.btnNuevo)
        Me.Controls.Add(Me.btnEliminar)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.Teclado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 728)
        Me.Name = "frmProveedores"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmProveedores"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        CType(Me.dgvProveedores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvProveedores As MisControles.Tabla
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents txtNombre As MisControles.CajaTexto
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents txtCIF As MisControles.CajaTexto
    Friend WithEvents Etiqueta3 As MisControles.Etiqueta
    Friend WithEvents txtTelefono As MisControles.CajaTexto
    Friend WithEvents Etiqueta4 As MisControles.Etiqueta
    Friend WithEvents txtTelefono2 As MisControles.CajaTexto
    Friend WithEvents Etiqueta5 As MisControles.Etiqueta
    Friend WithEvents txtFax As MisControles.CajaTexto
    Friend WithEvents Etiqueta6 As MisControles.Etiqueta
    Friend WithEvents txtDireccion As MisControles.CajaTexto
    Friend WithEvents Etiqueta7 As MisControles.Etiqueta
    Friend WithEvents txtLocalidad As MisControles.CajaTexto
    Friend WithEvents Etiqueta8 As MisControles.Etiqueta
    Friend WithEvents txtProvincia As MisControles.CajaTexto
    Friend WithEvents Etiqueta9 As MisControles.Etiqueta
    Friend WithEvents txtPais As MisControles.CajaTexto
    Friend WithEvents Etiqueta10 As MisControles.Etiqueta
    Friend WithEvents txtPersona As MisControles.CajaTexto
    Friend WithEvents Etiqueta11 As MisControles.Etiqueta
    Friend WithEvents txtEmail As MisControles.CajaTexto
    Friend WithEvents Etiqueta12 As MisControles.Etiqueta
    Friend WithEvents txtWeb As MisControles.CajaTexto
    Friend WithEvents Etiqueta13 As MisControles.Etiqueta
    Friend WithEvents txtObservaciones As MisControles.CajaTexto
    Friend WithEvents btnNuevo As MisControles.BotonAzul
    Friend WithEvents btnEliminar As MisControles.BotonGris
    Friend WithEvents btnGuardar As MisControles.BotonGris
    Friend WithEvents Teclado As Teclado.Teclado
End Class
