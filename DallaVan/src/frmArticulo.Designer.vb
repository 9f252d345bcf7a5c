<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmArticulo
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArticulo))
        Me.Teclado = New Global.Teclado.Teclado()
        Me.Etiqueta5 = New MisControles.Etiqueta()
        Me.Agrupador2 = New MisControles.Agrupador()
        Me.optCocina = New MisControles.Opcion()
        Me.optBarra = New MisControles.Opcion()
        Me.pbFoto = New MisControles.Imagen()
        Me.Etiqueta10 = New MisControles.Etiqueta()
        Me.cboImpuesto = New MisControles.Combo()
        Me.btnFamilia = New MisControles.BotonAzul()
        Me.Etiqueta4 = New MisControles.Etiqueta()
        Me.txtDescripcion = New MisControles.CajaTexto()
        Me.btnGuardar = New MisControles.BotonGris()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.btnFormatos = New MisControles.BotonAzul()
        Me.Etiqueta3 = New MisControles.Etiqueta()
        Me.Etiqueta6 = New MisControles.Etiqueta()
        Me.lstRestaurantes = New MisControles.CheckList()
        Me.ofdFoto = New System.Windows.Forms.OpenFileDialog()
        Me.btnStock = New MisControles.BotonAzul()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.cboTipoArticulo = New MisControles.Combo()
        Me.Agrupador1 = New MisControles.Agrupador()
        Me.optNo = New MisControles.Opcion()
        Me.optSi = New MisControles.Opcion()
        Me.cboRendimiento = New MisControles.Combo()
        Me.Etiqueta16 = New MisControles.Etiqueta()
        Me.btPedido = New MisControles.BotonAzul()
        Me.pnlPedido = New System.Windows.Forms.Panel()
        Me.cboMinutos = New MisControles.Combo()
        Me.cboHora = New MisControles.Combo()
        Me.dtFecha = New System.Windows.Forms.DateTimePicker()
        Me.Etiqueta17 = New MisControles.Etiqueta()
        Me.Etiqueta15 = New MisControles.Etiqueta()
        Me.lbTituloPedidos = New MisControles.Etiqueta()
        Me.cboProveedores = New MisControles.Combo()
        Me.Etiqueta14 = New MisControles.Etiqueta()
        Me.btPedir = New MisControles.BotonAzul()
        Me.btCancelar = New MisControles.BotonAzul()
        Me.cboAlmacenPedido = New MisControles.Combo()
        Me.Etiqueta12 = New MisControles.Etiqueta()
        Me.cboFormatoPedido = New MisControles.Combo()
        Me.Etiqueta11 = New MisControles.Etiqueta()
        Me.Etiqueta9 = New MisControles.Etiqueta()
        Me.txtUnidadesPedido = New MisControles.CajaTexto()
        Me.txtFamiliaPedido = New MisControles.CajaTexto()
        Me.Etiqueta8 = New MisControles.Etiqueta()
        Me.txtArticuloPedido = New MisControles.CajaTexto()
        Me.Etiqueta7 = New MisControles.Etiqueta()
        Me.Etiqueta13 = New MisControles.Etiqueta()
        Me.txtTemperatura = New MisControles.CajaTexto()
        Me.pbInfo = New MisControles.Imagen()
        Me.cmsMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmDiscoDuro = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmGaleria = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cboFormatoCompra = New MisControles.Combo()
        Me.lbFormatoCompra = New MisControles.Etiqueta()
        Me.Agrupador2.SuspendLayout()
        CType(Me.pbFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Agrupador1.SuspendLayout()
        Me.pnlPedido.SuspendLayout()
        CType(Me.pbInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsMenu.SuspendLayout()
        Me.Panel1.SuspendLayout()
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
        Me.Teclado.TabIndex = 80
        '
        'Etiqueta5
        '
        Me.Etiqueta5.AutoSize = True
        Me.Etiqueta5.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Etiqueta5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta5.Location = New System.Drawing.Point(22, 54)
        Me.Etiqueta5.Name = "Etiqueta5"
        Me.Etiqueta5.Size = New System.Drawing.Size(51, 19)
        Me.Etiqueta5.TabIndex = 89
        Me.Etiqueta5.Text = "Familia"
        '
        'Agrupador2
        '
        Me.Agrupador2.Controls.Add(Me.optCocina)
        Me.Agrupador2.Controls.Add(Me.optBarra)
        Me.Agrupador2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Agrupador2.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.Agrupador2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Agrupador2.Location = New System.Drawing.Point(374, 165)
        Me.Agrupador2.Name = "Agrupador2"
        Me.Agrupador2.Size = New System.Drawing.Size(342, 56)
        Me.Agrupador2.TabIndex = 99
        Me.Agrupador2.TabStop = False
        Me.Agrupador2.Text = "Servir en..."
        '
        'optCocina
        '
        Me.optCocina.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.optCocina.AutoSize = True
        Me.optCocina.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.optCocina.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.optCocina.Location = New System.Drawing.Point(189, 22)
        Me.optCocina.Name = "optCocina"
        Me.optCocina.Size = New System.Drawing.Size(68, 23)
        Me.optCocina.TabIndex = 60
        Me.optCocina.Text = "Cocina"
        Me.optCocina.UseVisualStyleBackColor = True
        '
        'optBarra
        '
        Me.optBarra.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.optBarra.AutoSize = True
        Me.optBarra.Checked = True
        Me.optBarra.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.optBarra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.optBarra.Location = New System.Drawing.Point(85, 22)
        Me.optBarra.Name = "optBarra"
        Me.optBarra.Size = New System.Drawing.Size(59, 23)
        Me.optBarra.TabIndex = 59
        Me.optBarra.TabStop = True
        Me.optBarra.Text = "Barra"
        Me.optBarra.UseVisualStyleBackColor = True
        '
        'pbFoto
        '
        Me.pbFoto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbFoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbFoto.Image = Global.DallaVan.My.Resources.Resources.Empty
        Me.pbFoto.InitialImage = Global.DallaVan.My.Resources.Resources.add
        Me.pbFoto.Location = New System.Drawing.Point(789, 19)
        Me.pbFoto.Name = "pbFoto"
        Me.pbFoto.Size = New System.Drawing.Size(171, 171)
        Me.pbFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbFoto.TabIndex = 97
        Me.pbFoto.TabStop = False
        '
        'Etiqueta10
        '
        Me.Etiqueta10.AutoSize = True
        Me.Etiqueta10.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Etiqueta10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta10.Location = New System.Drawing.Point(22, 112)
        Me.Etiqueta10.Name = "Etiqueta10"
        Me.Etiqueta10.Size = New System.Drawing.Size(115, 19)
        Me.Etiqueta10.TabIndex = 91
        Me.Etiqueta10.Text = "Tipo de impuesto"
        '
        'cboImpuesto
        '
        Me.cboImpuesto.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboImpuesto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboImpuesto.DropDownWidth = 311
        Me.cboImpuesto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboImpuesto.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboImpuesto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboImpuesto.FormattingEnabled = True
        Me.cboImpuesto.Location = New System.Drawing.Point(28, 131)
        Me.cboImpuesto.Name = "cboImpuesto"
        Me.cboImpuesto.Size = New System.Drawing.Size(142, 33)
        Me.cboImpuesto.TabIndex = 92
        '
        'btnFamilia
        '
        Me.btnFamilia.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnFamilia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFamilia.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnFamilia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnFamilia.Location = New System.Drawing.Point(26, 72)
        Me.btnFamilia.Name = "btnFamilia"
        Me.btnFamilia.Size = New System.Drawing.Size(311, 35)
        Me.btnFamilia.TabIndex = 3
        Me.btnFamilia.Text = "Seleccionar..."
        Me.btnFamilia.UseVisualStyleBackColor = False
        '
        'Etiqueta4
        '
        Me.Etiqueta4.AutoSize = True
        Me.Etiqueta4.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Etiqueta4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta4.Location = New System.Drawing.Point(22, -1)
        Me.Etiqueta4.Name = "Etiqueta4"
        Me.Etiqueta4.Size = New System.Drawing.Size(79, 19)
        Me.Etiqueta4.TabIndex = 84
        Me.Etiqueta4.Text = "Descripción"
        '
        'txtDescripcion
        '
        Me.txtDescripcion.BackColor = System.Drawing.Color.LightCoral
        Me.txtDescripcion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDescripcion.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtDescripcion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtDescripcion.Location = New System.Drawing.Point(26, 19)
        Me.txtDescripcion.Margin = New System.Windows.Forms.Padding(6)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Size = New System.Drawing.Size(311, 33)
        Me.txtDescripcion.TabIndex = 1
        Me.txtDescripcion.Tag = "Empty"
        '
        'btnGuardar
        '
        Me.btnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGuardar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnGuardar.Location = New System.Drawing.Point(789, 310)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(171, 35)
        Me.btnGuardar.TabIndex = 11
        Me.btnGuardar.Text = "Guardar"
        Me.btnGuardar.UseVisualStyleBackColor = False
        '
        'Etiqueta1
        '
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(24, 167)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(67, 19)
        Me.Etiqueta1.TabIndex = 102
        Me.Etiqueta1.Text = "Formatos"
        '
        'btnFormatos
        '
        Me.btnFormatos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnFormatos.Enabled = False
        Me.btnFormatos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFormatos.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnFormatos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnFormatos.Image = Global.DallaVan.My.Resources.Resources.edit
        Me.btnFormatos.Location = New System.Drawing.Point(28, 185)
        Me.btnFormatos.Name = "btnFormatos"
        Me.btnFormatos.Size = New System.Drawing.Size(59, 35)
        Me.btnFormatos.TabIndex = 9
        Me.btnFormatos.UseVisualStyleBackColor = False
        '
        'Etiqueta3
        '
        Me.Etiqueta3.AutoSize = True
        Me.Etiqueta3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Etiqueta3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta3.Location = New System.Drawing.Point(370, -1)
        Me.Etiqueta3.Name = "Etiqueta3"
        Me.Etiqueta3.Size = New System.Drawing.Size(88, 19)
        Me.Etiqueta3.TabIndex = 104
        Me.Etiqueta3.Text = "Restaurantes"
        '
        'Etiqueta6
        '
        Me.Etiqueta6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta6.AutoSize = True
        Me.Etiqueta6.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Etiqueta6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta6.Location = New System.Drawing.Point(785, -1)
        Me.Etiqueta6.Name = "Etiqueta6"
        Me.Etiqueta6.Size = New System.Drawing.Size(98, 19)
        Me.Etiqueta6.TabIndex = 105
        Me.Etiqueta6.Text = "Imagen familia"
        '
        'lstRestaurantes
        '
        Me.lstRestaurantes.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lstRestaurantes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstRestaurantes.CheckOnClick = True
        Me.lstRestaurantes.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.lstRestaurantes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.lstRestaurantes.FormattingEnabled = True
        Me.lstRestaurantes.IntegralHeight = False
        Me.lstRestaurantes.Location = New System.Drawing.Point(374, 19)
        Me.lstRestaurantes.Name = "lstRestaurantes"
        Me.lstRestaurantes.Size = New System.Drawing.Size(342, 145)
        Me.lstRestaurantes.TabIndex = 106
        '
        'btnStock
        '
        Me.btnStock.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStock.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnStock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStock.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnStock.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnStock.Location = New System.Drawing.Point(789, 191)
        Me.btnStock.Name = "btnStock"
        Me.btnStock.Size = New System.Drawing.Size(171, 35)
        Me.btnStock.TabIndex = 107
        Me.btnStock.Text = "Gestionar stock"
        Me.btnStock.UseVisualStyleBackColor = False
        '
        'Etiqueta2
        '
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(22, 223)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(103, 19)
        Me.Etiqueta2.TabIndex = 108
        Me.Etiqueta2.Text = "Tipo de artículo"
        '
        'cboTipoArticulo
        '
        Me.cboTipoArticulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboTipoArticulo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTipoArticulo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboTipoArticulo.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboTipoArticulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboTipoArticulo.FormattingEnabled = True
        Me.cboTipoArticulo.Location = New System.Drawing.Point(28, 243)
        Me.cboTipoArticulo.Name = "cboTipoArticulo"
        Me.cboTipoArticulo.Size = New System.Drawing.Size(271, 33)
        Me.cboTipoArticulo.TabIndex = 109
        '
        'Agrupador1
        '
        Me.Agrupador1.Controls.Add(Me.optNo)
        Me.Agrupador1.Controls.Add(Me.optSi)
        Me.Agrupador1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Agrupador1.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.Agrupador1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Agrupador1.Location = New System.Drawing.Point(374, 222)
        Me.Agrupador1.Name = "Agrupador1"
        Me.Agrupador1.Size = New System.Drawing.Size(342, 56)
        Me.Agrupador1.TabIndex = 111
        Me.Agrupador1.TabStop = False
        Me.Agrupador1.Text = "Puede seleccionarse como ingrediente en un kit"
        '
        'optNo
        '
        Me.optNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.optNo.AutoSize = True
        Me.optNo.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.optNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.optNo.Location = New System.Drawing.Point(189, 24)
        Me.optNo.Name = "optNo"
        Me.optNo.Size = New System.Drawing.Size(45, 23)
        Me.optNo.TabIndex = 60
        Me.optNo.Text = "No"
        Me.optNo.UseVisualStyleBackColor = True
        '
        'optSi
        '
        Me.optSi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.optSi.AutoSize = True
        Me.optSi.Checked = True
        Me.optSi.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.optSi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.optSi.Location = New System.Drawing.Point(85, 24)
        Me.optSi.Name = "optSi"
        Me.optSi.Size = New System.Drawing.Size(37, 23)
        Me.optSi.TabIndex = 59
        Me.optSi.TabStop = True
        Me.optSi.Text = "Sí"
        Me.optSi.UseVisualStyleBackColor = True
        '
        'cboRendimiento
        '
        Me.cboRendimiento.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboRendimiento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRendimiento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboRendimiento.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboRendimiento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboRendimiento.FormattingEnabled = True
        Me.cboRendimiento.Location = New System.Drawing.Point(93, 186)
        Me.cboRendimiento.Name = "cboRendimiento"
        Me.cboRendimiento.Size = New System.Drawing.Size(77, 33)
        Me.cboRendimiento.TabIndex = 113
        '
        'Etiqueta16
        '
        Me.Etiqueta16.AutoSize = True
        Me.Etiqueta16.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Etiqueta16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta16.Location = New System.Drawing.Point(89, 167)
        Me.Etiqueta16.Name = "Etiqueta16"
        Me.Etiqueta16.Size = New System.Drawing.Size(86, 19)
        Me.Etiqueta16.TabIndex = 112
        Me.Etiqueta16.Text = "Rendimiento"
        '
        'btPedido
        '
        Me.btPedido.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btPedido.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btPedido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btPedido.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btPedido.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btPedido.Location = New System.Drawing.Point(789, 227)
        Me.btPedido.Name = "btPedido"
        Me.btPedido.Size = New System.Drawing.Size(171, 35)
        Me.btPedido.TabIndex = 114
        Me.btPedido.Text = "Realizar pedido"
        Me.btPedido.UseVisualStyleBackColor = False
        Me.btPedido.Visible = False
        '
        'pnlPedido
        '
        Me.pnlPedido.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlPedido.Controls.Add(Me.cboMinutos)
        Me.pnlPedido.Controls.Add(Me.cboHora)
        Me.pnlPedido.Controls.Add(Me.dtFecha)
        Me.pnlPedido.Controls.Add(Me.Etiqueta17)
        Me.pnlPedido.Controls.Add(Me.Etiqueta15)
        Me.pnlPedido.Controls.Add(Me.lbTituloPedidos)
        Me.pnlPedido.Controls.Add(Me.cboProveedores)
        Me.pnlPedido.Controls.Add(Me.Etiqueta14)
        Me.pnlPedido.Controls.Add(Me.btPedir)
        Me.pnlPedido.Controls.Add(Me.btCancelar)
        Me.pnlPedido.Controls.Add(Me.cboAlmacenPedido)
        Me.pnlPedido.Controls.Add(Me.Etiqueta12)
        Me.pnlPedido.Controls.Add(Me.cboFormatoPedido)
        Me.pnlPedido.Controls.Add(Me.Etiqueta11)
        Me.pnlPedido.Controls.Add(Me.Etiqueta9)
        Me.pnlPedido.Controls.Add(Me.txtUnidadesPedido)
        Me.pnlPedido.Controls.Add(Me.txtFamiliaPedido)
        Me.pnlPedido.Controls.Add(Me.Etiqueta8)
        Me.pnlPedido.Controls.Add(Me.txtArticuloPedido)
        Me.pnlPedido.Controls.Add(Me.Etiqueta7)
        Me.pnlPedido.Location = New System.Drawing.Point(-12, -5)
        Me.pnlPedido.Name = "pnlPedido"
        Me.pnlPedido.Size = New System.Drawing.Size(1045, 487)
        Me.pnlPedido.TabIndex = 115
        Me.pnlPedido.Visible = False
        '
        'cboMinutos
        '
        Me.cboMinutos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboMinutos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMinutos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboMinutos.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboMinutos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboMinutos.FormattingEnabled = True
        Me.cboMinutos.Items.AddRange(New Object() {"00", "05", "10", "15", "20", "25", "30", "35", "40", "45", "50", "55"})
        Me.cboMinutos.Location = New System.Drawing.Point(471, 371)
        Me.cboMinutos.Name = "cboMinutos"
        Me.cboMinutos.Size = New System.Drawing.Size(52, 33)
        Me.cboMinutos.TabIndex = 50
        '
        'cboHora
        '
        Me.cboHora.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboHora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHora.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboHora.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboHora.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboHora.FormattingEnabled = True
        Me.cboHora.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.cboHora.Location = New System.Drawing.Point(410, 371)
        Me.cboHora.Name = "cboHora"
        Me.cboHora.Size = New System.Drawing.Size(52, 33)
        Me.cboHora.TabIndex = 49
        '
        'dtFecha
        '
        Me.dtFecha.CalendarFont = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtFecha.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dtFecha.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dtFecha.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dtFecha.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecha.Location = New System.Drawing.Point(272, 372)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Size = New System.Drawing.Size(131, 31)
        Me.dtFecha.TabIndex = 48
        '
        'Etiqueta17
        '
        Me.Etiqueta17.AutoSize = True
        Me.Etiqueta17.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta17.Location = New System.Drawing.Point(461, 375)
        Me.Etiqueta17.Name = "Etiqueta17"
        Me.Etiqueta17.Size = New System.Drawing.Size(13, 21)
        Me.Etiqueta17.TabIndex = 51
        Me.Etiqueta17.Text = ":"
        '
        'Etiqueta15
        '
        Me.Etiqueta15.AutoSize = True
        Me.Etiqueta15.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta15.Location = New System.Drawing.Point(268, 348)
        Me.Etiqueta15.Name = "Etiqueta15"
        Me.Etiqueta15.Size = New System.Drawing.Size(176, 21)
        Me.Etiqueta15.TabIndex = 16
        Me.Etiqueta15.Text = "Fecha y hora de entrega"
        '
        'lbTituloPedidos
        '
        Me.lbTituloPedidos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTituloPedidos.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.lbTituloPedidos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbTituloPedidos.Location = New System.Drawing.Point(12, 26)
        Me.lbTituloPedidos.Name = "lbTituloPedidos"
        Me.lbTituloPedidos.Size = New System.Drawing.Size(1024, 95)
        Me.lbTituloPedidos.TabIndex = 15
        Me.lbTituloPedidos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboProveedores
        '
        Me.cboProveedores.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboProveedores.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboProveedores.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProveedores.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboProveedores.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboProveedores.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboProveedores.FormattingEnabled = True
        Me.cboProveedores.Location = New System.Drawing.Point(543, 312)
        Me.cboProveedores.Name = "cboProveedores"
        Me.cboProveedores.Size = New System.Drawing.Size(234, 33)
        Me.cboProveedores.TabIndex = 14
        '
        'Etiqueta14
        '
        Me.Etiqueta14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta14.AutoSize = True
        Me.Etiqueta14.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta14.Location = New System.Drawing.Point(539, 289)
        Me.Etiqueta14.Name = "Etiqueta14"
        Me.Etiqueta14.Size = New System.Drawing.Size(82, 21)
        Me.Etiqueta14.TabIndex = 13
        Me.Etiqueta14.Text = "Proveedor"
        '
        'btPedir
        '
        Me.btPedir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btPedir.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btPedir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btPedir.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btPedir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btPedir.Location = New System.Drawing.Point(650, 450)
        Me.btPedir.Name = "btPedir"
        Me.btPedir.Size = New System.Drawing.Size(127, 35)
        Me.btPedir.TabIndex = 12
        Me.btPedir.Text = "Pedir"
        Me.btPedir.UseVisualStyleBackColor = False
        '
        'btCancelar
        '
        Me.btCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btCancelar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btCancelar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btCancelar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btCancelar.Location = New System.Drawing.Point(272, 450)
        Me.btCancelar.Name = "btCancelar"
        Me.btCancelar.Size = New System.Drawing.Size(127, 35)
        Me.btCancelar.TabIndex = 11
        Me.btCancelar.Text = "Cancelar"
        Me.btCancelar.UseVisualStyleBackColor = False
        '
        'cboAlmacenPedido
        '
        Me.cboAlmacenPedido.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboAlmacenPedido.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboAlmacenPedido.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAlmacenPedido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboAlmacenPedido.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboAlmacenPedido.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboAlmacenPedido.FormattingEnabled = True
        Me.cboAlmacenPedido.Location = New System.Drawing.Point(272, 312)
        Me.cboAlmacenPedido.Name = "cboAlmacenPedido"
        Me.cboAlmacenPedido.Size = New System.Drawing.Size(265, 33)
        Me.cboAlmacenPedido.TabIndex = 10
        '
        'Etiqueta12
        '
        Me.Etiqueta12.AutoSize = True
        Me.Etiqueta12.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta12.Location = New System.Drawing.Point(268, 289)
        Me.Etiqueta12.Name = "Etiqueta12"
        Me.Etiqueta12.Size = New System.Drawing.Size(149, 21)
        Me.Etiqueta12.TabIndex = 9
        Me.Etiqueta12.Text = "Almacén de destino:"
        '
        'cboFormatoPedido
        '
        Me.cboFormatoPedido.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboFormatoPedido.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboFormatoPedido.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFormatoPedido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboFormatoPedido.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboFormatoPedido.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboFormatoPedido.FormattingEnabled = True
        Me.cboFormatoPedido.Location = New System.Drawing.Point(422, 255)
        Me.cboFormatoPedido.Name = "cboFormatoPedido"
        Me.cboFormatoPedido.Size = New System.Drawing.Size(355, 33)
        Me.cboFormatoPedido.TabIndex = 8
        '
        'Etiqueta11
        '
        Me.Etiqueta11.AutoSize = True
        Me.Etiqueta11.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta11.Location = New System.Drawing.Point(418, 231)
        Me.Etiqueta11.Name = "Etiqueta11"
        Me.Etiqueta11.Size = New System.Drawing.Size(72, 21)
        Me.Etiqueta11.TabIndex = 6
        Me.Etiqueta11.Text = "Formato:"
        '
        'Etiqueta9
        '
        Me.Etiqueta9.AutoSize = True
        Me.Etiqueta9.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta9.Location = New System.Drawing.Point(269, 231)
        Me.Etiqueta9.Name = "Etiqueta9"
        Me.Etiqueta9.Size = New System.Drawing.Size(130, 21)
        Me.Etiqueta9.TabIndex = 5
        Me.Etiqueta9.Text = "Unidades a pedir:"
        '
        'txtUnidadesPedido
        '
        Me.txtUnidadesPedido.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtUnidadesPedido.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUnidadesPedido.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtUnidadesPedido.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtUnidadesPedido.Location = New System.Drawing.Point(272, 255)
        Me.txtUnidadesPedido.Margin = New System.Windows.Forms.Padding(6)
        Me.txtUnidadesPedido.Name = "txtUnidadesPedido"
        Me.txtUnidadesPedido.Size = New System.Drawing.Size(144, 33)
        Me.txtUnidadesPedido.TabIndex = 4
        Me.txtUnidadesPedido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFamiliaPedido
        '
        Me.txtFamiliaPedido.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFamiliaPedido.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtFamiliaPedido.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFamiliaPedido.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtFamiliaPedido.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtFamiliaPedido.Location = New System.Drawing.Point(273, 197)
        Me.txtFamiliaPedido.Margin = New System.Windows.Forms.Padding(6)
        Me.txtFamiliaPedido.Name = "txtFamiliaPedido"
        Me.txtFamiliaPedido.ReadOnly = True
        Me.txtFamiliaPedido.Size = New System.Drawing.Size(504, 33)
        Me.txtFamiliaPedido.TabIndex = 3
        '
        'Etiqueta8
        '
        Me.Etiqueta8.AutoSize = True
        Me.Etiqueta8.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta8.Location = New System.Drawing.Point(269, 175)
        Me.Etiqueta8.Name = "Etiqueta8"
        Me.Etiqueta8.Size = New System.Drawing.Size(62, 21)
        Me.Etiqueta8.TabIndex = 2
        Me.Etiqueta8.Text = "Familia:"
        '
        'txtArticuloPedido
        '
        Me.txtArticuloPedido.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtArticuloPedido.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtArticuloPedido.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtArticuloPedido.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtArticuloPedido.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtArticuloPedido.Location = New System.Drawing.Point(273, 139)
        Me.txtArticuloPedido.Margin = New System.Windows.Forms.Padding(6)
        Me.txtArticuloPedido.Name = "txtArticuloPedido"
        Me.txtArticuloPedido.ReadOnly = True
        Me.txtArticuloPedido.Size = New System.Drawing.Size(504, 33)
        Me.txtArticuloPedido.TabIndex = 1
        '
        'Etiqueta7
        '
        Me.Etiqueta7.AutoSize = True
        Me.Etiqueta7.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta7.Location = New System.Drawing.Point(269, 117)
        Me.Etiqueta7.Name = "Etiqueta7"
        Me.Etiqueta7.Size = New System.Drawing.Size(67, 21)
        Me.Etiqueta7.TabIndex = 0
        Me.Etiqueta7.Text = "Artículo:"
        '
        'Etiqueta13
        '
        Me.Etiqueta13.AutoSize = True
        Me.Etiqueta13.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Etiqueta13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta13.Location = New System.Drawing.Point(174, 113)
        Me.Etiqueta13.Name = "Etiqueta13"
        Me.Etiqueta13.Size = New System.Drawing.Size(133, 19)
        Me.Etiqueta13.TabIndex = 116
        Me.Etiqueta13.Text = "Temperatura óptima"
        '
        'txtTemperatura
        '
        Me.txtTemperatura.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtTemperatura.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTemperatura.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtTemperatura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtTemperatura.Location = New System.Drawing.Point(178, 131)
        Me.txtTemperatura.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTemperatura.Name = "txtTemperatura"
        Me.txtTemperatura.Size = New System.Drawing.Size(159, 33)
        Me.txtTemperatura.TabIndex = 117
        '
        'pbInfo
        '
        Me.pbInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbInfo.Image = CType(resources.GetObject("pbInfo.Image"), System.Drawing.Image)
        Me.pbInfo.Location = New System.Drawing.Point(305, 243)
        Me.pbInfo.Name = "pbInfo"
        Me.pbInfo.Size = New System.Drawing.Size(33, 33)
        Me.pbInfo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbInfo.TabIndex = 52
        Me.pbInfo.TabStop = False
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
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.cboFormatoCompra)
        Me.Panel1.Controls.Add(Me.lbFormatoCompra)
        Me.Panel1.Controls.Add(Me.pbInfo)
        Me.Panel1.Controls.Add(Me.txtTemperatura)
        Me.Panel1.Controls.Add(Me.Etiqueta13)
        Me.Panel1.Controls.Add(Me.txtDescripcion)
        Me.Panel1.Controls.Add(Me.cboImpuesto)
        Me.Panel1.Controls.Add(Me.btPedido)
        Me.Panel1.Controls.Add(Me.cboRendimiento)
        Me.Panel1.Controls.Add(Me.Etiqueta16)
        Me.Panel1.Controls.Add(Me.Agrupador1)
        Me.Panel1.Controls.Add(Me.Etiqueta2)
        Me.Panel1.Controls.Add(Me.cboTipoArticulo)
        Me.Panel1.Controls.Add(Me.btnStock)
        Me.Panel1.Controls.Add(Me.lstRestaurantes)
        Me.Panel1.Controls.Add(Me.btnGuardar)
        Me.Panel1.Controls.Add(Me.Etiqueta6)
        Me.Panel1.Controls.Add(Me.Etiqueta3)
        Me.Panel1.Controls.Add(Me.Etiqueta5)
        Me.Panel1.Controls.Add(Me.btnFamilia)
        Me.Panel1.Controls.Add(Me.Etiqueta1)
        Me.Panel1.Controls.Add(Me.btnFormatos)
        Me.Panel1.Controls.Add(Me.Agrupador2)
        Me.Panel1.Controls.Add(Me.pbFoto)
        Me.Panel1.Controls.Add(Me.Etiqueta10)
        Me.Panel1.Controls.Add(Me.Etiqueta4)
        Me.Panel1.Location = New System.Drawing.Point(8, 135)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1009, 347)
        Me.Panel1.TabIndex = 118
        '
        'cboFormatoCompra
        '
        Me.cboFormatoCompra.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboFormatoCompra.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFormatoCompra.DropDownWidth = 360
        Me.cboFormatoCompra.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboFormatoCompra.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboFormatoCompra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboFormatoCompra.FormattingEnabled = True
        Me.cboFormatoCompra.Location = New System.Drawing.Point(178, 186)
        Me.cboFormatoCompra.Name = "cboFormatoCompra"
        Me.cboFormatoCompra.Size = New System.Drawing.Size(159, 33)
        Me.cboFormatoCompra.TabIndex = 119
        '
        'lbFormatoCompra
        '
        Me.lbFormatoCompra.AutoSize = True
        Me.lbFormatoCompra.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lbFormatoCompra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbFormatoCompra.Location = New System.Drawing.Point(174, 167)
        Me.lbFormatoCompra.Name = "lbFormatoCompra"
        Me.lbFormatoCompra.Size = New System.Drawing.Size(130, 19)
        Me.lbFormatoCompra.TabIndex = 118
        Me.lbFormatoCompra.Text = "Formato de compra"
        '
        'frmArticulo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.pnlPedido)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Teclado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmArticulo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmArticuloNEW"
        Me.Agrupador2.ResumeLayout(False)
        Me.Agrupador2.PerformLayout()
        CType(Me.pbFoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Agrupador1.ResumeLayout(False)
        Me.Agrupador1.PerformLayout()
        Me.pnlPedido.ResumeLayout(False)
        Me.pnlPedido.PerformLayout()
        CType(Me.pbInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsMenu.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Teclado As Global.Teclado.Teclado
    Friend WithEvents Etiqueta5 As MisControles.Etiqueta
    Friend WithEvents Agrupador2 As MisControles.Agrupador
    Friend WithEvents optCocina As MisControles.Opcion
    Friend WithEvents optBarra As MisControles.Opcion
    Friend WithEvents pbFoto As MisControles.Imagen
    Friend WithEvents Etiqueta10 As MisControles.Etiqueta
    Friend WithEvents cboImpuesto As MisControles.Combo
    Friend WithEvents btnFamilia As MisControles.BotonAzul
    Friend WithEvents Etiqueta4 As MisControles.Etiqueta
    Friend WithEvents txtDescripcion As MisControles.CajaTexto
    Friend WithEvents btnGuardar As MisControles.BotonGris
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents btnFormatos As MisControles.BotonAzul
    Friend WithEvents Etiqueta3 As MisControles.Etiqueta
    Friend WithEvents Etiqueta6 As MisControles.Etiqueta
    Friend WithEvents lstRestaurantes As MisControles.CheckList
    Friend WithEvents ofdFoto As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnStock As MisControles.BotonAzul
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents cboTipoArticulo As MisControles.Combo
    Friend WithEvents Agrupador1 As MisControles.Agrupador
    Friend WithEvents optNo As MisControles.Opcion
    Friend WithEvents optSi As MisControles.Opcion
    Friend WithEvents cboRendimiento As MisControles.Combo
    Friend WithEvents Etiqueta16 As MisControles.Etiqueta
    Friend WithEvents btPedido As MisControles.BotonAzul
    Friend WithEvents pnlPedido As System.Windows.Forms.Panel
    Friend WithEvents Etiqueta11 As MisControles.Etiqueta
    Friend WithEvents Etiqueta9 As MisControles.Etiqueta
    Friend WithEvents txtUnidadesPedido As MisControles.CajaTexto
    Friend WithEvents txtFamiliaPedido As MisControles.CajaTexto
    Friend WithEvents Etiqueta8 As MisControles.Etiqueta
    Friend WithEvents txtArticuloPedido As MisControles.CajaTexto
    Friend WithEvents Etiqueta7 As MisControles.Etiqueta
    Friend WithEvents btPedir As MisControles.BotonAzul
    Friend WithEvents btCancelar As MisControles.BotonAzul
    Friend WithEvents cboAlmacenPedido As MisControles.Combo
    Friend WithEvents Etiqueta12 As MisControles.Etiqueta
    Friend WithEvents cboFormatoPedido As MisControles.Combo
    Friend WithEvents Etiqueta13 As MisControles.Etiqueta
    Friend WithEvents txtTemperatura As MisControles.CajaTexto
    Friend WithEvents cboProveedores As MisControles.Combo
    Friend WithEvents Etiqueta14 As MisControles.Etiqueta
    Friend WithEvents lbTituloPedidos As MisControles.Etiqueta
    Friend WithEvents Etiqueta15 As MisControles.Etiqueta
    Friend WithEvents cboMinutos As MisControles.Combo
    Friend WithEvents cboHora As MisControles.Combo
    Friend WithEvents dtFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents Etiqueta17 As MisControles.Etiqueta
    Friend WithEvents pbInfo As MisControles.Imagen
    Friend WithEvents cmsMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmDiscoDuro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmGaleria As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cboFormatoCompra As MisControles.Combo
    Friend WithEvents lbFormatoCompra As MisControles.Etiqueta
End Class
