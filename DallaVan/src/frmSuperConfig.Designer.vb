<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSuperConfig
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
        Me.btnModulos = New MisControles.BotonAzul()
        Me.btnGuardar = New MisControles.BotonAzul()
        Me.Teclado = New Teclado.Teclado()
        Me.dgvEmpresas = New MisControles.Tabla()
        Me.btnEditar = New MisControles.BotonAzul()
        Me.btnNueva = New MisControles.BotonAzul()
        Me.lbStatus = New MisControles.Etiqueta()
        Me.lbRestaurantes = New MisControles.Etiqueta()
        Me.cboRestaurantes = New MisControles.Combo()
        Me.cboImpresorasTPV = New MisControles.Combo()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.cboImpresorasCocina = New MisControles.Combo()
        Me.Etiqueta3 = New MisControles.Etiqueta()
        Me.cboImpresorasBarra = New MisControles.Combo()
        Me.Etiqueta4 = New MisControles.Etiqueta()
        Me.cboCopiasBarra = New MisControles.Combo()
        Me.Etiqueta5 = New MisControles.Etiqueta()
        Me.cboCopiasCocina = New MisControles.Combo()
        Me.Etiqueta6 = New MisControles.Etiqueta()
        Me.cboCopiasTickets = New MisControles.Combo()
        CType(Me.dgvEmpresas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnModulos
        '
        Me.btnModulos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnModulos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnModulos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModulos.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.btnModulos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnModulos.Location = New System.Drawing.Point(645, 437)
        Me.btnModulos.Name = "btnModulos"
        Me.btnModulos.Size = New System.Drawing.Size(201, 35)
        Me.btnModulos.TabIndex = 34
        Me.btnModulos.Text = "Entrar como administrador"
        Me.btnModulos.UseVisualStyleBackColor = False
        '
        'btnGuardar
        '
        Me.btnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGuardar.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.btnGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnGuardar.Location = New System.Drawing.Point(852, 437)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(160, 35)
        Me.btnGuardar.TabIndex = 33
        Me.btnGuardar.Text = "Guardar"
        Me.btnGuardar.UseVisualStyleBackColor = False
        '
        'Teclado
        '
        Me.Teclado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Teclado.BackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(8, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.Teclado.Location = New System.Drawing.Point(0, 482)
        Me.Teclado.Name = "Teclado"
        Me.Teclado.Size = New System.Drawing.Size(1024, 246)
        Me.Teclado.TabIndex = 31
        '
        'dgvEmpresas
        '
        Me.dgvEmpresas.AllowUserToAddRows = False
        Me.dgvEmpresas.AllowUserToDeleteRows = False
        Me.dgvEmpresas.AllowUserToResizeColumns = False
        Me.dgvEmpresas.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvEmpresas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvEmpresas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvEmpresas.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvEmpresas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(5)
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvEmpresas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvEmpresas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvEmpresas.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvEmpresas.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvEmpresas.Location = New System.Drawing.Point(12, 201)
        Me.dgvEmpresas.MultiSelect = False
        Me.dgvEmpresas.Name = "dgvEmpresas"
        Me.dgvEmpresas.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvEmpresas.RowHeadersVisible = False
        Me.dgvEmpresas.RowTemplate.Height = 35
        Me.dgvEmpresas.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvEmpresas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvEmpresas.Size = New System.Drawing.Size(1000, 161)
        Me.dgvEmpresas.TabIndex = 36
        '
        'btnEditar
        '
        Me.btnEditar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEditar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnEditar.Enabled = False
        Me.btnEditar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEditar.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.btnEditar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnEditar.Location = New System.Drawing.Point(135, 437)
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.Size = New System.Drawing.Size(129, 35)
        Me.btnEditar.TabIndex = 38
        Me.btnEditar.Text = "Editar empresa"
        Me.btnEditar.UseVisualStyleBackColor = False
        '
        'btnNueva
        '
        Me.btnNueva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNueva.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnNueva.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNueva.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.btnNueva.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnNueva.Location = New System.Drawing.Point(12, 437)
        Me.btnNueva.Name = "btnNueva"
        Me.btnNueva.Size = New System.Drawing.Size(117, 35)
        Me.btnNueva.TabIndex = 37
        Me.btnNueva.Text = "Crear empresa"
        Me.btnNueva.UseVisualStyleBackColor = False
        '
        'lbStatus
        '
        Me.lbStatus.AutoSize = True
        Me.lbStatus.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbStatus.Location = New System.Drawing.Point(8, 177)
        Me.lbStatus.Name = "lbStatus"
        Me.lbStatus.Size = New System.Drawing.Size(0, 21)
        Me.lbStatus.TabIndex = 39
        '
        'lbRestaurantes
        '
        Me.lbRestaurantes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbRestaurantes.AutoSize = True
        Me.lbRestaurantes.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbRestaurantes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbRestaurantes.Location = New System.Drawing.Point(8, 365)
        Me.lbRestaurantes.Name = "lbRestaurantes"
        Me.lbRestaurantes.Size = New System.Drawing.Size(249, 21)
        Me.lbRestaurantes.TabIndex = 40
        Me.lbRestaurantes.Text = "Este TPV pertenece al restaurante..."
        Me.lbRestaurantes.Visible = False
        '
        'cboRestaurantes
        '
        Me.cboRestaurantes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboRestaurantes.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboRestaurantes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRestaurantes.DropDownWidth = 650
        Me.cboRestaurantes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboRestaurantes.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboRestaurantes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboRestaurantes.FormattingEnabled = True
        Me.cboRestaurantes.Location = New System.Drawing.Point(12, 389)
        Me.cboRestaurantes.Name = "cboRestaurantes"
        Me.cboRestaurantes.Size = New System.Drawing.Size(252, 33)
        Me.cboRestaurantes.TabIndex = 41
        Me.cboRestaurantes.Visible = False
        '
        'cboImpresorasTPV
        '
        Me.cboImpresorasTPV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboImpresorasTPV.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboImpresorasTPV.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboImpresorasTPV.DropDownWidth = 480
        Me.cboImpresorasTPV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboImpresorasTPV.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboImpresorasTPV.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboImpresorasTPV.FormattingEnabled = True
        Me.cboImpresorasTPV.Location = New System.Drawing.Point(797, 389)
        Me.cboImpresorasTPV.Name = "cboImpresorasTPV"
        Me.cboImpresorasTPV.Size = New System.Drawing.Size(160, 33)
        Me.cboImpresorasTPV.TabIndex = 42
        '
        'Etiqueta1
        '
        Me.Etiqueta1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(793, 365)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(150, 21)
        Me.Etiqueta1.TabIndex = 43
        Me.Etiqueta1.Text = "Impresora de tickets"
        '
        'Etiqueta2
        '
        Me.Etiqueta2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(566, 365)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(150, 21)
        Me.Etiqueta2.TabIndex = 45
        Me.Etiqueta2.Text = "Impresora de cocina"
        '
        'cboImpresorasCocina
        '
        Me.cboImpresorasCocina.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboImpresorasCocina.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboImpresorasCocina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboImpresorasCocina.DropDownWidth = 480
        Me.cboImpresorasCocina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboImpresorasCocina.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboImpresorasCocina.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboImpresorasCocina.FormattingEnabled = True
        Me.cboImpresorasCocina.Location = New System.Drawing.Point(570, 389)
        Me.cboImpresorasCocina.Name = "cboImpresorasCocina"
        Me.cboImpresorasCocina.Size = New System.Drawing.Size(160, 33)
        Me.cboImpresorasCocina.TabIndex = 44
        '
        'Etiqueta3
        '
        Me.Etiqueta3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta3.AutoSize = True
        Me.Etiqueta3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta3.Location = New System.Drawing.Point(339, 365)
        Me.Etiqueta3.Name = "Etiqueta3"
        Me.Etiqueta3.Size = New System.Drawing.Size(143, 21)
        Me.Etiqueta3.TabIndex = 47
        Me.Etiqueta3.Text = "Impresora de barra"
        '
        'cboImpresorasBarra
        '
        Me.cboImpresorasBarra.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboImpresorasBarra.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboImpresorasBarra.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboImpresorasBarra.DropDownWidth = 480
        Me.cboImpresorasBarra.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboImpresorasBarra.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboImpresorasBarra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboImpresorasBarra.FormattingEnabled = True
        Me.cboImpresorasBarra.Location = New System.Drawing.Point(343, 389)
        Me.cboImpresorasBarra.Name = "cboImpresorasBarra"
        Me.cboImpresorasBarra.Size = New System.Drawing.Size(160, 33)
        Me.cboImpresorasBarra.TabIndex = 46
        '
        'Etiqueta4
        '
        Me.Etiqueta4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta4.AutoSize = True
        Me.Etiqueta4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta4.Location = New System.Drawing.Point(500, 365)
        Me.Etiqueta4.Name = "Etiqueta4"
        Me.Etiqueta4.Size = New System.Drawing.Size(57, 21)
        Me.Etiqueta4.TabIndex = 49
        Me.Etiqueta4.Text = "Copias"
        '
        'cboCopiasBarra
        '
        Me.cboCopiasBarra.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboCopiasBarra.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboCopiasBarra.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCopiasBarra.DropDownWidth = 480
        Me.cboCopiasBarra.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboCopiasBarra.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboCopiasBarra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboCopiasBarra.FormattingEnabled = True
        Me.cboCopiasBarra.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboCopiasBarra.Location = New System.Drawing.Point(504, 389)
        Me.cboCopiasBarra.Name = "cboCopiasBarra"
        Me.cboCopiasBarra.Size = New System.Drawing.Size(53, 33)
        Me.cboCopiasBarra.TabIndex = 48
        '
        'Etiqueta5
        '
        Me.Etiqueta5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta5.AutoSize = True
        Me.Etiqueta5.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta5.Location = New System.Drawing.Point(727, 365)
        Me.Etiqueta5.Name = "Etiqueta5"
        Me.Etiqueta5.Size = New System.Drawing.Size(57, 21)
        Me.Etiqueta5.TabIndex = 51
        Me.Etiqueta5.Text = "Copias"
        '
        'cboCopiasCocina
        '
        Me.cboCopiasCocina.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboCopiasCocina.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboCopiasCocina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCopiasCocina.DropDownWidth = 480
        Me.cboCopiasCocina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboCopiasCocina.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboCopiasCocina.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboCopiasCocina.FormattingEnabled = True
        Me.cboCopiasCocina.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboCopiasCocina.Location = New System.Drawing.Point(731, 389)
        Me.cboCopiasCocina.Name = "cboCopiasCocina"
        Me.cboCopiasCocina.Size = New System.Drawing.Size(53, 33)
        Me.cboCopiasCocina.TabIndex = 50
        '
        'Etiqueta6
        '
        Me.Etiqueta6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta6.AutoSize = True
        Me.Etiqueta6.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta6.Location = New System.Drawing.Point(954, 365)
        Me.Etiqueta6.Name = "Etiqueta6"
        Me.Etiqueta6.Size = New System.Drawing.Size(57, 21)
        Me.Etiqueta6.TabIndex = 53
        Me.Etiqueta6.Text = "Copias"
        '
        'cboCopiasTickets
        '
        Me.cboCopiasTickets.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboCopiasTickets.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboCopiasTickets.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCopiasTickets.DropDownWidth = 480
        Me.cboCopiasTickets.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboCopiasTickets.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboCopiasTickets.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboCopiasTickets.FormattingEnabled = True
        Me.cboCopiasTickets.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboCopiasTickets.Location = New System.Drawing.Point(958, 389)
        Me.cboCopiasTickets.Name = "cboCopiasTickets"
        Me.cboCopiasTickets.Size = New System.Drawing.Size(53, 33)
        Me.cboCopiasTickets.TabIndex = 52
        '
        'frmSuperConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.Etiqueta6)
        Me.Controls.Add(Me.cboCopiasTickets)
        Me.Controls.Add(Me.Etiqueta5)
        Me.Controls.Add(Me.cboCopiasCocina)
        Me.Controls.Add(Me.Etiqueta4)
        Me.Controls.Add(Me.cboCopiasBarra)
        Me.Controls.Add(Me.Etiqueta3)
        Me.Controls.Add(Me.cboImpresorasBarra)
        Me.Controls.Add(Me.Etiqueta2)
        Me.Controls.Add(Me.cboImpresorasCocina)
        Me.Controls.Add(Me.Etiqueta1)
        Me.Controls.Add(Me.cboImpresorasTPV)
        Me.Controls.Add(Me.cboRestaurantes)
        Me.Controls.Add(Me.lbRestaurantes)
        Me.Controls.Add(Me.lbStatus)
        Me.Controls.Add(Me.btnEditar)
        Me.Controls.Add(Me.btnNueva)
        Me.Controls.Add(Me.dgvEmpresas)
        Me.Controls.Add(Me.btnModulos)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.Teclado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmSuperConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmSuperConfig"
        CType(Me.dgvEmpresas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Teclado As Teclado.Teclado
    Friend WithEvents btnGuardar As MisControles.BotonAzul
    Friend WithEvents btnModulos As MisControles.BotonAzul
    Friend WithEvents dgvEmpresas As MisControles.Tabla
    Friend WithEvents btnEditar As MisControles.BotonAzul
    Friend WithEvents btnNueva As MisControles.BotonAzul
    Friend WithEvents lbStatus As MisControles.Etiqueta
    Friend WithEvents lbRestaurantes As MisControles.Etiqueta
    Friend WithEvents cboRestaurantes As MisControles.Combo
    Friend WithEvents cboImpresorasTPV As MisControles.Combo
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents cboImpresorasCocina As MisControles.Combo
    Friend WithEvents Etiqueta3 As MisControles.Etiqueta
    Friend WithEvents cboImpresorasBarra As MisControles.Combo
    Friend WithEvents Etiqueta4 As MisControles.Etiqueta
    Friend WithEvents cboCopiasBarra As MisControles.Combo
    Friend WithEvents Etiqueta5 As MisControles.Etiqueta
    Friend WithEvents cboCopiasCocina As MisControles.Combo
    Friend WithEvents Etiqueta6 As MisControles.Etiqueta
    Friend WithEvents cboCopiasTickets As MisControles.Combo
End Class
