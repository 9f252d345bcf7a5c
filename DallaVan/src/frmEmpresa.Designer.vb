<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmpresa
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Teclado = New Teclado.Teclado()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Etiqueta15 = New MisControles.Etiqueta()
        Me.Etiqueta9 = New MisControles.Etiqueta()
        Me.Etiqueta3 = New MisControles.Etiqueta()
        Me.txtDireccion = New MisControles.CajaTexto()
        Me.txtProvincia = New MisControles.CajaTexto()
        Me.txtCIF = New MisControles.CajaTexto()
        Me.Etiqueta14 = New MisControles.Etiqueta()
        Me.txtTelefono = New MisControles.CajaTexto()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.txtNombre = New MisControles.CajaTexto()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.Etiqueta5 = New MisControles.Etiqueta()
        Me.txtCodigoPostal = New MisControles.CajaTexto()
        Me.txtPoblacion = New MisControles.CajaTexto()
        Me.Etiqueta4 = New MisControles.Etiqueta()
        Me.Etiqueta13 = New MisControles.Etiqueta()
        Me.Etiqueta12 = New MisControles.Etiqueta()
        Me.txtEmail = New MisControles.CajaTexto()
        Me.txtWeb = New MisControles.CajaTexto()
        Me.Etiqueta6 = New MisControles.Etiqueta()
        Me.cboVersion = New MisControles.Combo()
        Me.Etiqueta7 = New MisControles.Etiqueta()
        Me.dtFechaRenovacion = New System.Windows.Forms.DateTimePicker()
        Me.txtAdminPass = New MisControles.CajaTexto()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.txtRestaurantes = New MisControles.CajaTexto()
        Me.btnRestaurantes = New MisControles.BotonAzul()
        Me.Etiqueta11 = New MisControles.Etiqueta()
        Me.btnGuardar = New MisControles.BotonGris()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Teclado
        '
        Me.Teclado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Teclado.BackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(8, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.Teclado.Location = New System.Drawing.Point(0, 482)
        Me.Teclado.Name = "Teclado"
        Me.Teclado.Size = New System.Drawing.Size(1024, 246)
        Me.Teclado.TabIndex = 17
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 131)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Etiqueta15)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Etiqueta9)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Etiqueta3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtDireccion)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtProvincia)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtCIF)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Etiqueta14)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtTelefono)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Etiqueta1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtNombre)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1008, 301)
        Me.SplitContainer1.SplitterDistance = 336
        Me.SplitContainer1.TabIndex = 18
        '
        'Etiqueta15
        '
        Me.Etiqueta15.AutoSize = True
        Me.Etiqueta15.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta15.Location = New System.Drawing.Point(11, 186)
        Me.Etiqueta15.Name = "Etiqueta15"
        Me.Etiqueta15.Size = New System.Drawing.Size(74, 21)
        Me.Etiqueta15.TabIndex = 32
        Me.Etiqueta15.Text = "Provincia"
        '
        'Etiqueta9
        '
        Me.Etiqueta9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta9.AutoSize = True
        Me.Etiqueta9.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta9.Location = New System.Drawing.Point(194, 5)
        Me.Etiqueta9.Name = "Etiqueta9"
        Me.Etiqueta9.Size = New System.Drawing.Size(32, 21)
        Me.Etiqueta9.TabIndex = 13
        Me.Etiqueta9.Text = "CIF"
        '
        'Etiqueta3
        '
        Me.Etiqueta3.AutoSize = True
        Me.Etiqueta3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta3.Location = New System.Drawing.Point(8, 66)
        Me.Etiqueta3.Name = "Etiqueta3"
        Me.Etiqueta3.Size = New System.Drawing.Size(75, 21)
        Me.Etiqueta3.TabIndex = 5
        Me.Etiqueta3.Text = "Dirección"
        '
        'txtDireccion
        '
        Me.txtDireccion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDireccion.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtDireccion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDireccion.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtDireccion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtDireccion.Location = New System.Drawing.Point(12, 90)
        Me.txtDireccion.Margin = New System.Windows.Forms.Padding(6)
        Me.txtDireccion.MaxLength = 1024
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(311, 33)
        Me.txtDireccion.TabIndex = 2
        '
        'txtProvincia
        '
        Me.txtProvincia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtProvincia.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtProvincia.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtProvincia.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtProvincia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtProvincia.Location = New System.Drawing.Point(12, 211)
        Me.txtProvincia.Margin = New System.Windows.Forms.Padding(6)
        Me.txtProvincia.MaxLength = 512
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Size = New System.Drawing.Size(311, 33)
        Me.txtProvincia.TabIndex = 4
        '
        'txtCIF
        '
        Me.txtCIF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCIF.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtCIF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCIF.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtCIF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtCIF.Location = New System.Drawing.Point(198, 29)
        Me.txtCIF.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCIF.MaxLength = 25
        Me.txtCIF.Name = "txtCIF"
        Me.txtCIF.Size = New System.Drawing.Size(125, 33)
        Me.txtCIF.TabIndex = 1
        '
        'Etiqueta14
        '
        Me.Etiqueta14.AutoSize = True
        Me.Etiqueta14.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta14.Location = New System.Drawing.Point(8, 126)
        Me.Etiqueta14.Name = "Etiqueta14"
        Me.Etiqueta14.Size = New System.Drawing.Size(68, 21)
        Me.Etiqueta14.TabIndex = 34
        Me.Etiqueta14.Text = "Teléfono"
        '
        'txtTelefono
        '
        Me.txtTelefono.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTelefono.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtTelefono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTelefono.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtTelefono.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtTelefono.Location = New System.Drawing.Point(12, 150)
        Me.txtTelefono.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTelefono.MaxLength = 45
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(311, 33)
        Me.txtTelefono.TabIndex = 3
        Me.txtTelefono.Tag = "Numbers"
        '
        'Etiqueta1
        '
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(10, 5)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(70, 21)
        Me.Etiqueta1.TabIndex = 1
        Me.Etiqueta1.Text = "Empresa"
        '
        'txtNombre
        '
        Me.txtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNombre.BackColor = System.Drawing.Color.LightCoral
        Me.txtNombre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNombre.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtNombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtNombre.Location = New System.Drawing.Point(14, 29)
        Me.txtNombre.Margin = New System.Windows.Forms.Padding(6)
        Me.txtNombre.MaxLength = 255
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(172, 33)
        Me.txtNombre.TabIndex = 0
        Me.txtNombre.Tag = "Empty"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.IsSplitterFixed = True
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.Etiqueta5)
        Me.SplitContainer2.Panel1.Controls.Add(Me.txtCodigoPostal)
        Me.SplitContainer2.Panel1.Controls.Add(Me.txtPoblacion)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Etiqueta4)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Etiqueta13)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Etiqueta12)
        Me.SplitContainer2.Panel1.Controls.Add(Me.txtEmail)
        Me.SplitContainer2.Panel1.Controls.Add(Me.txtWeb)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.Etiqueta6)
        Me.SplitContainer2.Panel2.Controls.Add(Me.cboVersion)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Etiqueta7)
        Me.SplitContainer2.Panel2.Controls.Add(Me.dtFechaRenovacion)
        Me.SplitContainer2.Panel2.Controls.Add(Me.txtAdminPass)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Etiqueta2)
        Me.SplitContainer2.Panel2.Controls.Add(Me.txtRestaurantes)
        Me.SplitContainer2.Panel2.Controls.Add(Me.btnRestaurantes)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Etiqueta11)
        Me.SplitContainer2.Size = New System.Drawing.Size(668, 301)
        Me.SplitContainer2.SplitterDistance = 334
        Me.SplitContainer2.TabIndex = 0
        '
        'Etiqueta5
        '
        Me.Etiqueta5.AutoSize = True
        Me.Etiqueta5.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta5.Location = New System.Drawing.Point(14, 5)
        Me.Etiqueta5.Name = "Etiqueta5"
        Me.Etiqueta5.Size = New System.Drawing.Size(77, 21)
        Me.Etiqueta5.TabIndex = 9
        Me.Etiqueta5.Text = "Población"
        '
        'txtCodigoPostal
        '
        Me.txtCodigoPostal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCodigoPostal.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtCodigoPostal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCodigoPostal.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtCodigoPostal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtCodigoPostal.Location = New System.Drawing.Point(18, 90)
        Me.txtCodigoPostal.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCodigoPostal.MaxLength = 25
        Me.txtCodigoPostal.Name = "txtCodigoPostal"
        Me.txtCodigoPostal.Size = New System.Drawing.Size(301, 33)
        Me.txtCodigoPostal.TabIndex = 6
        Me.txtCodigoPostal.Tag = "Numbers"
        '
        'txtPoblacion
        '
        Me.txtPoblacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPoblacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtPoblacion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPoblacion.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtPoblacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtPoblacion.Location = New System.Drawing.Point(18, 29)
        Me.txtPoblacion.Margin = New System.Windows.Forms.Padding(6)
        Me.txtPoblacion.MaxLength = 512
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Size = New System.Drawing.Size(301, 33)
        Me.txtPoblacion.TabIndex = 5
        '
        'Etiqueta4
        '
        Me.Etiqueta4.AutoSize = True
        Me.Etiqueta4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta4.Location = New System.Drawing.Point(14, 66)
        Me.Etiqueta4.Name = "Etiqueta4"
        Me.Etiqueta4.Size = New System.Drawing.Size(105, 21)
        Me.Etiqueta4.TabIndex = 7
        Me.Etiqueta4.Text = "Código Postal"
        '
        'Etiqueta13
        '
        Me.Etiqueta13.AutoSize = True
        Me.Etiqueta13.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta13.Location = New System.Drawing.Point(14, 126)
        Me.Etiqueta13.Name = "Etiqueta13"
        Me.Etiqueta13.Size = New System.Drawing.Size(48, 21)
        Me.Etiqueta13.TabIndex = 36
        Me.Etiqueta13.Text = "Email"
        '
        'Etiqueta12
        '
        Me.Etiqueta12.AutoSize = True
        Me.Etiqueta12.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta12.Location = New System.Drawing.Point(14, 186)
        Me.Etiqueta12.Name = "Etiqueta12"
        Me.Etiqueta12.Size = New System.Drawing.Size(41, 21)
        Me.Etiqueta12.TabIndex = 38
        Me.Etiqueta12.Text = "Web"
        '
        'txtEmail
        '
        Me.txtEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmail.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEmail.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtEmail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtEmail.Location = New System.Drawing.Point(18, 150)
        Me.txtEmail.Margin = New System.Windows.Forms.Padding(6)
        Me.txtEmail.MaxLength = 512
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(299, 33)
        Me.txtEmail.TabIndex = 7
        '
        'txtWeb
        '
        Me.txtWeb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWeb.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtWeb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWeb.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtWeb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtWeb.Location = New System.Drawing.Point(18, 211)
        Me.txtWeb.Margin = New System.Windows.Forms.Padding(6)
        Me.txtWeb.MaxLength = 512
        Me.txtWeb.Name = "txtWeb"
        Me.txtWeb.Size = New System.Drawing.Size(299, 33)
        Me.txtWeb.TabIndex = 8
        '
        'Etiqueta6
        '
        Me.Etiqueta6.AutoSize = True
        Me.Etiqueta6.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta6.Location = New System.Drawing.Point(12, 66)
        Me.Etiqueta6.Name = "Etiqueta6"
        Me.Etiqueta6.Size = New System.Drawing.Size(152, 21)
        Me.Etiqueta6.TabIndex = 45
        Me.Etiqueta6.Text = "Fecha de renovación"
        '
        'cboVersion
        '
        Me.cboVersion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboVersion.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboVersion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVersion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboVersion.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboVersion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboVersion.FormattingEnabled = True
        Me.cboVersion.Location = New System.Drawing.Point(16, 150)
        Me.cboVersion.Name = "cboVersion"
        Me.cboVersion.Size = New System.Drawing.Size(302, 33)
        Me.cboVersion.TabIndex = 44
        '
        'Etiqueta7
        '
        Me.Etiqueta7.AutoSize = True
        Me.Etiqueta7.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta7.Location = New System.Drawing.Point(12, 126)
        Me.Etiqueta7.Name = "Etiqueta7"
        Me.Etiqueta7.Size = New System.Drawing.Size(175, 21)
        Me.Etiqueta7.TabIndex = 43
        Me.Etiqueta7.Text = "Versión de ""LanreTec"""
        '
        'dtFechaRenovacion
        '
        Me.dtFechaRenovacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtFechaRenovacion.CalendarFont = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtFechaRenovacion.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dtFechaRenovacion.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dtFechaRenovacion.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dtFechaRenovacion.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.dtFechaRenovacion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaRenovacion.Location = New System.Drawing.Point(16, 90)
        Me.dtFechaRenovacion.Name = "dtFechaRenovacion"
        Me.dtFechaRenovacion.Size = New System.Drawing.Size(302, 32)
        Me.dtFechaRenovacion.TabIndex = 41
        '
        'txtAdminPass
        '
        Me.txtAdminPass.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAdminPass.BackColor = System.Drawing.Color.LightCoral
        Me.txtAdminPass.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAdminPass.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtAdminPass.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtAdminPass.Location = New System.Drawing.Point(16, 211)
        Me.txtAdminPass.Margin = New System.Windows.Forms.Padding(6)
        Me.txtAdminPass.MaxLength = 45
        Me.txtAdminPass.Name = "txtAdminPass"
        Me.txtAdminPass.Size = New System.Drawing.Size(302, 33)
        Me.txtAdminPass.TabIndex = 35
        Me.txtAdminPass.Tag = "EMPTY"
        Me.txtAdminPass.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Etiqueta2
        '
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(12, 186)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(216, 21)
        Me.Etiqueta2.TabIndex = 36
        Me.Etiqueta2.Text = "Contraseña del administrador"
        '
        'txtRestaurantes
        '
        Me.txtRestaurantes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRestaurantes.BackColor = System.Drawing.Color.LightCoral
        Me.txtRestaurantes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRestaurantes.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtRestaurantes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtRestaurantes.Location = New System.Drawing.Point(16, 29)
        Me.txtRestaurantes.Margin = New System.Windows.Forms.Padding(6)
        Me.txtRestaurantes.Name = "txtRestaurantes"
        Me.txtRestaurantes.Size = New System.Drawing.Size(119, 33)
        Me.txtRestaurantes.TabIndex = 40
        Me.txtRestaurantes.Tag = "numbers empty"
        Me.txtRestaurantes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnRestaurantes
        '
        Me.btnRestaurantes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRestaurantes.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnRestaurantes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRestaurantes.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnRestaurantes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnRestaurantes.Location = New System.Drawing.Point(144, 28)
        Me.btnRestaurantes.Name = "btnRestaurantes"
        Me.btnRestaurantes.Size = New System.Drawing.Size(174, 35)
        Me.btnRestaurantes.TabIndex = 9
        Me.btnRestaurantes.Text = "Ver restaurantes"
        Me.btnRestaurantes.UseVisualStyleBackColor = False
        '
        'Etiqueta11
        '
        Me.Etiqueta11.AutoSize = True
        Me.Etiqueta11.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta11.Location = New System.Drawing.Point(12, 5)
        Me.Etiqueta11.Name = "Etiqueta11"
        Me.Etiqueta11.Size = New System.Drawing.Size(179, 21)
        Me.Etiqueta11.TabIndex = 39
        Me.Etiqueta11.Text = "Número de restaurantes"
        '
        'btnGuardar
        '
        Me.btnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGuardar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnGuardar.Location = New System.Drawing.Point(710, 437)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(302, 37)
        Me.btnGuardar.TabIndex = 10
        Me.btnGuardar.Text = "Guardar datos de empresa"
        Me.btnGuardar.UseVisualStyleBackColor = False
        '
        'frmEmpresa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Teclado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmEmpresa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmEmpresa"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Teclado As Teclado.Teclado
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Etiqueta9 As MisControles.Etiqueta
    Friend WithEvents Etiqueta5 As MisControles.Etiqueta
    Friend WithEvents txtPoblacion As MisControles.CajaTexto
    Friend WithEvents Etiqueta4 As MisControles.Etiqueta
    Friend WithEvents txtCodigoPostal As MisControles.CajaTexto
    Friend WithEvents Etiqueta3 As MisControles.Etiqueta
    Friend WithEvents txtDireccion As MisControles.CajaTexto
    Friend WithEvents txtCIF As MisControles.CajaTexto
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents txtNombre As MisControles.CajaTexto
    Friend WithEvents Etiqueta14 As MisControles.Etiqueta
    Friend WithEvents txtTelefono As MisControles.CajaTexto
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Etiqueta15 As MisControles.Etiqueta
    Friend WithEvents txtProvincia As MisControles.CajaTexto
    Friend WithEvents btnRestaurantes As MisControles.BotonAzul
    Friend WithEvents Etiqueta11 As MisControles.Etiqueta
    Friend WithEvents Etiqueta12 As MisControles.Etiqueta
    Friend WithEvents txtWeb As MisControles.CajaTexto
    Friend WithEvents txtEmail As MisControles.CajaTexto
    Friend WithEvents Etiqueta13 As MisControles.Etiqueta
    Friend WithEvents btnGuardar As MisControles.BotonGris
    Friend WithEvents txtRestaurantes As MisControles.CajaTexto
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents txtAdminPass As MisControles.CajaTexto
    Friend WithEvents dtFechaRenovacion As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboVersion As MisControles.Combo
    Friend WithEvents Etiqueta7 As MisControles.Etiqueta
    Friend WithEvents Etiqueta6 As MisControles.Etiqueta
End Class
