<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStock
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlEntradaManual = New System.Windows.Forms.Panel()
        Me.optEncargo = New MisControles.Opcion()
        Me.optLocal = New MisControles.Opcion()
        Me.Etiqueta13 = New MisControles.Etiqueta()
        Me.txtLote = New MisControles.CajaTexto()
        Me.dtCaducidad = New System.Windows.Forms.DateTimePicker()
        Me.lbCaducidad = New MisControles.Etiqueta()
        Me.dtElaboracion = New System.Windows.Forms.DateTimePicker()
        Me.lbElaboracion = New MisControles.Etiqueta()
        Me.btCancel = New MisControles.BotonAzul()
        Me.btnGuardar = New MisControles.BotonAzul()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.Etiqueta3 = New MisControles.Etiqueta()
        Me.txtCantidad = New MisControles.CajaTexto()
        Me.cboFormato = New MisControles.Combo()
        Me.Etiqueta7 = New MisControles.Etiqueta()
        Me.txtObservaciones = New MisControles.CajaTextoGrande()
        Me.pnlTraspaso = New System.Windows.Forms.Panel()
        Me.Etiqueta12 = New MisControles.Etiqueta()
        Me.txtObservacionesTraspaso = New MisControles.CajaTextoGrande()
        Me.BotonAzul1 = New MisControles.BotonAzul()
        Me.btTraspasarStock = New MisControles.BotonAzul()
        Me.txtUnidadesTraspaso = New MisControles.CajaTexto()
        Me.cboAlmacenes2 = New MisControles.Combo()
        Me.Etiqueta4 = New MisControles.Etiqueta()
        Me.lbQueTraspaso = New MisControles.Etiqueta()
        Me.dtMin = New System.Windows.Forms.DateTimePicker()
        Me.dtMax = New System.Windows.Forms.DateTimePicker()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pbFoto = New MisControles.Imagen()
        Me.dgvStock2 = New MisControles.Tabla()
        Me.btRecibidosConsumo = New MisControles.BotonAzul()
        Me.btRecibidosEncargos = New MisControles.BotonAzul()
        Me.btnMinimos = New MisControles.BotonAzul()
        Me.dgvStock = New MisControles.Tabla()
        Me.btSalidas = New MisControles.BotonAzul()
        Me.btElaboracion = New MisControles.BotonAzul()
        Me.btTraspasos = New MisControles.BotonAzul()
        Me.Etiqueta9 = New MisControles.Etiqueta()
        Me.Etiqueta10 = New MisControles.Etiqueta()
        Me.Etiqueta11 = New MisControles.Etiqueta()
        Me.btSalida = New MisControles.BotonAzul()
        Me.btTraspaso = New MisControles.BotonAzul()
        Me.btEntrada = New MisControles.BotonAzul()
        Me.btSalida2 = New MisControles.BotonAzul()
        Me.Teclado = New Teclado.Teclado()
        Me.txtStockGeneral = New MisControles.CajaTexto()
        Me.txtStock = New MisControles.CajaTexto()
        Me.Etiqueta8 = New MisControles.Etiqueta()
        Me.Etiqueta5 = New MisControles.Etiqueta()
        Me.btnAlmacenes = New MisControles.BotonAzul()
        Me.cboAlmacen = New MisControles.Combo()
        Me.Etiqueta6 = New MisControles.Etiqueta()
        Me.btnNuevoArticulo = New MisControles.BotonAzul()
        Me.cboArticulos = New MisControles.Combo()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.btVerVentas = New MisControles.BotonAzul()
        Me.btVerElaboraciones = New MisControles.BotonAzul()
        Me.pnlEntradaManual.SuspendLayout
        Me.pnlTraspaso.SuspendLayout
        Me.Panel1.SuspendLayout
        CType(Me.pbFoto,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dgvStock2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dgvStock,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'pnlEntradaManual
        '
        Me.pnlEntradaManual.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.pnlEntradaManual.Controls.Add(Me.optEncargo)
        Me.pnlEntradaManual.Controls.Add(Me.optLocal)
        Me.pnlEntradaManual.Controls.Add(Me.Etiqueta13)
        Me.pnlEntradaManual.Controls.Add(Me.txtLote)
        Me.pnlEntradaManual.Controls.Add(Me.dtCaducidad)
        Me.pnlEntradaManual.Controls.Add(Me.lbCaducidad)
        Me.pnlEntradaManual.Controls.Add(Me.dtElaboracion)
        Me.pnlEntradaManual.Controls.Add(Me.lbElaboracion)
        Me.pnlEntradaManual.Controls.Add(Me.btCancel)
        Me.pnlEntradaManual.Controls.Add(Me.btnGuardar)
        Me.pnlEntradaManual.Controls.Add(Me.Etiqueta2)
        Me.pnlEntradaManual.Controls.Add(Me.Etiqueta3)
        Me.pnlEntradaManual.Controls.Add(Me.txtCantidad)
        Me.pnlEntradaManual.Controls.Add(Me.cboFormato)
        Me.pnlEntradaManual.Controls.Add(Me.Etiqueta7)
        Me.pnlEntradaManual.Controls.Add(Me.txtObservaciones)
        Me.pnlEntradaManual.Location = New System.Drawing.Point(12, 205)
        Me.pnlEntradaManual.Name = "pnlEntradaManual"
        Me.pnlEntradaManual.Size = New System.Drawing.Size(1000, 273)
        Me.pnlEntradaManual.TabIndex = 105
        Me.pnlEntradaManual.Visible = false
        '
        'optEncargo
        '
        Me.optEncargo.AutoSize = true
        Me.optEncargo.Font = New System.Drawing.Font("Segoe UI", 12!)
        Me.optEncargo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.optEncargo.Location = New System.Drawing.Point(916, 71)
        Me.optEncargo.Name = "optEncargo"
        Me.optEncargo.Size = New System.Drawing.Size(84, 25)
        Me.optEncargo.TabIndex = 112
        Me.optEncargo.Text = "Encargo"
        Me.optEncargo.UseVisualStyleBackColor = true
        '
        'optLocal
        '
        Me.optLocal.AutoSize = true
        Me.optLocal.Checked = true
        Me.optLocal.Font = New System.Drawing.Font("Segoe UI", 12!)
        Me.optLocal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.optLocal.Location = New System.Drawing.Point(779, 71)
        Me.optLocal.Name = "optLocal"
        Me.optLocal.Size = New System.Drawing.Size(131, 25)
        Me.optLocal.TabIndex = 111
        Me.optLocal.TabStop = true
        Me.optLocal.Text = "Consumo local"
        Me.optLocal.UseVisualStyleBackColor = true
        '
        'Etiqueta13
        '
        Me.Etiqueta13.AutoSize = true
        Me.Etiqueta13.Font = New System.Drawing.Font("Segoe UI", 12!)
        Me.Etiqueta13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.Etiqueta13.Location = New System.Drawing.Point(477, 8)
        Me.Etiqueta13.Name = "Etiqueta13"
        Me.Etiqueta13.Size = New System.Drawing.Size(40, 21)
        Me.Etiqueta13.TabIndex = 110
        Me.Etiqueta13.Text = "Lote"
        '
        'txtLote
        '
        Me.txtLote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtLote.BackColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.txtLote.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLote.Font = New System.Drawing.Font("Segoe UI", 14!)
        Me.txtLote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.txtLote.Location = New System.Drawing.Point(481, 32)
        Me.txtLote.Margin = New System.Windows.Forms.Padding(6)
        Me.txtLote.Name = "txtLote"
        Me.txtLote.Size = New System.Drawing.Size(106, 33)
        Me.txtLote.TabIndex = 109
        Me.txtLote.Tag = ""
        Me.txtLote.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dtCaducidad
        '
        Me.dtCaducidad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.dtCaducidad.CalendarFont = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtCaducidad.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.dtCaducidad.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.dtCaducidad.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.dtCaducidad.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtCaducidad.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtCaducidad.Location = New System.Drawing.Point(797, 34)
        Me.dtCaducidad.Name = "dtCaducidad"
        Me.dtCaducidad.Size = New System.Drawing.Size(200, 31)
        Me.dtCaducidad.TabIndex = 106
        '
        'lbCaducidad
        '
        Me.lbCaducidad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lbCaducidad.AutoSize = true
        Me.lbCaducidad.Font = New System.Drawing.Font("Segoe UI", 12!)
        Me.lbCaducidad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.lbCaducidad.Location = New System.Drawing.Point(793, 8)
        Me.lbCaducidad.Name = "lbCaducidad"
        Me.lbCaducidad.Size = New System.Drawing.Size(145, 21)
        Me.lbCaducidad.TabIndex = 105
        Me.lbCaducidad.Text = "Fecha de caducidad"
        '
        'dtElaboracion
        '
        Me.dtElaboracion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.dtElaboracion.CalendarFont = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtElaboracion.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.dtElaboracion.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.dtElaboracion.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.dtElaboracion.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtElaboracion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtElaboracion.Location = New System.Drawing.Point(591, 34)
        Me.dtElaboracion.Name = "dtElaboracion"
        Me.dtElaboracion.Size = New System.Drawing.Size(200, 31)
        Me.dtElaboracion.TabIndex = 104
        '
        'lbElaboracion
        '
        Me.lbElaboracion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lbElaboracion.AutoSize = true
        Me.lbElaboracion.Font = New System.Drawing.Font("Segoe UI", 12!)
        Me.lbElaboracion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.lbElaboracion.Location = New System.Drawing.Point(587, 8)
        Me.lbElaboracion.Name = "lbElaboracion"
        Me.lbElaboracion.Size = New System.Drawing.Size(156, 21)
        Me.lbElaboracion.TabIndex = 103
        Me.lbElaboracion.Text = "Fecha de elaboración"
        '
        'btCancel
        '
        Me.btCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.btCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.btCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btCancel.Font = New System.Drawing.Font("Segoe UI", 14!)
        Me.btCancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.btCancel.Location = New System.Drawing.Point(1, 238)
        Me.btCancel.Name = "btCancel"
        Me.btCancel.Size = New System.Drawing.Size(120, 35)
        Me.btCancel.TabIndex = 102
        Me.btCancel.Text = "Cancelar"
        Me.btCancel.UseVisualStyleBackColor = false
        '
        'btnGuardar
        '
        Me.btnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.btnGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGuardar.Font = New System.Drawing.Font("Segoe UI", 14!)
        Me.btnGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.btnGuardar.Location = New System.Drawing.Point(800, 238)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(197, 35)
        Me.btnGuardar.TabIndex = 101
        Me.btnGuardar.Text = "Insertar movimiento"
        Me.btnGuardar.UseVisualStyleBackColor = false
        '
        'Etiqueta2
        '
        Me.Etiqueta2.AutoSize = true
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(-1, 8)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(72, 21)
        Me.Etiqueta2.TabIndex = 84
        Me.Etiqueta2.Text = "Cantidad"
        '
        'Etiqueta3
        '
        Me.Etiqueta3.AutoSize = true
        Me.Etiqueta3.Font = New System.Drawing.Font("Segoe UI", 12!)
        Me.Etiqueta3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.Etiqueta3.Location = New System.Drawing.Point(171, 8)
        Me.Etiqueta3.Name = "Etiqueta3"
        Me.Etiqueta3.Size = New System.Drawing.Size(69, 21)
        Me.Etiqueta3.TabIndex = 85
        Me.Etiqueta3.Text = "Formato"
        '
        'txtCantidad
        '
        Me.txtCantidad.BackColor = System.Drawing.Color.LightCoral
        Me.txtCantidad.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCantidad.Font = New System.Drawing.Font("Segoe UI", 14!)
        Me.txtCantidad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.txtCantidad.Location = New System.Drawing.Point(3, 32)
        Me.txtCantidad.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Size = New System.Drawing.Size(163, 33)
        Me.txtCantidad.TabIndex = 3
        Me.txtCantidad.Tag = "Empty Numbers"
        Me.txtCantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboFormato
        '
        Me.cboFormato.BackColor = System.Drawing.Color.LightCoral
        Me.cboFormato.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFormato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboFormato.Font = New System.Drawing.Font("Segoe UI", 14!)
        Me.cboFormato.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.cboFormato.FormattingEnabled = true
        Me.cboFormato.Location = New System.Drawing.Point(175, 32)
        Me.cboFormato.Name = "cboFormato"
        Me.cboFormato.Size = New System.Drawing.Size(300, 33)
        Me.cboFormato.TabIndex = 4
        Me.cboFormato.Tag = "Empty"
        '
        'Etiqueta7
        '
        Me.Etiqueta7.AutoSize = true
        Me.Etiqueta7.Font = New System.Drawing.Font("Segoe UI", 12!)
        Me.Etiqueta7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.Etiqueta7.Location = New System.Drawing.Point(-1, 78)
        Me.Etiqueta7.Name = "Etiqueta7"
        Me.Etiqueta7.Size = New System.Drawing.Size(112, 21)
        Me.Etiqueta7.TabIndex = 95
        Me.Etiqueta7.Text = "Observaciones"
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtObservaciones.BackColor = System.Drawing.Color.LightCoral
        Me.txtObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtObservaciones.Font = New System.Drawing.Font("Segoe UI", 14!)
        Me.txtObservaciones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.txtObservaciones.Location = New System.Drawing.Point(2, 102)
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(995, 120)
        Me.txtObservaciones.TabIndex = 8
        Me.txtObservaciones.Tag = "Empty"
        Me.txtObservaciones.Text = ""
        '
        'pnlTraspaso
        '
        Me.pnlTraspaso.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.pnlTraspaso.Controls.Add(Me.Etiqueta12)
        Me.pnlTraspaso.Controls.Add(Me.txtObservacionesTraspaso)
        Me.pnlTraspaso.Controls.Add(Me.BotonAzul1)
        Me.pnlTraspaso.Controls.Add(Me.btTraspasarStock)
        Me.pnlTraspaso.Controls.Add(Me.txtUnidadesTraspaso)
        Me.pnlTraspaso.Controls.Add(Me.cboAlmacenes2)
        Me.pnlTraspaso.Controls.Add(Me.Etiqueta4)
        Me.pnlTraspaso.Controls.Add(Me.lbQueTraspaso)
        Me.pnlTraspaso.Location = New System.Drawing.Point(12, 205)
        Me.pnlTraspaso.Name = "pnlTraspaso"
        Me.pnlTraspaso.Size = New System.Drawing.Size(1000, 273)
        Me.pnlTraspaso.TabIndex = 108
        Me.pnlTraspaso.Visible = false
        '
        'Etiqueta12
        '
        Me.Etiqueta12.AutoSize = true
        Me.Etiqueta12.Font = New System.Drawing.Font("Segoe UI", 12!)
        Me.Etiqueta12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.Etiqueta12.Location = New System.Drawing.Point(322, 91)
        Me.Etiqueta12.Name = "Etiqueta12"
        Me.Etiqueta12.Size = New System.Drawing.Size(112, 21)
        Me.Etiqueta12.TabIndex = 105
        Me.Etiqueta12.Text = "Observaciones"
        '
        'txtObservacionesTraspaso
        '
        Me.txtObservacionesTraspaso.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtObservacionesTraspaso.BackColor = System.Drawing.Color.LightCoral
        Me.txtObservacionesTraspaso.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtObservacionesTraspaso.Font = New System.Drawing.Font("Segoe UI", 14!)
        Me.txtObservacionesTraspaso.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.txtObservacionesTraspaso.Location = New System.Drawing.Point(326, 117)
        Me.txtObservacionesTraspaso.Name = "txtObservacionesTraspaso"
        Me.txtObservacionesTraspaso.Size = New System.Drawing.Size(353, 110)
        Me.txtObservacionesTraspaso.TabIndex = 104
        Me.txtObservacionesTraspaso.Tag = "Empty"
        Me.txtObservacionesTraspaso.Text = ""
        '
        'BotonAzul1
        '
        Me.BotonAzul1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.BotonAzul1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.BotonAzul1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BotonAzul1.Font = New System.Drawing.Font("Segoe UI", 14!)
        Me.BotonAzul1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.BotonAzul1.Location = New System.Drawing.Point(326, 233)
        Me.BotonAzul1.Name = "BotonAzul1"
        Me.BotonAzul1.Size = New System.Drawing.Size(120, 35)
        Me.BotonAzul1.TabIndex = 103
        Me.BotonAzul1.Text = "Cancelar"
        Me.BotonAzul1.UseVisualStyleBackColor = false
        '
        'btTraspasarStock
        '
        Me.btTraspasarStock.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btTraspasarStock.BackColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.btTraspasarStock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btTraspasarStock.Font = New System.Drawing.Font("Segoe UI", 14!)
        Me.btTraspasarStock.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.btTraspasarStock.Location = New System.Drawing.Point(497, 233)
        Me.btTraspasarStock.Name = "btTraspasarStock"
        Me.btTraspasarStock.Size = New System.Drawing.Size(182, 35)
        Me.btTraspasarStock.TabIndex = 9
        Me.btTraspasarStock.Text = "Ejecutar traspaso"
        Me.btTraspasarStock.UseVisualStyleBackColor = false
        '
        'txtUnidadesTraspaso
        '
        Me.txtUnidadesTraspaso.BackColor = System.Drawing.Color.LightCoral
        Me.txtUnidadesTraspaso.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUnidadesTraspaso.Font = New System.Drawing.Font("Segoe UI", 14!)
        Me.txtUnidadesTraspaso.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.txtUnidadesTraspaso.Location = New System.Drawing.Point(411, 13)
        Me.txtUnidadesTraspaso.Margin = New System.Windows.Forms.Padding(6)
        Me.txtUnidadesTraspaso.Name = "txtUnidadesTraspaso"
        Me.txtUnidadesTraspaso.Size = New System.Drawing.Size(64, 33)
        Me.txtUnidadesTraspaso.TabIndex = 1
        Me.txtUnidadesTraspaso.Tag = "numbers empty"
        '
        'cboAlmacenes2
        '
        Me.cboAlmacenes2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.cboAlmacenes2.BackColor = System.Drawing.Color.LightCoral
        Me.cboAlmacenes2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAlmacenes2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboAlmacenes2.Font = New System.Drawing.Font("Segoe UI", 14!)
        Me.cboAlmacenes2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.cboAlmacenes2.FormattingEnabled = true
        Me.cboAlmacenes2.Location = New System.Drawing.Point(326, 55)
        Me.cboAlmacenes2.Name = "cboAlmacenes2"
        Me.cboAlmacenes2.Size = New System.Drawing.Size(353, 33)
        Me.cboAlmacenes2.TabIndex = 8
        Me.cboAlmacenes2.Tag = "Empty"
        '
        'Etiqueta4
        '
        Me.Etiqueta4.AutoSize = true
        Me.Etiqueta4.Font = New System.Drawing.Font("Segoe UI", 12!)
        Me.Etiqueta4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.Etiqueta4.Location = New System.Drawing.Point(322, 18)
        Me.Etiqueta4.Name = "Etiqueta4"
        Me.Etiqueta4.Size = New System.Drawing.Size(80, 21)
        Me.Etiqueta4.TabIndex = 0
        Me.Etiqueta4.Text = "Traspasar "
        '
        'lbQueTraspaso
        '
        Me.lbQueTraspaso.AutoSize = true
        Me.lbQueTraspaso.Font = New System.Drawing.Font("Segoe UI", 12!)
        Me.lbQueTraspaso.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.lbQueTraspaso.Location = New System.Drawing.Point(484, 18)
        Me.lbQueTraspaso.Name = "lbQueTraspaso"
        Me.lbQueTraspaso.Size = New System.Drawing.Size(160, 21)
        Me.lbQueTraspaso.TabIndex = 2
        Me.lbQueTraspaso.Text = "unidades al almacén..."
        '
        'dtMin
        '
        Me.dtMin.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.dtMin.CalendarFont = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtMin.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.dtMin.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.dtMin.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.dtMin.Font = New System.Drawing.Font("Segoe UI", 10!)
        Me.dtMin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtMin.Location = New System.Drawing.Point(429, 206)
        Me.dtMin.Name = "dtMin"
        Me.dtMin.Size = New System.Drawing.Size(103, 25)
        Me.dtMin.TabIndex = 118
        '
        'dtMax
        '
        Me.dtMax.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.dtMax.CalendarFont = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtMax.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.dtMax.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.dtMax.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.dtMax.Font = New System.Drawing.Font("Segoe UI", 10!)
        Me.dtMax.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtMax.Location = New System.Drawing.Point(429, 239)
        Me.dtMax.Name = "dtMax"
        Me.dtMax.Size = New System.Drawing.Size(103, 25)
        Me.dtMax.TabIndex = 119
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.btVerElaboraciones)
        Me.Panel1.Controls.Add(Me.btVerVentas)
        Me.Panel1.Controls.Add(Me.pbFoto)
        Me.Panel1.Controls.Add(Me.dgvStock2)
        Me.Panel1.Controls.Add(Me.btRecibidosConsumo)
        Me.Panel1.Controls.Add(Me.btRecibidosEncargos)
        Me.Panel1.Controls.Add(Me.btnMinimos)
        Me.Panel1.Controls.Add(Me.dgvStock)
        Me.Panel1.Controls.Add(Me.dtMin)
        Me.Panel1.Controls.Add(Me.btSalidas)
        Me.Panel1.Controls.Add(Me.dtMax)
        Me.Panel1.Controls.Add(Me.btElaboracion)
        Me.Panel1.Controls.Add(Me.btTraspasos)
        Me.Panel1.Controls.Add(Me.Etiqueta9)
        Me.Panel1.Controls.Add(Me.Etiqueta10)
        Me.Panel1.Controls.Add(Me.Etiqueta11)
        Me.Panel1.Controls.Add(Me.btSalida)
        Me.Panel1.Controls.Add(Me.btTraspaso)
        Me.Panel1.Controls.Add(Me.btEntrada)
        Me.Panel1.Controls.Add(Me.btSalida2)
        Me.Panel1.Location = New System.Drawing.Point(13, 205)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1000, 273)
        Me.Panel1.TabIndex = 131
        '
        'pbFoto
        '
        Me.pbFoto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.pbFoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbFoto.Image = My.Resources.Resources.Empty
        Me.pbFoto.InitialImage = My.Resources.Resources.add
        Me.pbFoto.Location = New System.Drawing.Point(930, 203)
        Me.pbFoto.Name = "pbFoto"
        Me.pbFoto.Size = New System.Drawing.Size(67, 67)
        Me.pbFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbFoto.TabIndex = 132
        Me.pbFoto.TabStop = false
        '
        'dgvStock2
        '
        Me.dgvStock2.AllowUserToAddRows = false
        Me.dgvStock2.AllowUserToDeleteRows = false
        Me.dgvStock2.AllowUserToResizeColumns = false
        Me.dgvStock2.AllowUserToResizeRows = false
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvStock2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvStock2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.dgvStock2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvStock2.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(178,Byte),Integer), CType(CType(178,Byte),Integer), CType(CType(178,Byte),Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(5)
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvStock2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvStock2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvStock2.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvStock2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvStock2.Location = New System.Drawing.Point(472, 21)
        Me.dgvStock2.MultiSelect = false
        Me.dgvStock2.Name = "dgvStock2"
        Me.dgvStock2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvStock2.RowHeadersVisible = false
        Me.dgvStock2.RowTemplate.Height = 35
        Me.dgvStock2.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvStock2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvStock2.Size = New System.Drawing.Size(527, 176)
        Me.dgvStock2.TabIndex = 123
        Me.dgvStock2.Visible = false
        '
        'btRecibidosConsumo
        '
        Me.btRecibidosConsumo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btRecibidosConsumo.BackColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.btRecibidosConsumo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btRecibidosConsumo.Font = New System.Drawing.Font("Segoe UI", 8!)
        Me.btRecibidosConsumo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.btRecibidosConsumo.Location = New System.Drawing.Point(756, 203)
        Me.btRecibidosConsumo.Name = "btRecibidosConsumo"
        Me.btRecibidosConsumo.Size = New System.Drawing.Size(78, 67)
        Me.btRecibidosConsumo.TabIndex = 133
        Me.btRecibidosConsumo.Text = "Ver pedidos recibidos (Local)"
        Me.btRecibidosConsumo.UseVisualStyleBackColor = false
        '
        'btRecibidosEncargos
        '
        Me.btRecibidosEncargos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btRecibidosEncargos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.btRecibidosEncargos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btRecibidosEncargos.Font = New System.Drawing.Font("Segoe UI", 8!)
        Me.btRecibidosEncargos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.btRecibidosEncargos.Location = New System.Drawing.Point(677, 203)
        Me.btRecibidosEncargos.Name = "btRecibidosEncargos"
        Me.btRecibidosEncargos.Size = New System.Drawing.Size(78, 67)
        Me.btRecibidosEncargos.TabIndex = 132
        Me.btRecibidosEncargos.Text = "Ver pedidos recibidos (Encargos)"
        Me.btRecibidosEncargos.UseVisualStyleBackColor = false
        '
        'btnMinimos
        '
        Me.btnMinimos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.btnMinimos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.btnMinimos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimos.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.btnMinimos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.btnMinimos.Location = New System.Drawing.Point(3, 203)
        Me.btnMinimos.Name = "btnMinimos"
        Me.btnMinimos.Size = New System.Drawing.Size(67, 67)
        Me.btnMinimos.TabIndex = 104
        Me.btnMinimos.Text = "Fijar Mínimos"
        Me.btnMinimos.UseVisualStyleBackColor = false
        '
        'dgvStock
        '
        Me.dgvStock.AllowUserToAddRows = false
        Me.dgvStock.AllowUserToDeleteRows = false
        Me.dgvStock.AllowUserToResizeColumns = false
        Me.dgvStock.AllowUserToResizeRows = false
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 9!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvStock.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvStock.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.dgvStock.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvStock.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(178,Byte),Integer), CType(CType(178,Byte),Integer), CType(CType(178,Byte),Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Segoe UI", 9!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        DataGridViewCellStyle5.Padding = New System.Windows.Forms.Padding(5)
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvStock.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvStock.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Segoe UI", 9!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvStock.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvStock.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvStock.Location = New System.Drawing.Point(3, 21)
        Me.dgvStock.MultiSelect = false
        Me.dgvStock.Name = "dgvStock"
        Me.dgvStock.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvStock.RowHeadersVisible = false
        Me.dgvStock.RowTemplate.Height = 35
        Me.dgvStock.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvStock.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvStock.Size = New System.Drawing.Size(996, 176)
        Me.dgvStock.TabIndex = 78
        '
        'btSalidas
        '
        Me.btSalidas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btSalidas.BackColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.btSalidas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btSalidas.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.btSalidas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.btSalidas.Location = New System.Drawing.Point(608, 203)
        Me.btSalidas.Name = "btSalidas"
        Me.btSalidas.Size = New System.Drawing.Size(68, 67)
        Me.btSalidas.TabIndex = 129
        Me.btSalidas.Text = "Ver salidas manuales"
        Me.btSalidas.UseVisualStyleBackColor = false
        '
        'btElaboracion
        '
        Me.btElaboracion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.btElaboracion.BackColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.btElaboracion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btElaboracion.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.btElaboracion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.btElaboracion.Location = New System.Drawing.Point(287, 203)
        Me.btElaboracion.Name = "btElaboracion"
        Me.btElaboracion.Size = New System.Drawing.Size(79, 67)
        Me.btElaboracion.TabIndex = 124
        Me.btElaboracion.Text = "Registrar Elaboración"
        Me.btElaboracion.UseVisualStyleBackColor = false
        '
        'btTraspasos
        '
        Me.btTraspasos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btTraspasos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.btTraspasos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btTraspasos.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.btTraspasos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.btTraspasos.Location = New System.Drawing.Point(541, 203)
        Me.btTraspasos.Name = "btTraspasos"
        Me.btTraspasos.Size = New System.Drawing.Size(66, 67)
        Me.btTraspasos.TabIndex = 128
        Me.btTraspasos.Text = "Ver traspasos"
        Me.btTraspasos.UseVisualStyleBackColor = false
        '
        'Etiqueta9
        '
        Me.Etiqueta9.AutoSize = true
        Me.Etiqueta9.Font = New System.Drawing.Font("Segoe UI", 12!)
        Me.Etiqueta9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.Etiqueta9.Location = New System.Drawing.Point(-1, -3)
        Me.Etiqueta9.Name = "Etiqueta9"
        Me.Etiqueta9.Size = New System.Drawing.Size(163, 21)
        Me.Etiqueta9.TabIndex = 98
        Me.Etiqueta9.Text = "Movimientos de Stock"
        '
        'Etiqueta10
        '
        Me.Etiqueta10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Etiqueta10.AutoSize = true
        Me.Etiqueta10.Font = New System.Drawing.Font("Segoe UI", 10!)
        Me.Etiqueta10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.Etiqueta10.Location = New System.Drawing.Point(380, 210)
        Me.Etiqueta10.Name = "Etiqueta10"
        Me.Etiqueta10.Size = New System.Drawing.Size(47, 19)
        Me.Etiqueta10.TabIndex = 120
        Me.Etiqueta10.Text = "Desde"
        '
        'Etiqueta11
        '
        Me.Etiqueta11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Etiqueta11.AutoSize = true
        Me.Etiqueta11.Font = New System.Drawing.Font("Segoe UI", 10!)
        Me.Etiqueta11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.Etiqueta11.Location = New System.Drawing.Point(380, 243)
        Me.Etiqueta11.Name = "Etiqueta11"
        Me.Etiqueta11.Size = New System.Drawing.Size(44, 19)
        Me.Etiqueta11.TabIndex = 121
        Me.Etiqueta11.Text = "Hasta"
        '
        'btSalida
        '
        Me.btSalida.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.btSalida.BackColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.btSalida.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btSalida.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.btSalida.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.btSalida.Location = New System.Drawing.Point(213, 203)
        Me.btSalida.Name = "btSalida"
        Me.btSalida.Size = New System.Drawing.Size(73, 67)
        Me.btSalida.TabIndex = 127
        Me.btSalida.Text = "Realizar salida manual"
        Me.btSalida.UseVisualStyleBackColor = false
        '
        'btTraspaso
        '
        Me.btTraspaso.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.btTraspaso.BackColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.btTraspaso.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btTraspaso.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.btTraspaso.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.btTraspaso.Location = New System.Drawing.Point(71, 203)
        Me.btTraspaso.Name = "btTraspaso"
        Me.btTraspaso.Size = New System.Drawing.Size(67, 67)
        Me.btTraspaso.TabIndex = 106
        Me.btTraspaso.Text = "Realizar Traspaso"
        Me.btTraspaso.UseVisualStyleBackColor = false
        '
        'btEntrada
        '
        Me.btEntrada.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.btEntrada.BackColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.btEntrada.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btEntrada.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.btEntrada.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.btEntrada.Location = New System.Drawing.Point(139, 203)
        Me.btEntrada.Name = "btEntrada"
        Me.btEntrada.Size = New System.Drawing.Size(73, 67)
        Me.btEntrada.TabIndex = 107
        Me.btEntrada.Text = "Realizar entrada manual"
        Me.btEntrada.UseVisualStyleBackColor = false
        '
        'btSalida2
        '
        Me.btSalida2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.btSalida2.BackColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.btSalida2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btSalida2.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.btSalida2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.btSalida2.Location = New System.Drawing.Point(139, 203)
        Me.btSalida2.Name = "btSalida2"
        Me.btSalida2.Size = New System.Drawing.Size(73, 67)
        Me.btSalida2.TabIndex = 134
        Me.btSalida2.Text = "Realizar salida manual"
        Me.btSalida2.UseVisualStyleBackColor = false
        '
        'Teclado
        '
        Me.Teclado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Teclado.BackColor = System.Drawing.Color.FromArgb(CType(CType(14,Byte),Integer), CType(CType(8,Byte),Integer), CType(CType(8,Byte),Integer))
        Me.Teclado.Location = New System.Drawing.Point(-3, 482)
        Me.Teclado.Name = "Teclado"
        Me.Teclado.Size = New System.Drawing.Size(1030, 246)
        Me.Teclado.TabIndex = 43
        '
        'txtStockGeneral
        '
        Me.txtStockGeneral.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtStockGeneral.BackColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.txtStockGeneral.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtStockGeneral.Font = New System.Drawing.Font("Segoe UI", 14!)
        Me.txtStockGeneral.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.txtStockGeneral.Location = New System.Drawing.Point(855, 166)
        Me.txtStockGeneral.Margin = New System.Windows.Forms.Padding(6)
        Me.txtStockGeneral.Name = "txtStockGeneral"
        Me.txtStockGeneral.ReadOnly = true
        Me.txtStockGeneral.Size = New System.Drawing.Size(154, 33)
        Me.txtStockGeneral.TabIndex = 112
        '
        'txtStock
        '
        Me.txtStock.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtStock.BackColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.txtStock.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtStock.Font = New System.Drawing.Font("Segoe UI", 14!)
        Me.txtStock.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.txtStock.Location = New System.Drawing.Point(695, 166)
        Me.txtStock.Margin = New System.Windows.Forms.Padding(6)
        Me.txtStock.Name = "txtStock"
        Me.txtStock.ReadOnly = true
        Me.txtStock.Size = New System.Drawing.Size(152, 33)
        Me.txtStock.TabIndex = 111
        '
        'Etiqueta8
        '
        Me.Etiqueta8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Etiqueta8.AutoSize = true
        Me.Etiqueta8.Font = New System.Drawing.Font("Segoe UI", 12!)
        Me.Etiqueta8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.Etiqueta8.Location = New System.Drawing.Point(851, 142)
        Me.Etiqueta8.Name = "Etiqueta8"
        Me.Etiqueta8.Size = New System.Drawing.Size(105, 21)
        Me.Etiqueta8.TabIndex = 110
        Me.Etiqueta8.Text = "Stock General"
        '
        'Etiqueta5
        '
        Me.Etiqueta5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Etiqueta5.AutoSize = true
        Me.Etiqueta5.Font = New System.Drawing.Font("Segoe UI", 12!)
        Me.Etiqueta5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.Etiqueta5.Location = New System.Drawing.Point(692, 142)
        Me.Etiqueta5.Name = "Etiqueta5"
        Me.Etiqueta5.Size = New System.Drawing.Size(111, 21)
        Me.Etiqueta5.TabIndex = 109
        Me.Etiqueta5.Text = "Stock Almacén"
        '
        'btnAlmacenes
        '
        Me.btnAlmacenes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnAlmacenes.BackColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.btnAlmacenes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAlmacenes.Font = New System.Drawing.Font("Segoe UI", 14!)
        Me.btnAlmacenes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.btnAlmacenes.Location = New System.Drawing.Point(302, 165)
        Me.btnAlmacenes.Name = "btnAlmacenes"
        Me.btnAlmacenes.Size = New System.Drawing.Size(34, 35)
        Me.btnAlmacenes.TabIndex = 100
        Me.btnAlmacenes.Text = "+"
        Me.btnAlmacenes.UseVisualStyleBackColor = false
        '
        'cboAlmacen
        '
        Me.cboAlmacen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.cboAlmacen.BackColor = System.Drawing.Color.LightCoral
        Me.cboAlmacen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAlmacen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboAlmacen.Font = New System.Drawing.Font("Segoe UI", 14!)
        Me.cboAlmacen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.cboAlmacen.FormattingEnabled = true
        Me.cboAlmacen.Location = New System.Drawing.Point(13, 166)
        Me.cboAlmacen.Name = "cboAlmacen"
        Me.cboAlmacen.Size = New System.Drawing.Size(289, 33)
        Me.cboAlmacen.TabIndex = 7
        Me.cboAlmacen.Tag = "Empty"
        '
        'Etiqueta6
        '
        Me.Etiqueta6.AutoSize = true
        Me.Etiqueta6.Font = New System.Drawing.Font("Segoe UI", 12!)
        Me.Etiqueta6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.Etiqueta6.Location = New System.Drawing.Point(8, 142)
        Me.Etiqueta6.Name = "Etiqueta6"
        Me.Etiqueta6.Size = New System.Drawing.Size(70, 21)
        Me.Etiqueta6.TabIndex = 92
        Me.Etiqueta6.Text = "Almacén"
        '
        'btnNuevoArticulo
        '
        Me.btnNuevoArticulo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnNuevoArticulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.btnNuevoArticulo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuevoArticulo.Font = New System.Drawing.Font("Segoe UI", 14!)
        Me.btnNuevoArticulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.btnNuevoArticulo.Location = New System.Drawing.Point(652, 165)
        Me.btnNuevoArticulo.Name = "btnNuevoArticulo"
        Me.btnNuevoArticulo.Size = New System.Drawing.Size(34, 35)
        Me.btnNuevoArticulo.TabIndex = 2
        Me.btnNuevoArticulo.Text = "+"
        Me.btnNuevoArticulo.UseVisualStyleBackColor = false
        '
        'cboArticulos
        '
        Me.cboArticulos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.cboArticulos.BackColor = System.Drawing.Color.LightCoral
        Me.cboArticulos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboArticulos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboArticulos.Font = New System.Drawing.Font("Segoe UI", 14!)
        Me.cboArticulos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.cboArticulos.FormattingEnabled = true
        Me.cboArticulos.Location = New System.Drawing.Point(342, 166)
        Me.cboArticulos.Name = "cboArticulos"
        Me.cboArticulos.Size = New System.Drawing.Size(310, 33)
        Me.cboArticulos.TabIndex = 1
        Me.cboArticulos.Tag = "Empty"
        '
        'Etiqueta1
        '
        Me.Etiqueta1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Etiqueta1.AutoSize = true
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(338, 142)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(64, 21)
        Me.Etiqueta1.TabIndex = 63
        Me.Etiqueta1.Text = "Artículo"
        '
        'btVerVentas
        '
        Me.btVerVentas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btVerVentas.BackColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.btVerVentas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btVerVentas.Font = New System.Drawing.Font("Segoe UI", 8!)
        Me.btVerVentas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.btVerVentas.Location = New System.Drawing.Point(835, 203)
        Me.btVerVentas.Name = "btVerVentas"
        Me.btVerVentas.Size = New System.Drawing.Size(89, 33)
        Me.btVerVentas.TabIndex = 135
        Me.btVerVentas.Text = "Ventas"
        Me.btVerVentas.UseVisualStyleBackColor = false
        '
        'btVerElaboraciones
        '
        Me.btVerElaboraciones.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btVerElaboraciones.BackColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(229,Byte),Integer), CType(CType(239,Byte),Integer))
        Me.btVerElaboraciones.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btVerElaboraciones.Font = New System.Drawing.Font("Segoe UI", 8!)
        Me.btVerElaboraciones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.btVerElaboraciones.Location = New System.Drawing.Point(835, 237)
        Me.btVerElaboraciones.Name = "btVerElaboraciones"
        Me.btVerElaboraciones.Size = New System.Drawing.Size(89, 33)
        Me.btVerElaboraciones.TabIndex = 136
        Me.btVerElaboraciones.Text = "Elaboraciones"
        Me.btVerElaboraciones.UseVisualStyleBackColor = false
        '
        'frmStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54,Byte),Integer), CType(CType(69,Byte),Integer), CType(CType(88,Byte),Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.Teclado)
        Me.Controls.Add(Me.txtStockGeneral)
        Me.Controls.Add(Me.txtStock)
        Me.Controls.Add(Me.Etiqueta8)
        Me.Controls.Add(Me.Etiqueta5)
        Me.Controls.Add(Me.btnAlmacenes)
        Me.Controls.Add(Me.cboAlmacen)
        Me.Controls.Add(Me.Etiqueta6)
        Me.Controls.Add(Me.btnNuevoArticulo)
        Me.Controls.Add(Me.cboArticulos)
        Me.Controls.Add(Me.Etiqueta1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlTraspaso)
        Me.Controls.Add(Me.pnlEntradaManual)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmStock"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmProveedores"
        Me.pnlEntradaManual.ResumeLayout(false)
        Me.pnlEntradaManual.PerformLayout
        Me.pnlTraspaso.ResumeLayout(false)
        Me.pnlTraspaso.PerformLayout
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        CType(Me.pbFoto,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.dgvStock2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.dgvStock,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents Teclado As Teclado.Teclado
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents cboArticulos As MisControles.Combo
    Friend WithEvents btnNuevoArticulo As MisControles.BotonAzul
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents Etiqueta3 As MisControles.Etiqueta
    Friend WithEvents txtCantidad As MisControles.CajaTexto
    Friend WithEvents cboFormato As MisControles.Combo
    Friend WithEvents cboAlmacen As MisControles.Combo
    Friend WithEvents Etiqueta6 As MisControles.Etiqueta
    Friend WithEvents txtObservaciones As MisControles.CajaTextoGrande
    Friend WithEvents Etiqueta7 As MisControles.Etiqueta
    Friend WithEvents Etiqueta9 As MisControles.Etiqueta
    Friend WithEvents btnAlmacenes As MisControles.BotonAzul
    Friend WithEvents btnGuardar As MisControles.BotonAzul
    Friend WithEvents btTraspasarStock As MisControles.BotonAzul
    Friend WithEvents cboAlmacenes2 As MisControles.Combo
    Friend WithEvents lbQueTraspaso As MisControles.Etiqueta
    Friend WithEvents txtUnidadesTraspaso As MisControles.CajaTexto
    Friend WithEvents Etiqueta4 As MisControles.Etiqueta
    Friend WithEvents btnMinimos As MisControles.BotonAzul
    Friend WithEvents pnlEntradaManual As System.Windows.Forms.Panel
    Friend WithEvents btTraspaso As MisControles.BotonAzul
    Friend WithEvents btEntrada As MisControles.BotonAzul
    Friend WithEvents btCancel As MisControles.BotonAzul
    Friend WithEvents pnlTraspaso As System.Windows.Forms.Panel
    Friend WithEvents BotonAzul1 As MisControles.BotonAzul
    Friend WithEvents Etiqueta5 As MisControles.Etiqueta
    Friend WithEvents Etiqueta8 As MisControles.Etiqueta
    Friend WithEvents txtStock As MisControles.CajaTexto
    Friend WithEvents txtStockGeneral As MisControles.CajaTexto
    Friend WithEvents dtMin As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtMax As System.Windows.Forms.DateTimePicker
    Friend WithEvents Etiqueta10 As MisControles.Etiqueta
    Friend WithEvents Etiqueta11 As MisControles.Etiqueta
    Friend WithEvents Etiqueta12 As MisControles.Etiqueta
    Friend WithEvents txtObservacionesTraspaso As MisControles.CajaTextoGrande
    Friend WithEvents dgvStock2 As MisControles.Tabla
    Friend WithEvents btElaboracion As MisControles.BotonAzul
    Friend WithEvents lbElaboracion As MisControles.Etiqueta
    Friend WithEvents dtCaducidad As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbCaducidad As MisControles.Etiqueta
    Friend WithEvents dtElaboracion As System.Windows.Forms.DateTimePicker
    Friend WithEvents btSalida As MisControles.BotonAzul
    Friend WithEvents Etiqueta13 As MisControles.Etiqueta
    Friend WithEvents txtLote As MisControles.CajaTexto
    Friend WithEvents optEncargo As MisControles.Opcion
    Friend WithEvents optLocal As MisControles.Opcion
    Friend WithEvents dgvStock As MisControles.Tabla
    Friend WithEvents btTraspasos As MisControles.BotonAzul
    Friend WithEvents btSalidas As MisControles.BotonAzul
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btRecibidosConsumo As MisControles.BotonAzul
    Friend WithEvents btRecibidosEncargos As MisControles.BotonAzul
    Friend WithEvents btSalida2 As MisControles.BotonAzul
    Friend WithEvents pbFoto As MisControles.Imagen
    Friend WithEvents btVerElaboraciones As MisControles.BotonAzul
    Friend WithEvents btVerVentas As MisControles.BotonAzul
End Class
