<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKit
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlIngredientes = New System.Windows.Forms.Panel()
        Me.wb = New System.Windows.Forms.WebBrowser()
        Me.Teclado = New Teclado.Teclado()
        Me.dtFecha = New System.Windows.Forms.DateTimePicker()
        Me.cboAlmacen = New MisControles.Combo()
        Me.Etiqueta10 = New MisControles.Etiqueta()
        Me.txtUnidades = New MisControles.CajaTexto()
        Me.Etiqueta9 = New MisControles.Etiqueta()
        Me.txtCoste = New MisControles.CajaTexto()
        Me.btPedido = New MisControles.BotonAzul()
        Me.dgvRendimiento = New MisControles.Tabla()
        Me.Tarifa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Coste = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ganancia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btImprimir = New MisControles.BotonAzul()
        Me.txtMateriaPrima = New MisControles.CajaTextoGrande()
        Me.Etiqueta7 = New MisControles.Etiqueta()
        Me.Etiqueta6 = New MisControles.Etiqueta()
        Me.Etiqueta5 = New MisControles.Etiqueta()
        Me.Etiqueta4 = New MisControles.Etiqueta()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.btCalcular = New MisControles.BotonAzul()
        Me.Etiqueta3 = New MisControles.Etiqueta()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.cboHora = New MisControles.Combo()
        Me.cboMinutos = New MisControles.Combo()
        Me.Etiqueta11 = New MisControles.Etiqueta()
        Me.cboAlmacen2 = New MisControles.Combo()
        Me.Etiqueta12 = New MisControles.Etiqueta()
        Me.txtObservaciones = New MisControles.CajaTextoGrande()
        Me.Etiqueta8 = New MisControles.Etiqueta()
        Me.chkEncargo = New MisControles.Tick()
        Me.txtClienteEvento = New MisControles.CajaTexto()
        Me.lbClienteEvento = New MisControles.Etiqueta()
        Me.Etiqueta13 = New MisControles.Etiqueta()
        CType(Me.dgvRendimiento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlIngredientes
        '
        Me.pnlIngredientes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlIngredientes.AutoScroll = True
        Me.pnlIngredientes.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.pnlIngredientes.Location = New System.Drawing.Point(12, 166)
        Me.pnlIngredientes.Name = "pnlIngredientes"
        Me.pnlIngredientes.Size = New System.Drawing.Size(739, 201)
        Me.pnlIngredientes.TabIndex = 27
        '
        'wb
        '
        Me.wb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wb.IsWebBrowserContextMenuEnabled = False
        Me.wb.Location = New System.Drawing.Point(761, 9)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.ScriptErrorsSuppressed = True
        Me.wb.Size = New System.Drawing.Size(251, 114)
        Me.wb.TabIndex = 0
        Me.wb.Visible = False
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
        'dtFecha
        '
        Me.dtFecha.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtFecha.CalendarFont = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtFecha.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dtFecha.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dtFecha.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dtFecha.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecha.Location = New System.Drawing.Point(760, 206)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Size = New System.Drawing.Size(131, 23)
        Me.dtFecha.TabIndex = 39
        '
        'cboAlmacen
        '
        Me.cboAlmacen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboAlmacen.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboAlmacen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAlmacen.DropDownWidth = 350
        Me.cboAlmacen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboAlmacen.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.cboAlmacen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboAlmacen.FormattingEnabled = True
        Me.cboAlmacen.IntegralHeight = False
        Me.cboAlmacen.ItemHeight = 13
        Me.cboAlmacen.Location = New System.Drawing.Point(761, 246)
        Me.cboAlmacen.Name = "cboAlmacen"
        Me.cboAlmacen.Size = New System.Drawing.Size(122, 21)
        Me.cboAlmacen.TabIndex = 42
        '
        'Etiqueta10
        '
        Me.Etiqueta10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta10.AutoSize = True
        Me.Etiqueta10.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Etiqueta10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta10.Location = New System.Drawing.Point(757, 230)
        Me.Etiqueta10.Name = "Etiqueta10"
        Me.Etiqueta10.Size = New System.Drawing.Size(91, 15)
        Me.Etiqueta10.TabIndex = 43
        Me.Etiqueta10.Text = "Almacén origen"
        '
        'txtUnidades
        '
        Me.txtUnidades.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUnidades.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtUnidades.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUnidades.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtUnidades.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtUnidades.Location = New System.Drawing.Point(761, 165)
        Me.txtUnidades.Margin = New System.Windows.Forms.Padding(6)
        Me.txtUnidades.Name = "txtUnidades"
        Me.txtUnidades.Size = New System.Drawing.Size(68, 23)
        Me.txtUnidades.TabIndex = 20
        Me.txtUnidades.Tag = "EMPTY NUMBERS"
        Me.txtUnidades.Text = "1"
        Me.txtUnidades.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Etiqueta9
        '
        Me.Etiqueta9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta9.AutoSize = True
        Me.Etiqueta9.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Etiqueta9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta9.Location = New System.Drawing.Point(758, 190)
        Me.Etiqueta9.Name = "Etiqueta9"
        Me.Etiqueta9.Size = New System.Drawing.Size(133, 15)
        Me.Etiqueta9.TabIndex = 40
        Me.Etiqueta9.Text = "Fecha y hora de entrega"
        '
        'txtCoste
        '
        Me.txtCoste.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCoste.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtCoste.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCoste.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCoste.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtCoste.Location = New System.Drawing.Point(836, 165)
        Me.txtCoste.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCoste.Name = "txtCoste"
        Me.txtCoste.ReadOnly = True
        Me.txtCoste.Size = New System.Drawing.Size(76, 23)
        Me.txtCoste.TabIndex = 21
        Me.txtCoste.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btPedido
        '
        Me.btPedido.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btPedido.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btPedido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btPedido.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btPedido.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btPedido.Location = New System.Drawing.Point(890, 434)
        Me.btPedido.Name = "btPedido"
        Me.btPedido.Size = New System.Drawing.Size(123, 36)
        Me.btPedido.TabIndex = 36
        Me.btPedido.Text = "Hacer pedido"
        Me.btPedido.UseVisualStyleBackColor = False
        '
        'dgvRendimiento
        '
        Me.dgvRendimiento.AllowUserToAddRows = False
        Me.dgvRendimiento.AllowUserToDeleteRows = False
        Me.dgvRendimiento.AllowUserToResizeColumns = False
        Me.dgvRendimiento.AllowUserToResizeRows = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRendimiento.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvRendimiento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvRendimiento.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvRendimiento.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvRendimiento.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle4.Padding = New System.Windows.Forms.Padding(3)
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRendimiento.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvRendimiento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRendimiento.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Tarifa, Me.Importe, Me.Coste, Me.Ganancia})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRendimiento.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvRendimiento.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvRendimiento.Location = New System.Drawing.Point(12, 370)
        Me.dgvRendimiento.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvRendimiento.MultiSelect = False
        Me.dgvRendimiento.Name = "dgvRendimiento"
        Me.dgvRendimiento.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvRendimiento.RowHeadersVisible = False
        Me.dgvRendimiento.RowTemplate.Height = 35
        Me.dgvRendimiento.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRendimiento.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRendimiento.Size = New System.Drawing.Size(459, 100)
        Me.dgvRendimiento.TabIndex = 35
        '
        'Tarifa
        '
        Me.Tarifa.HeaderText = "Tarifa"
        Me.Tarifa.Name = "Tarifa"
        Me.Tarifa.ReadOnly = True
        '
        'Importe
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Importe.DefaultCellStyle = DataGridViewCellStyle5
        Me.Importe.HeaderText = "Importe"
        Me.Importe.Name = "Importe"
        Me.Importe.ReadOnly = True
        '
        'Coste
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Coste.DefaultCellStyle = DataGridViewCellStyle2
        Me.Coste.HeaderText = "Coste unitario"
        Me.Coste.Name = "Coste"
        Me.Coste.ReadOnly = True
        '
        'Ganancia
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Ganancia.DefaultCellStyle = DataGridViewCellStyle6
        Me.Ganancia.HeaderText = "Ganancia"
        Me.Ganancia.Name = "Ganancia"
        Me.Ganancia.ReadOnly = True
        '
        'btImprimir
        '
        Me.btImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btImprimir.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btImprimir.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btImprimir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btImprimir.Location = New System.Drawing.Point(761, 434)
        Me.btImprimir.Name = "btImprimir"
        Me.btImprimir.Size = New System.Drawing.Size(123, 36)
        Me.btImprimir.TabIndex = 34
        Me.btImprimir.Text = "Imprimir"
        Me.btImprimir.UseVisualStyleBackColor = False
        '
        'txtMateriaPrima
        '
        Me.txtMateriaPrima.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMateriaPrima.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtMateriaPrima.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMateriaPrima.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtMateriaPrima.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtMateriaPrima.Location = New System.Drawing.Point(481, 389)
        Me.txtMateriaPrima.Name = "txtMateriaPrima"
        Me.txtMateriaPrima.ReadOnly = True
        Me.txtMateriaPrima.Size = New System.Drawing.Size(270, 80)
        Me.txtMateriaPrima.TabIndex = 33
        Me.txtMateriaPrima.Text = ""
        '
        'Etiqueta7
        '
        Me.Etiqueta7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta7.AutoSize = True
        Me.Etiqueta7.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Etiqueta7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta7.Location = New System.Drawing.Point(478, 372)
        Me.Etiqueta7.Name = "Etiqueta7"
        Me.Etiqueta7.Size = New System.Drawing.Size(81, 15)
        Me.Etiqueta7.TabIndex = 32
        Me.Etiqueta7.Text = "Materia prima"
        '
        'Etiqueta6
        '
        Me.Etiqueta6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta6.AutoSize = True
        Me.Etiqueta6.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Etiqueta6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta6.Location = New System.Drawing.Point(591, 150)
        Me.Etiqueta6.Name = "Etiqueta6"
        Me.Etiqueta6.Size = New System.Drawing.Size(65, 15)
        Me.Etiqueta6.TabIndex = 31
        Me.Etiqueta6.Text = "Coste extra"
        '
        'Etiqueta5
        '
        Me.Etiqueta5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta5.AutoSize = True
        Me.Etiqueta5.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Etiqueta5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta5.Location = New System.Drawing.Point(505, 150)
        Me.Etiqueta5.Name = "Etiqueta5"
        Me.Etiqueta5.Size = New System.Drawing.Size(31, 15)
        Me.Etiqueta5.TabIndex = 30
        Me.Etiqueta5.Text = "Tipo"
        '
        'Etiqueta4
        '
        Me.Etiqueta4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta4.AutoSize = True
        Me.Etiqueta4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Etiqueta4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta4.Location = New System.Drawing.Point(381, 150)
        Me.Etiqueta4.Name = "Etiqueta4"
        Me.Etiqueta4.Size = New System.Drawing.Size(35, 15)
        Me.Etiqueta4.TabIndex = 29
        Me.Etiqueta4.Text = "Cant."
        '
        'Etiqueta1
        '
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(12, 150)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(67, 15)
        Me.Etiqueta1.TabIndex = 28
        Me.Etiqueta1.Text = "Ingrediente"
        '
        'btCalcular
        '
        Me.btCalcular.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btCalcular.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btCalcular.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btCalcular.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btCalcular.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btCalcular.Location = New System.Drawing.Point(918, 164)
        Me.btCalcular.Name = "btCalcular"
        Me.btCalcular.Size = New System.Drawing.Size(95, 24)
        Me.btCalcular.TabIndex = 24
        Me.btCalcular.Text = "Calcular"
        Me.btCalcular.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btCalcular.UseVisualStyleBackColor = False
        '
        'Etiqueta3
        '
        Me.Etiqueta3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta3.AutoSize = True
        Me.Etiqueta3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Etiqueta3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta3.Location = New System.Drawing.Point(833, 148)
        Me.Etiqueta3.Name = "Etiqueta3"
        Me.Etiqueta3.Size = New System.Drawing.Size(37, 15)
        Me.Etiqueta3.TabIndex = 23
        Me.Etiqueta3.Text = "Coste"
        '
        'Etiqueta2
        '
        Me.Etiqueta2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(758, 148)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(56, 15)
        Me.Etiqueta2.TabIndex = 22
        Me.Etiqueta2.Text = "Unidades"
        '
        'cboHora
        '
        Me.cboHora.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboHora.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboHora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHora.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboHora.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cboHora.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboHora.FormattingEnabled = True
        Me.cboHora.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.cboHora.Location = New System.Drawing.Point(897, 206)
        Me.cboHora.Name = "cboHora"
        Me.cboHora.Size = New System.Drawing.Size(52, 23)
        Me.cboHora.TabIndex = 45
        '
        'cboMinutos
        '
        Me.cboMinutos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMinutos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboMinutos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMinutos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboMinutos.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cboMinutos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboMinutos.FormattingEnabled = True
        Me.cboMinutos.Items.AddRange(New Object() {"00", "05", "10", "15", "20", "25", "30", "35", "40", "45", "50", "55"})
        Me.cboMinutos.Location = New System.Drawing.Point(960, 206)
        Me.cboMinutos.Name = "cboMinutos"
        Me.cboMinutos.Size = New System.Drawing.Size(52, 23)
        Me.cboMinutos.TabIndex = 46
        '
        'Etiqueta11
        '
        Me.Etiqueta11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta11.AutoSize = True
        Me.Etiqueta11.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Etiqueta11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta11.Location = New System.Drawing.Point(950, 210)
        Me.Etiqueta11.Name = "Etiqueta11"
        Me.Etiqueta11.Size = New System.Drawing.Size(10, 15)
        Me.Etiqueta11.TabIndex = 47
        Me.Etiqueta11.Text = ":"
        '
        'cboAlmacen2
        '
        Me.cboAlmacen2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboAlmacen2.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboAlmacen2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAlmacen2.DropDownWidth = 350
        Me.cboAlmacen2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboAlmacen2.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.cboAlmacen2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboAlmacen2.FormattingEnabled = True
        Me.cboAlmacen2.ItemHeight = 13
        Me.cboAlmacen2.Location = New System.Drawing.Point(889, 246)
        Me.cboAlmacen2.Name = "cboAlmacen2"
        Me.cboAlmacen2.Size = New System.Drawing.Size(122, 21)
        Me.cboAlmacen2.TabIndex = 48
        '
        'Etiqueta12
        '
        Me.Etiqueta12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta12.AutoSize = True
        Me.Etiqueta12.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Etiqueta12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta12.Location = New System.Drawing.Point(884, 230)
        Me.Etiqueta12.Name = "Etiqueta12"
        Me.Etiqueta12.Size = New System.Drawing.Size(96, 15)
        Me.Etiqueta12.TabIndex = 49
        Me.Etiqueta12.Text = "Almacén destino"
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtObservaciones.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtObservaciones.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtObservaciones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtObservaciones.Location = New System.Drawing.Point(762, 334)
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(250, 94)
        Me.txtObservaciones.TabIndex = 51
        Me.txtObservaciones.Text = ""
        '
        'Etiqueta8
        '
        Me.Etiqueta8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta8.AutoSize = True
        Me.Etiqueta8.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Etiqueta8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta8.Location = New System.Drawing.Point(757, 316)
        Me.Etiqueta8.Name = "Etiqueta8"
        Me.Etiqueta8.Size = New System.Drawing.Size(84, 15)
        Me.Etiqueta8.TabIndex = 50
        Me.Etiqueta8.Text = "Observaciones"
        '
        'chkEncargo
        '
        Me.chkEncargo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkEncargo.AutoSize = True
        Me.chkEncargo.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkEncargo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkEncargo.Location = New System.Drawing.Point(760, 283)
        Me.chkEncargo.Name = "chkEncargo"
        Me.chkEncargo.Size = New System.Drawing.Size(69, 19)
        Me.chkEncargo.TabIndex = 52
        Me.chkEncargo.Text = "Encargo"
        Me.chkEncargo.UseVisualStyleBackColor = True
        '
        'txtClienteEvento
        '
        Me.txtClienteEvento.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtClienteEvento.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtClienteEvento.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtClienteEvento.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtClienteEvento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtClienteEvento.Location = New System.Drawing.Point(859, 284)
        Me.txtClienteEvento.Margin = New System.Windows.Forms.Padding(6)
        Me.txtClienteEvento.Name = "txtClienteEvento"
        Me.txtClienteEvento.Size = New System.Drawing.Size(154, 23)
        Me.txtClienteEvento.TabIndex = 53
        Me.txtClienteEvento.Visible = False
        '
        'lbClienteEvento
        '
        Me.lbClienteEvento.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbClienteEvento.AutoSize = True
        Me.lbClienteEvento.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lbClienteEvento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbClienteEvento.Location = New System.Drawing.Point(855, 269)
        Me.lbClienteEvento.Name = "lbClienteEvento"
        Me.lbClienteEvento.Size = New System.Drawing.Size(85, 15)
        Me.lbClienteEvento.TabIndex = 54
        Me.lbClienteEvento.Text = "Cliente/Evento"
        Me.lbClienteEvento.Visible = False
        '
        'Etiqueta13
        '
        Me.Etiqueta13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta13.AutoSize = True
        Me.Etiqueta13.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Etiqueta13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta13.Location = New System.Drawing.Point(424, 150)
        Me.Etiqueta13.Name = "Etiqueta13"
        Me.Etiqueta13.Size = New System.Drawing.Size(52, 15)
        Me.Etiqueta13.TabIndex = 56
        Me.Etiqueta13.Text = "Formato"
        '
        'frmKit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.Etiqueta8)
        Me.Controls.Add(Me.txtMateriaPrima)
        Me.Controls.Add(Me.txtObservaciones)
        Me.Controls.Add(Me.Etiqueta7)
        Me.Controls.Add(Me.Etiqueta13)
        Me.Controls.Add(Me.txtClienteEvento)
        Me.Controls.Add(Me.lbClienteEvento)
        Me.Controls.Add(Me.chkEncargo)
        Me.Controls.Add(Me.cboMinutos)
        Me.Controls.Add(Me.cboHora)
        Me.Controls.Add(Me.txtUnidades)
        Me.Controls.Add(Me.dtFecha)
        Me.Controls.Add(Me.txtCoste)
        Me.Controls.Add(Me.btPedido)
        Me.Controls.Add(Me.dgvRendimiento)
        Me.Controls.Add(Me.wb)
        Me.Controls.Add(Me.btImprimir)
        Me.Controls.Add(Me.Etiqueta6)
        Me.Controls.Add(Me.Etiqueta5)
        Me.Controls.Add(Me.Etiqueta4)
        Me.Controls.Add(Me.Etiqueta1)
        Me.Controls.Add(Me.pnlIngredientes)
        Me.Controls.Add(Me.btCalcular)
        Me.Controls.Add(Me.Etiqueta3)
        Me.Controls.Add(Me.Etiqueta2)
        Me.Controls.Add(Me.Teclado)
        Me.Controls.Add(Me.Etiqueta11)
        Me.Controls.Add(Me.cboAlmacen2)
        Me.Controls.Add(Me.Etiqueta12)
        Me.Controls.Add(Me.cboAlmacen)
        Me.Controls.Add(Me.Etiqueta10)
        Me.Controls.Add(Me.Etiqueta9)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmKit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmKit"
        CType(Me.dgvRendimiento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Teclado As Teclado.Teclado
    Friend WithEvents txtUnidades As MisControles.CajaTexto
    Friend WithEvents txtCoste As MisControles.CajaTexto
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents Etiqueta3 As MisControles.Etiqueta
    Friend WithEvents btCalcular As MisControles.BotonAzul
    Friend WithEvents pnlIngredientes As System.Windows.Forms.Panel
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents Etiqueta4 As MisControles.Etiqueta
    Friend WithEvents Etiqueta5 As MisControles.Etiqueta
    Friend WithEvents Etiqueta6 As MisControles.Etiqueta
    Friend WithEvents Etiqueta7 As MisControles.Etiqueta
    Friend WithEvents txtMateriaPrima As MisControles.CajaTextoGrande
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
    Friend WithEvents btImprimir As MisControles.BotonAzul
    Friend WithEvents dgvRendimiento As MisControles.Tabla
    Friend WithEvents Tarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Coste As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ganancia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btPedido As MisControles.BotonAzul
    Friend WithEvents dtFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents Etiqueta9 As MisControles.Etiqueta
    Friend WithEvents cboAlmacen As MisControles.Combo
    Friend WithEvents Etiqueta10 As MisControles.Etiqueta
    Friend WithEvents cboHora As MisControles.Combo
    Friend WithEvents cboMinutos As MisControles.Combo
    Friend WithEvents Etiqueta11 As MisControles.Etiqueta
    Friend WithEvents cboAlmacen2 As MisControles.Combo
    Friend WithEvents Etiqueta12 As MisControles.Etiqueta
    Friend WithEvents txtObservaciones As MisControles.CajaTextoGrande
    Friend WithEvents Etiqueta8 As MisControles.Etiqueta
    Friend WithEvents chkEncargo As MisControles.Tick
    Friend WithEvents txtClienteEvento As MisControles.CajaTexto
    Friend WithEvents lbClienteEvento As MisControles.Etiqueta
    Friend WithEvents Etiqueta13 As MisControles.Etiqueta
End Class
