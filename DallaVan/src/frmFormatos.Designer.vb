<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFormatos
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
        Me.components = New System.ComponentModel.Container()
        Dim dataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Teclado = New Teclado.Teclado()
        Me.ofdFoto = New System.Windows.Forms.OpenFileDialog()
        Me.chkEnTPV = New MisControles.Tick()
        Me.BotonAzul1 = New MisControles.BotonAzul()
        Me.chkEstocable = New MisControles.Tick()
        Me.btStock = New MisControles.BotonAzul()
        Me.chkKit = New MisControles.Tick()
        Me.btnBorrar = New MisControles.BotonAzul()
        Me.btnModificadores = New MisControles.BotonAzul()
        Me.btnMenu = New MisControles.BotonAzul()
        Me.btnKit = New MisControles.BotonAzul()
        Me.pbFoto = New MisControles.Imagen()
        Me.btnNuevo = New MisControles.BotonAzul()
        Me.btnGuardar = New MisControles.BotonAzul()
        Me.lbTarifa2 = New MisControles.Etiqueta()
        Me.txtTarifa2 = New MisControles.CajaTexto()
        Me.lbTarifa3 = New MisControles.Etiqueta()
        Me.lbTarifa1 = New MisControles.Etiqueta()
        Me.cboRendimiento = New MisControles.Combo()
        Me.lbTarifa4 = New MisControles.Etiqueta()
        Me.txtTarifa3 = New MisControles.CajaTexto()
        Me.txtTarifa1 = New MisControles.CajaTexto()
        Me.txtTarifa4 = New MisControles.CajaTexto()
        Me.Etiqueta9 = New MisControles.Etiqueta()
        Me.cboFormato = New MisControles.Combo()
        Me.Etiqueta4 = New MisControles.Etiqueta()
        Me.Etiqueta8 = New MisControles.Etiqueta()
        Me.txtUnidades = New MisControles.CajaTexto()
        Me.Etiqueta7 = New MisControles.Etiqueta()
        Me.txtDescripcion = New MisControles.CajaTexto()
        Me.Etiqueta16 = New MisControles.Etiqueta()
        Me.txtDescripcionTPV = New MisControles.CajaTexto()
        Me.dgvFormatos = New MisControles.Tabla()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.cmsMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmDiscoDuro = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmGaleria = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.pbFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvFormatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsMenu.SuspendLayout()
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
        Me.Teclado.TabIndex = 25
        '
        'ofdFoto
        '
        '
        'chkEnTPV
        '
        Me.chkEnTPV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkEnTPV.AutoSize = True
        Me.chkEnTPV.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.chkEnTPV.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkEnTPV.Location = New System.Drawing.Point(26, 386)
        Me.chkEnTPV.Name = "chkEnTPV"
        Me.chkEnTPV.Size = New System.Drawing.Size(150, 24)
        Me.chkEnTPV.TabIndex = 105
        Me.chkEnTPV.Text = "Se muestra en TPV"
        Me.chkEnTPV.UseVisualStyleBackColor = True
        '
        'BotonAzul1
        '
        Me.BotonAzul1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonAzul1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.BotonAzul1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BotonAzul1.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.BotonAzul1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.BotonAzul1.Location = New System.Drawing.Point(581, 441)
        Me.BotonAzul1.Name = "BotonAzul1"
        Me.BotonAzul1.Size = New System.Drawing.Size(100, 35)
        Me.BotonAzul1.TabIndex = 104
        Me.BotonAzul1.Text = "Barras"
        Me.BotonAzul1.UseVisualStyleBackColor = False
        '
        'chkEstocable
        '
        Me.chkEstocable.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkEstocable.AutoSize = True
        Me.chkEstocable.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.chkEstocable.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkEstocable.Location = New System.Drawing.Point(26, 360)
        Me.chkEstocable.Name = "chkEstocable"
        Me.chkEstocable.Size = New System.Drawing.Size(110, 24)
        Me.chkEstocable.TabIndex = 103
        Me.chkEstocable.Text = "Es estocable"
        Me.chkEstocable.UseVisualStyleBackColor = True
        '
        'btStock
        '
        Me.btStock.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btStock.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btStock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btStock.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btStock.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btStock.Location = New System.Drawing.Point(469, 441)
        Me.btStock.Name = "btStock"
        Me.btStock.Size = New System.Drawing.Size(100, 35)
        Me.btStock.TabIndex = 102
        Me.btStock.Text = "Stock"
        Me.btStock.UseVisualStyleBackColor = False
        Me.btStock.Visible = False
        '
        'chkKit
        '
        Me.chkKit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkKit.AutoSize = True
        Me.chkKit.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.chkKit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkKit.Location = New System.Drawing.Point(26, 335)
        Me.chkKit.Name = "chkKit"
        Me.chkKit.Size = New System.Drawing.Size(213, 24)
        Me.chkKit.TabIndex = 101
        Me.chkKit.Text = "Puede ser ingrediente de kit"
        Me.chkKit.UseVisualStyleBackColor = True
        '
        'btnBorrar
        '
        Me.btnBorrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBorrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnBorrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBorrar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnBorrar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnBorrar.Location = New System.Drawing.Point(100, 441)
        Me.btnBorrar.Name = "btnBorrar"
        Me.btnBorrar.Size = New System.Drawing.Size(80, 35)
        Me.btnBorrar.TabIndex = 100
        Me.btnBorrar.Text = "Borrar"
        Me.btnBorrar.UseVisualStyleBackColor = False
        '
        'btnModificadores
        '
        Me.btnModificadores.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnModificadores.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnModificadores.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModificadores.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnModificadores.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnModificadores.Location = New System.Drawing.Point(693, 441)
        Me.btnModificadores.Name = "btnModificadores"
        Me.btnModificadores.Size = New System.Drawing.Size(157, 35)
        Me.btnModificadores.TabIndex = 99
        Me.btnModificadores.Text = "Modificadores"
        Me.btnModificadores.UseVisualStyleBackColor = False
        Me.btnModificadores.Visible = False
        '
        'btnMenu
        '
        Me.btnMenu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnMenu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMenu.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnMenu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnMenu.Location = New System.Drawing.Point(245, 441)
        Me.btnMenu.Name = "btnMenu"
        Me.btnMenu.Size = New System.Drawing.Size(100, 35)
        Me.btnMenu.TabIndex = 97
        Me.btnMenu.Text = "Menú"
        Me.btnMenu.UseVisualStyleBackColor = False
        Me.btnMenu.Visible = False
        '
        'btnKit
        '
        Me.btnKit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnKit.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnKit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKit.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnKit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnKit.Location = New System.Drawing.Point(357, 441)
        Me.btnKit.Name = "btnKit"
        Me.btnKit.Size = New System.Drawing.Size(100, 35)
        Me.btnKit.TabIndex = 98
        Me.btnKit.Text = "Kit"
        Me.btnKit.UseVisualStyleBackColor = False
        Me.btnKit.Visible = False
        '
        'pbFoto
        '
        Me.pbFoto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbFoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbFoto.Image = My.Resources.Resources.Empty
        Me.pbFoto.InitialImage = My.Resources.Resources.add
        Me.pbFoto.Location = New System.Drawing.Point(892, 145)
        Me.pbFoto.Name = "pbFoto"
        Me.pbFoto.Size = New System.Drawing.Size(120, 120)
        Me.pbFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbFoto.TabIndex = 81
        Me.pbFoto.TabStop = False
        '
        'btnNuevo
        '
        Me.btnNuevo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNuevo.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnNuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuevo.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnNuevo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnNuevo.Location = New System.Drawing.Point(15, 441)
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(79, 35)
        Me.btnNuevo.TabIndex = 80
        Me.btnNuevo.Text = "Añadir"
        Me.btnNuevo.UseVisualStyleBackColor = False
        '
        'btnGuardar
        '
        Me.btnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGuardar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnGuardar.Location = New System.Drawing.Point(861, 441)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(151, 35)
        Me.btnGuardar.TabIndex = 79
        Me.btnGuardar.Text = "Guardar"
        Me.btnGuardar.UseVisualStyleBackColor = False
        '
        'lbTarifa2
        '
        Me.lbTarifa2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTarifa2.AutoSize = True
        Me.lbTarifa2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbTarifa2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbTarifa2.Location = New System.Drawing.Point(354, 371)
        Me.lbTarifa2.Name = "lbTarifa2"
        Me.lbTarifa2.Size = New System.Drawing.Size(60, 21)
        Me.lbTarifa2.TabIndex = 71
        Me.lbTarifa2.Text = "Tarifa 2"
        '
        'txtTarifa2
        '
        Me.txtTarifa2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTarifa2.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtTarifa2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTarifa2.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtTarifa2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtTarifa2.Location = New System.Drawing.Point(357, 394)
        Me.txtTarifa2.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTarifa2.Name = "txtTarifa2"
        Me.txtTarifa2.Size = New System.Drawing.Size(100, 33)
        Me.txtTarifa2.TabIndex = 74
        Me.txtTarifa2.Tag = "Numbers"
        Me.txtTarifa2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbTarifa3
        '
        Me.lbTarifa3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTarifa3.AutoSize = True
        Me.lbTarifa3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbTarifa3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbTarifa3.Location = New System.Drawing.Point(466, 371)
        Me.lbTarifa3.Name = "lbTarifa3"
        Me.lbTarifa3.Size = New System.Drawing.Size(60, 21)
        Me.lbTarifa3.TabIndex = 72
        Me.lbTarifa3.Text = "Tarifa 3"
        '
        'lbTarifa1
        '
        Me.lbTarifa1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTarifa1.AutoSize = True
        Me.lbTarifa1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbTarifa1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbTarifa1.Location = New System.Drawing.Point(241, 371)
        Me.lbTarifa1.Name = "lbTarifa1"
        Me.lbTarifa1.Size = New System.Drawing.Size(60, 21)
        Me.lbTarifa1.TabIndex = 69
        Me.lbTarifa1.Text = "Tarifa 1"
        '
        'cboRendimiento
        '
        Me.cboRendimiento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboRendimiento.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboRendimiento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRendimiento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboRendimiento.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboRendimiento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboRendimiento.FormattingEnabled = True
        Me.cboRendimiento.Location = New System.Drawing.Point(861, 332)
        Me.cboRendimiento.Name = "cboRendimiento"
        Me.cboRendimiento.Size = New System.Drawing.Size(151, 33)
        Me.cboRendimiento.TabIndex = 78
        '
        'lbTarifa4
        '
        Me.lbTarifa4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTarifa4.AutoSize = True
        Me.lbTarifa4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbTarifa4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbTarifa4.Location = New System.Drawing.Point(578, 371)
        Me.lbTarifa4.Name = "lbTarifa4"
        Me.lbTarifa4.Size = New System.Drawing.Size(60, 21)
        Me.lbTarifa4.TabIndex = 73
        Me.lbTarifa4.Text = "Tarifa 4"
        '
        'txtTarifa3
        '
        Me.txtTarifa3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTarifa3.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtTarifa3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTarifa3.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtTarifa3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtTarifa3.Location = New System.Drawing.Point(469, 394)
        Me.txtTarifa3.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTarifa3.Name = "txtTarifa3"
        Me.txtTarifa3.Size = New System.Drawing.Size(100, 33)
        Me.txtTarifa3.TabIndex = 75
        Me.txtTarifa3.Tag = "Numbers"
        Me.txtTarifa3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTarifa1
        '
        Me.txtTarifa1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTarifa1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtTarifa1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTarifa1.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtTarifa1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtTarifa1.Location = New System.Drawing.Point(245, 394)
        Me.txtTarifa1.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTarifa1.Name = "txtTarifa1"
        Me.txtTarifa1.Size = New System.Drawing.Size(100, 33)
        Me.txtTarifa1.TabIndex = 70
        Me.txtTarifa1.Tag = "Numbers"
        Me.txtTarifa1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTarifa4
        '
        Me.txtTarifa4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTarifa4.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtTarifa4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTarifa4.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtTarifa4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtTarifa4.Location = New System.Drawing.Point(581, 394)
        Me.txtTarifa4.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTarifa4.Name = "txtTarifa4"
        Me.txtTarifa4.Size = New System.Drawing.Size(100, 33)
        Me.txtTarifa4.TabIndex = 76
        Me.txtTarifa4.Tag = "Numbers"
        Me.txtTarifa4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Etiqueta9
        '
        Me.Etiqueta9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta9.AutoSize = True
        Me.Etiqueta9.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta9.Location = New System.Drawing.Point(857, 371)
        Me.Etiqueta9.Name = "Etiqueta9"
        Me.Etiqueta9.Size = New System.Drawing.Size(69, 21)
        Me.Etiqueta9.TabIndex = 67
        Me.Etiqueta9.Text = "Formato"
        '
        'cboFormato
        '
        Me.cboFormato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboFormato.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboFormato.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFormato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboFormato.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboFormato.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboFormato.FormattingEnabled = True
        Me.cboFormato.Location = New System.Drawing.Point(861, 394)
        Me.cboFormato.Name = "cboFormato"
        Me.cboFormato.Size = New System.Drawing.Size(151, 33)
        Me.cboFormato.TabIndex = 68
        '
        'Etiqueta4
        '
        Me.Etiqueta4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta4.AutoSize = True
        Me.Etiqueta4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta4.Location = New System.Drawing.Point(241, 309)
        Me.Etiqueta4.Name = "Etiqueta4"
        Me.Etiqueta4.Size = New System.Drawing.Size(91, 21)
        Me.Etiqueta4.TabIndex = 61
        Me.Etiqueta4.Text = "Descripción"
        '
        'Etiqueta8
        '
        Me.Etiqueta8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta8.AutoSize = True
        Me.Etiqueta8.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta8.Location = New System.Drawing.Point(689, 371)
        Me.Etiqueta8.Name = "Etiqueta8"
        Me.Etiqueta8.Size = New System.Drawing.Size(75, 21)
        Me.Etiqueta8.TabIndex = 65
        Me.Etiqueta8.Text = "Unidades"
        '
        'txtUnidades
        '
        Me.txtUnidades.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUnidades.BackColor = System.Drawing.Color.LightCoral
        Me.txtUnidades.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUnidades.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtUnidades.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtUnidades.Location = New System.Drawing.Point(693, 394)
        Me.txtUnidades.Margin = New System.Windows.Forms.Padding(6)
        Me.txtUnidades.Name = "txtUnidades"
        Me.txtUnidades.Size = New System.Drawing.Size(157, 33)
        Me.txtUnidades.TabIndex = 66
        Me.txtUnidades.Tag = "Numbers Empty"
        Me.txtUnidades.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Etiqueta7
        '
        Me.Etiqueta7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta7.AutoSize = True
        Me.Etiqueta7.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta7.Location = New System.Drawing.Point(577, 310)
        Me.Etiqueta7.Name = "Etiqueta7"
        Me.Etiqueta7.Size = New System.Drawing.Size(122, 21)
        Me.Etiqueta7.TabIndex = 63
        Me.Etiqueta7.Text = "Descripción TPV"
        '
        'txtDescripcion
        '
        Me.txtDescripcion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescripcion.BackColor = System.Drawing.Color.LightCoral
        Me.txtDescripcion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDescripcion.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtDescripcion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtDescripcion.Location = New System.Drawing.Point(245, 332)
        Me.txtDescripcion.Margin = New System.Windows.Forms.Padding(6)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Size = New System.Drawing.Size(324, 33)
        Me.txtDescripcion.TabIndex = 62
        Me.txtDescripcion.Tag = "Empty"
        '
        'Etiqueta16
        '
        Me.Etiqueta16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta16.AutoSize = True
        Me.Etiqueta16.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta16.Location = New System.Drawing.Point(857, 309)
        Me.Etiqueta16.Name = "Etiqueta16"
        Me.Etiqueta16.Size = New System.Drawing.Size(99, 21)
        Me.Etiqueta16.TabIndex = 77
        Me.Etiqueta16.Text = "Rendimiento"
        '
        'txtDescripcionTPV
        '
        Me.txtDescripcionTPV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescripcionTPV.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtDescripcionTPV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDescripcionTPV.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtDescripcionTPV.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtDescripcionTPV.Location = New System.Drawing.Point(581, 332)
        Me.txtDescripcionTPV.Margin = New System.Windows.Forms.Padding(6)
        Me.txtDescripcionTPV.Name = "txtDescripcionTPV"
        Me.txtDescripcionTPV.Size = New System.Drawing.Size(271, 33)
        Me.txtDescripcionTPV.TabIndex = 64
        Me.txtDescripcionTPV.Tag = ""
        '
        'dgvFormatos
        '
        Me.dgvFormatos.AllowUserToAddRows = False
        Me.dgvFormatos.AllowUserToDeleteRows = False
        Me.dgvFormatos.AllowUserToResizeColumns = False
        Me.dgvFormatos.AllowUserToResizeRows = False
        dataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        dataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        dataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        dataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        dataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        dataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFormatos.AlternatingRowsDefaultCellStyle = dataGridViewCellStyle1
        Me.dgvFormatos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvFormatos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvFormatos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        dataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        dataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        dataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        dataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(5)
        dataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvFormatos.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle2
        Me.dgvFormatos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        dataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        dataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        dataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        dataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        dataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        dataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFormatos.DefaultCellStyle = dataGridViewCellStyle3
        Me.dgvFormatos.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvFormatos.Location = New System.Drawing.Point(12, 145)
        Me.dgvFormatos.MultiSelect = False
        Me.dgvFormatos.Name = "dgvFormatos"
        Me.dgvFormatos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvFormatos.RowHeadersVisible = False
        Me.dgvFormatos.RowTemplate.Height = 35
        Me.dgvFormatos.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFormatos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvFormatos.Size = New System.Drawing.Size(840, 158)
        Me.dgvFormatos.TabIndex = 27
        '
        'Etiqueta1
        '
        Me.Etiqueta1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 7.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(889, 133)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(74, 12)
        Me.Etiqueta1.TabIndex = 106
        Me.Etiqueta1.Text = "Imagen artículo"
        '
        'cmsMenu
        '
        Me.cmsMenu.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.cmsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmDiscoDuro, Me.tsmGaleria})
        Me.cmsMenu.Name = "cmsMenu"
        Me.cmsMenu.ShowImageMargin = False
        Me.cmsMenu.ShowItemToolTips = False
        Me.cmsMenu.Size = New System.Drawing.Size(258, 56)
        '
        'tsmDiscoDuro
        '
        Me.tsmDiscoDuro.Name = "tsmDiscoDuro"
        Me.tsmDiscoDuro.Size = New System.Drawing.Size(257, 26)
        Me.tsmDiscoDuro.Text = "Desde el disco duro"
        '
        'tsmGaleria
        '
        Me.tsmGaleria.Name = "tsmGaleria"
        Me.tsmGaleria.Size = New System.Drawing.Size(257, 26)
        Me.tsmGaleria.Text = "Desde la galería de imágenes"
        '
        'frmFormatos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.Etiqueta1)
        Me.Controls.Add(Me.chkEnTPV)
        Me.Controls.Add(Me.BotonAzul1)
        Me.Controls.Add(Me.chkEstocable)
        Me.Controls.Add(Me.btStock)
        Me.Controls.Add(Me.chkKit)
        Me.Controls.Add(Me.btnBorrar)
        Me.Controls.Add(Me.btnModificadores)
        Me.Controls.Add(Me.btnMenu)
        Me.Controls.Add(Me.btnKit)
        Me.Controls.Add(Me.pbFoto)
        Me.Controls.Add(Me.btnNuevo)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.lbTarifa2)
        Me.Controls.Add(Me.txtTarifa2)
        Me.Controls.Add(Me.lbTarifa3)
        Me.Controls.Add(Me.lbTarifa1)
        Me.Controls.Add(Me.cboRendimiento)
        Me.Controls.Add(Me.lbTarifa4)
        Me.Controls.Add(Me.txtTarifa3)
        Me.Controls.Add(Me.txtTarifa1)
        Me.Controls.Add(Me.txtTarifa4)
        Me.Controls.Add(Me.Etiqueta9)
        Me.Controls.Add(Me.cboFormato)
        Me.Controls.Add(Me.Etiqueta4)
        Me.Controls.Add(Me.Etiqueta8)
        Me.Controls.Add(Me.txtUnidades)
        Me.Controls.Add(Me.Etiqueta7)
        Me.Controls.Add(Me.txtDescripcion)
        Me.Controls.Add(Me.Etiqueta16)
        Me.Controls.Add(Me.txtDescripcionTPV)
        Me.Controls.Add(Me.dgvFormatos)
        Me.Controls.Add(Me.Teclado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmFormatos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmFormatos"
        CType(Me.pbFoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvFormatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Teclado As Teclado.Teclado
    Friend WithEvents dgvFormatos As MisControles.Tabla
    Friend WithEvents lbTarifa2 As MisControles.Etiqueta
    Friend WithEvents txtTarifa2 As MisControles.CajaTexto
    Friend WithEvents lbTarifa3 As MisControles.Etiqueta
    Friend WithEvents lbTarifa1 As MisControles.Etiqueta
    Friend WithEvents cboRendimiento As MisControles.Combo
    Friend WithEvents lbTarifa4 As MisControles.Etiqueta
    Friend WithEvents txtTarifa3 As MisControles.CajaTexto
    Friend WithEvents txtTarifa1 As MisControles.CajaTexto
    Friend WithEvents txtTarifa4 As MisControles.CajaTexto
    Friend WithEvents Etiqueta9 As MisControles.Etiqueta
    Friend WithEvents cboFormato As MisControles.Combo
    Friend WithEvents Etiqueta4 As MisControles.Etiqueta
    Friend WithEvents Etiqueta8 As MisControles.Etiqueta
    Friend WithEvents txtUnidades As MisControles.CajaTexto
    Friend WithEvents Etiqueta7 As MisControles.Etiqueta
    Friend WithEvents txtDescripcion As MisControles.CajaTexto
    Friend WithEvents Etiqueta16 As MisControles.Etiqueta
    Friend WithEvents txtDescripcionTPV As MisControles.CajaTexto
    Friend WithEvents btnGuardar As MisControles.BotonAzul
    Friend WithEvents btnNuevo As MisControles.BotonAzul
    Friend WithEvents pbFoto As MisControles.Imagen
    Friend WithEvents ofdFoto As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnMenu As MisControles.BotonAzul
    Friend WithEvents btnKit As MisControles.BotonAzul
    Friend WithEvents btnModificadores As MisControles.BotonAzul
    Friend WithEvents btnBorrar As MisControles.BotonAzul
    Friend WithEvents chkKit As MisControles.Tick
    Friend WithEvents btStock As MisControles.BotonAzul
    Friend WithEvents chkEstocable As MisControles.Tick
    Friend WithEvents BotonAzul1 As MisControles.BotonAzul
    Friend WithEvents chkEnTPV As MisControles.Tick
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents cmsMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmDiscoDuro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmGaleria As System.Windows.Forms.ToolStripMenuItem
End Class
