<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPedidosPendientesDetalle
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
		Me.Teclado = New Teclado.Teclado
		Me.txtPedido = New MisControles.CajaTexto
		Me.Etiqueta1 = New MisControles.Etiqueta
		Me.Etiqueta2 = New MisControles.Etiqueta
		Me.txtArticulo = New MisControles.CajaTexto
		Me.Etiqueta3 = New MisControles.Etiqueta
		Me.txtFamilia = New MisControles.CajaTexto
		Me.Etiqueta4 = New MisControles.Etiqueta
		Me.txtUnidades = New MisControles.CajaTexto
		Me.cboFormatos = New MisControles.Combo
		Me.Etiqueta5 = New MisControles.Etiqueta
		Me.Etiqueta6 = New MisControles.Etiqueta
		Me.cboAlmacen = New MisControles.Combo
		Me.lbProveedor = New MisControles.Etiqueta
		Me.cboProveedor = New MisControles.Combo
		Me.cboMinutos = New MisControles.Combo
		Me.cboHora = New MisControles.Combo
		Me.dtFecha = New System.Windows.Forms.DateTimePicker
		Me.Etiqueta9 = New MisControles.Etiqueta
		Me.Etiqueta8 = New MisControles.Etiqueta
		Me.txtObservaciones = New MisControles.CajaTextoGrande
		Me.Etiqueta10 = New MisControles.Etiqueta
		Me.btnImprimir = New MisControles.BotonAzul
		Me.btnEnviar = New MisControles.BotonAzul
		Me.txtEmail = New MisControles.CajaTexto
		Me.Etiqueta11 = New MisControles.Etiqueta
		Me.btnGuardar = New MisControles.BotonAzul
		Me.wb = New System.Windows.Forms.WebBrowser
		Me.lbTemperatura = New MisControles.Etiqueta
		Me.txtTemperatura = New MisControles.CajaTexto
		Me.lbEvento = New MisControles.Etiqueta
		Me.txtEvento = New MisControles.CajaTexto
		Me.optLocal = New MisControles.Opcion
		Me.optEncargo = New MisControles.Opcion
		Me.lbOrigen = New MisControles.Etiqueta
		Me.cboOrigen = New MisControles.Combo
		Me.btEnviado = New MisControles.BotonAzul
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
		Me.Teclado.TabIndex = 49
		'
		'txtPedido
		'
		Me.txtPedido.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.txtPedido.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txtPedido.Font = New System.Drawing.Font("Segoe UI", 14.0!)
		Me.txtPedido.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
		Me.txtPedido.Location = New System.Drawing.Point(15, 174)
		Me.txtPedido.Margin = New System.Windows.Forms.Padding(6)
		Me.txtPedido.Name = "txtPedido"
		Me.txtPedido.ReadOnly = True
		Me.txtPedido.Size = New System.Drawing.Size(150, 33)
		Me.txtPedido.TabIndex = 50
		Me.txtPedido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Etiqueta1
		'
		Me.Etiqueta1.AutoSize = True
		Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
		Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.Etiqueta1.Location = New System.Drawing.Point(12, 147)
		Me.Etiqueta1.Name = "Etiqueta1"
		Me.Etiqueta1.Size = New System.Drawing.Size(105, 21)
		Me.Etiqueta1.TabIndex = 51
		Me.Etiqueta1.Text = "Nº de pedido:"
		'
		'Etiqueta2
		'
		Me.Etiqueta2.AutoSize = True
		Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
		Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.Etiqueta2.Location = New System.Drawing.Point(174, 147)
		Me.Etiqueta2.Name = "Etiqueta2"
		Me.Etiqueta2.Size = New System.Drawing.Size(67, 21)
		Me.Etiqueta2.TabIndex = 53
		Me.Etiqueta2.Text = "Artículo:"
		'
		'txtArticulo
		'
		Me.txtArticulo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtArticulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.txtArticulo.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txtArticulo.Font = New System.Drawing.Font("Segoe UI", 14.0!)
		Me.txtArticulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
		Me.txtArticulo.Location = New System.Drawing.Point(177, 174)
		Me.txtArticulo.Margin = New System.Windows.Forms.Padding(6)
		Me.txtArticulo.Name = "txtArticulo"
		Me.txtArticulo.ReadOnly = True
		Me.txtArticulo.Size = New System.Drawing.Size(469, 33)
		Me.txtArticulo.TabIndex = 52
		'
		'Etiqueta3
		'
		Me.Etiqueta3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Etiqueta3.AutoSize = True
		Me.Etiqueta3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
		Me.Etiqueta3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.Etiqueta3.Location = New System.Drawing.Point(655, 147)
		Me.Etiqueta3.Name = "Etiqueta3"
		Me.Etiqueta3.Size = New System.Drawing.Size(62, 21)
		Me.Etiqueta3.TabIndex = 55
		Me.Etiqueta3.Text = "Familia:"
		'
		'txtFamilia
		'
		Me.txtFamilia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtFamilia.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.txtFamilia.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txtFamilia.Font = New System.Drawing.Font("Segoe UI", 14.0!)
		Me.txtFamilia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
		Me.txtFamilia.Location = New System.Drawing.Point(658, 174)
		Me.txtFamilia.Margin = New System.Windows.Forms.Padding(6)
		Me.txtFamilia.Name = "txtFamilia"
		Me.txtFamilia.ReadOnly = True
		Me.txtFamilia.Size = New System.Drawing.Size(351, 33)
		Me.txtFamilia.TabIndex = 54
		'
		'Etiqueta4
		'
		Me.Etiqueta4.AutoSize = True
		Me.Etiqueta4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
		Me.Etiqueta4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.Etiqueta4.Location = New System.Drawing.Point(12, 213)
		Me.Etiqueta4.Name = "Etiqueta4"
		Me.Etiqueta4.Size = New System.Drawing.Size(78, 21)
		Me.Etiqueta4.TabIndex = 57
		Me.Etiqueta4.Text = "Unidades:"
		'
		'txtUnidades
		'
		Me.txtUnidades.BackColor = System.Drawing.Color.LightCoral
		Me.txtUnidades.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txtUnidades.Font = New System.Drawing.Font("Segoe UI", 14.0!)
		Me.txtUnidades.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
		Me.txtUnidades.Location = New System.Drawing.Point(15, 240)
		Me.txtUnidades.Margin = New System.Windows.Forms.Padding(6)
		Me.txtUnidades.Name = "txtUnidades"
		Me.txtUnidades.ReadOnly = True
		Me.txtUnidades.Size = New System.Drawing.Size(150, 33)
		Me.txtUnidades.TabIndex = 56
		Me.txtUnidades.Tag = "NUMBERS EMPTY"
		Me.txtUnidades.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'cboFormatos
		'
		Me.cboFormatos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.cboFormatos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboFormatos.Enabled = False
		Me.cboFormatos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.cboFormatos.Font = New System.Drawing.Font("Segoe UI", 14.0!)
		Me.cboFormatos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
		Me.cboFormatos.FormattingEnabled = True
		Me.cboFormatos.Location = New System.Drawing.Point(177, 240)
		Me.cboFormatos.Name = "cboFormatos"
		Me.cboFormatos.Size = New System.Drawing.Size(237, 33)
		Me.cboFormatos.TabIndex = 58
		'
		'Etiqueta5
		'
		Me.Etiqueta5.AutoSize = True
		Me.Etiqueta5.Font = New System.Drawing.Font("Segoe UI", 12.0!)
		Me.Etiqueta5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.Etiqueta5.Location = New System.Drawing.Point(174, 213)
		Me.Etiqueta5.Name = "Etiqueta5"
		Me.Etiqueta5.Size = New System.Drawing.Size(72, 21)
		Me.Etiqueta5.TabIndex = 59
		Me.Etiqueta5.Text = "Formato:"
		'
		'Etiqueta6
		'
		Me.Etiqueta6.AutoSize = True
		Me.Etiqueta6.Font = New System.Drawing.Font("Segoe UI", 12.0!)
		Me.Etiqueta6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.Etiqueta6.Location = New System.Drawing.Point(424, 213)
		Me.Etiqueta6.Name = "Etiqueta6"
		Me.Etiqueta6.Size = New System.Drawing.Size(149, 21)
		Me.Etiqueta6.TabIndex = 61
		Me.Etiqueta6.Text = "Almacén de destino:"
		'
		'cboAlmacen
		'
		Me.cboAlmacen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cboAlmacen.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.cboAlmacen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboAlmacen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.cboAlmacen.Font = New System.Drawing.Font("Segoe UI", 14.0!)
		Me.cboAlmacen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
		Me.cboAlmacen.FormattingEnabled = True
		Me.cboAlmacen.Location = New System.Drawing.Point(427, 240)
		Me.cboAlmacen.Name = "cboAlmacen"
		Me.cboAlmacen.Size = New System.Drawing.Size(220, 33)
		Me.cboAlmacen.TabIndex = 60
		'
		'lbProveedor
		'
		Me.lbProveedor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lbProveedor.AutoSize = True
		Me.lbProveedor.Font = New System.Drawing.Font("Segoe UI", 12.0!)
		Me.lbProveedor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.lbProveedor.Location = New System.Drawing.Point(655, 213)
		Me.lbProveedor.Name = "lbProveedor"
		Me.lbProveedor.Size = New System.Drawing.Size(85, 21)
		Me.lbProveedor.TabIndex = 63
		Me.lbProveedor.Text = "Proveedor:"
		'
		'cboProveedor
		'
		Me.cboProveedor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cboProveedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.cboProveedor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboProveedor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.cboProveedor.Font = New System.Drawing.Font("Segoe UI", 14.0!)
		Me.cboProveedor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
		Me.cboProveedor.FormattingEnabled = True
		Me.cboProveedor.Location = New System.Drawing.Point(658, 240)
		Me.cboProveedor.Name = "cboProveedor"
		Me.cboProveedor.Size = New System.Drawing.Size(351, 33)
		Me.cboProveedor.TabIndex = 62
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
		Me.cboMinutos.Location = New System.Drawing.Point(236, 306)
		Me.cboMinutos.Name = "cboMinutos"
		Me.cboMinutos.Size = New System.Drawing.Size(52, 33)
		Me.cboMinutos.TabIndex = 67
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
		Me.cboHora.Location = New System.Drawing.Point(177, 306)
		Me.cboHora.Name = "cboHora"
		Me.cboHora.Size = New System.Drawing.Size(52, 33)
		Me.cboHora.TabIndex = 66
		'
		'dtFecha
		'
		Me.dtFecha.CalendarFont = New System.Drawing.Font("Segoe UI", 13.5!)
		Me.dtFecha.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
		Me.dtFecha.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.dtFecha.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
		Me.dtFecha.Font = New System.Drawing.Font("Segoe UI", 14.0!)
		Me.dtFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.dtFecha.Location = New System.Drawing.Point(15, 306)
		Me.dtFecha.Name = "dtFecha"
		Me.dtFecha.Size = New System.Drawing.Size(150, 32)
		Me.dtFecha.TabIndex = 64
		'
		'Etiqueta9
		'
		Me.Etiqueta9.AutoSize = True
		Me.Etiqueta9.Font = New System.Drawing.Font("Segoe UI", 12.0!)
		Me.Etiqueta9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.Etiqueta9.Location = New System.Drawing.Point(12, 279)
		Me.Etiqueta9.Name = "Etiqueta9"
		Me.Etiqueta9.Size = New System.Drawing.Size(235, 21)
		Me.Etiqueta9.TabIndex = 65
		Me.Etiqueta9.Text = "Fecha y hora prevista de entrega"
		'
		'Etiqueta8
		'
		Me.Etiqueta8.AutoSize = True
		Me.Etiqueta8.Font = New System.Drawing.Font("Segoe UI", 12.0!)
		Me.Etiqueta8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.Etiqueta8.Location = New System.Drawing.Point(227, 310)
		Me.Etiqueta8.Name = "Etiqueta8"
		Me.Etiqueta8.Size = New System.Drawing.Size(13, 21)
		Me.Etiqueta8.TabIndex = 68
		Me.Etiqueta8.Text = ":"
		'
		'txtObservaciones
		'
		Me.txtObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtObservaciones.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.txtObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txtObservaciones.Font = New System.Drawing.Font("Segoe UI", 14.0!)
		Me.txtObservaciones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
		Me.txtObservaciones.Location = New System.Drawing.Point(658, 306)
		Me.txtObservaciones.Name = "txtObservaciones"
		Me.txtObservaciones.Size = New System.Drawing.Size(351, 96)
		Me.txtObservaciones.TabIndex = 69
		Me.txtObservaciones.Text = ""
		'
		'Etiqueta10
		'
		Me.Etiqueta10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Etiqueta10.AutoSize = True
		Me.Etiqueta10.Font = New System.Drawing.Font("Segoe UI", 12.0!)
		Me.Etiqueta10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.Etiqueta10.Location = New System.Drawing.Point(655, 279)
		Me.Etiqueta10.Name = "Etiqueta10"
		Me.Etiqueta10.Size = New System.Drawing.Size(115, 21)
		Me.Etiqueta10.TabIndex = 70
		Me.Etiqueta10.Text = "Observaciones:"
		'
		'btnImprimir
		'
		Me.btnImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.btnImprimir.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.btnImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnImprimir.Font = New System.Drawing.Font("Segoe UI", 14.0!)
		Me.btnImprimir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
		Me.btnImprimir.Location = New System.Drawing.Point(12, 393)
		Me.btnImprimir.Name = "btnImprimir"
		Me.btnImprimir.Size = New System.Drawing.Size(153, 35)
		Me.btnImprimir.TabIndex = 71
		Me.btnImprimir.Text = "Imprimir"
		Me.btnImprimir.UseVisualStyleBackColor = False
		'
		'btnEnviar
		'
		Me.btnEnviar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.btnEnviar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.btnEnviar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnEnviar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
		Me.btnEnviar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
		Me.btnEnviar.Location = New System.Drawing.Point(12, 433)
		Me.btnEnviar.Name = "btnEnviar"
		Me.btnEnviar.Size = New System.Drawing.Size(153, 35)
		Me.btnEnviar.TabIndex = 72
		Me.btnEnviar.Text = "Enviar a..."
		Me.btnEnviar.UseVisualStyleBackColor = False
		'
		'txtEmail
		'
		Me.txtEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.txtEmail.BackColor = System.Drawing.Color.LightCoral
		Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txtEmail.Font = New System.Drawing.Font("Segoe UI", 14.0!)
		Me.txtEmail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
		Me.txtEmail.Location = New System.Drawing.Point(177, 434)
		Me.txtEmail.Margin = New System.Windows.Forms.Padding(6)
		Me.txtEmail.Name = "txtEmail"
		Me.txtEmail.Size = New System.Drawing.Size(238, 33)
		Me.txtEmail.TabIndex = 73
		Me.txtEmail.Tag = "EMPTY"
		'
		'Etiqueta11
		'
		Me.Etiqueta11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Etiqueta11.AutoSize = True
		Me.Etiqueta11.Font = New System.Drawing.Font("Segoe UI", 12.0!)
		Me.Etiqueta11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.Etiqueta11.Location = New System.Drawing.Point(173, 407)
		Me.Etiqueta11.Name = "Etiqueta11"
		Me.Etiqueta11.Size = New System.Drawing.Size(141, 21)
		Me.Etiqueta11.TabIndex = 74
		Me.Etiqueta11.Text = "Correo electrónico:"
		'
		'btnGuardar
		'
		Me.btnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.btnGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnGuardar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
		Me.btnGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
		Me.btnGuardar.Location = New System.Drawing.Point(841, 434)
		Me.btnGuardar.Name = "btnGuardar"
		Me.btnGuardar.Size = New System.Drawing.Size(168, 35)
		Me.btnGuardar.TabIndex = 75
		Me.btnGuardar.Text = "Guardar cambios"
		Me.btnGuardar.UseVisualStyleBackColor = False
		'
		'wb
		'
		Me.wb.Location = New System.Drawing.Point(849, 12)
		Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
		Me.wb.Name = "wb"
		Me.wb.Size = New System.Drawing.Size(160, 92)
		Me.wb.TabIndex = 76
		Me.wb.Visible = False
		'
		'lbTemperatura
		'
		Me.lbTemperatura.AutoSize = True
		Me.lbTemperatura.Font = New System.Drawing.Font("Segoe UI", 12.0!)
		Me.lbTemperatura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.lbTemperatura.Location = New System.Drawing.Point(299, 279)
		Me.lbTemperatura.Name = "lbTemperatura"
		Me.lbTemperatura.Size = New System.Drawing.Size(80, 21)
		Me.lbTemperatura.TabIndex = 78
		Me.lbTemperatura.Text = "Tª óptima:"
		'
		'txtTemperatura
		'
		Me.txtTemperatura.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.txtTemperatura.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txtTemperatura.Font = New System.Drawing.Font("Segoe UI", 14.0!)
		Me.txtTemperatura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
		Me.txtTemperatura.Location = New System.Drawing.Point(303, 306)
		Me.txtTemperatura.Margin = New System.Windows.Forms.Padding(6)
		Me.txtTemperatura.Name = "txtTemperatura"
		Me.txtTemperatura.ReadOnly = True
		Me.txtTemperatura.Size = New System.Drawing.Size(112, 33)
		Me.txtTemperatura.TabIndex = 77
		'
		'lbEvento
		'
		Me.lbEvento.AutoSize = True
		Me.lbEvento.Font = New System.Drawing.Font("Segoe UI", 12.0!)
		Me.lbEvento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.lbEvento.Location = New System.Drawing.Point(423, 279)
		Me.lbEvento.Name = "lbEvento"
		Me.lbEvento.Size = New System.Drawing.Size(122, 21)
		Me.lbEvento.TabIndex = 80
		Me.lbEvento.Text = "Evento / Cliente:"
		'
		'txtEvento
		'
		Me.txtEvento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtEvento.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.txtEvento.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txtEvento.Font = New System.Drawing.Font("Segoe UI", 14.0!)
		Me.txtEvento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
		Me.txtEvento.Location = New System.Drawing.Point(427, 306)
		Me.txtEvento.Margin = New System.Windows.Forms.Padding(6)
		Me.txtEvento.Name = "txtEvento"
		Me.txtEvento.Size = New System.Drawing.Size(220, 33)
		Me.txtEvento.TabIndex = 79
		'
		'optLocal
		'
		Me.optLocal.AutoSize = True
		Me.optLocal.Checked = True
		Me.optLocal.Font = New System.Drawing.Font("Segoe UI", 12.0!)
		Me.optLocal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.optLocal.Location = New System.Drawing.Point(16, 356)
		Me.optLocal.Name = "optLocal"
		Me.optLocal.Size = New System.Drawing.Size(135, 25)
		Me.optLocal.TabIndex = 81
		Me.optLocal.TabStop = True
		Me.optLocal.Text = "Consumo Local"
		Me.optLocal.UseVisualStyleBackColor = True
		'
		'optEncargo
		'
		Me.optEncargo.AutoSize = True
		Me.optEncargo.Font = New System.Drawing.Font("Segoe UI", 12.0!)
		Me.optEncargo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.optEncargo.Location = New System.Drawing.Point(177, 356)
		Me.optEncargo.Name = "optEncargo"
		Me.optEncargo.Size = New System.Drawing.Size(84, 25)
		Me.optEncargo.TabIndex = 82
		Me.optEncargo.Text = "Encargo"
		Me.optEncargo.UseVisualStyleBackColor = True
		'
		'lbOrigen
		'
		Me.lbOrigen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lbOrigen.AutoSize = True
		Me.lbOrigen.Font = New System.Drawing.Font("Segoe UI", 12.0!)
		Me.lbOrigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.lbOrigen.Location = New System.Drawing.Point(655, 213)
		Me.lbOrigen.Name = "lbOrigen"
		Me.lbOrigen.Size = New System.Drawing.Size(143, 21)
		Me.lbOrigen.TabIndex = 84
		Me.lbOrigen.Text = "Almacén de origen:"
		'
		'cboOrigen
		'
		Me.cboOrigen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cboOrigen.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.cboOrigen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboOrigen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.cboOrigen.Font = New System.Drawing.Font("Segoe UI", 14.0!)
		Me.cboOrigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
		Me.cboOrigen.FormattingEnabled = True
		Me.cboOrigen.Location = New System.Drawing.Point(658, 240)
		Me.cboOrigen.Name = "cboOrigen"
		Me.cboOrigen.Size = New System.Drawing.Size(351, 33)
		Me.cboOrigen.TabIndex = 83
		'
		'btEnviado
		'
		Me.btEnviado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btEnviado.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.btEnviado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btEnviado.Font = New System.Drawing.Font("Segoe UI", 14.0!)
		Me.btEnviado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
		Me.btEnviado.Location = New System.Drawing.Point(659, 434)
		Me.btEnviado.Name = "btEnviado"
		Me.btEnviado.Size = New System.Drawing.Size(176, 35)
		Me.btEnviado.TabIndex = 85
		Me.btEnviado.Text = "Marcar enviado"
		Me.btEnviado.UseVisualStyleBackColor = False
		'
		'frmPedidosPendientesDetalle
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(1024, 728)
		Me.Controls.Add(Me.btEnviado)
		Me.Controls.Add(Me.lbOrigen)
		Me.Controls.Add(Me.cboOrigen)
		Me.Controls.Add(Me.optEncargo)
		Me.Controls.Add(Me.optLocal)
		Me.Controls.Add(Me.lbEvento)
		Me.Controls.Add(Me.txtEvento)
		Me.Controls.Add(Me.lbTemperatura)
		Me.Controls.Add(Me.txtTemperatura)
		Me.Controls.Add(Me.wb)
		Me.Controls.Add(Me.btnGuardar)
		Me.Controls.Add(Me.Etiqueta11)
		Me.Controls.Add(Me.txtEmail)
		Me.Controls.Add(Me.btnEnviar)
		Me.Controls.Add(Me.btnImprimir)
		Me.Controls.Add(Me.Etiqueta10)
		Me.Controls.Add(Me.txtObservaciones)
		Me.Controls.Add(Me.cboMinutos)
		Me.Controls.Add(Me.cboHora)
		Me.Controls.Add(Me.dtFecha)
		Me.Controls.Add(Me.Etiqueta9)
		Me.Controls.Add(Me.lbProveedor)
		Me.Controls.Add(Me.cboProveedor)
		Me.Controls.Add(Me.Etiqueta6)
		Me.Controls.Add(Me.cboAlmacen)
		Me.Controls.Add(Me.Etiqueta5)
		Me.Controls.Add(Me.cboFormatos)
		Me.Controls.Add(Me.Etiqueta4)
		Me.Controls.Add(Me.txtUnidades)
		Me.Controls.Add(Me.Etiqueta3)
		Me.Controls.Add(Me.txtFamilia)
		Me.Controls.Add(Me.Etiqueta2)
		Me.Controls.Add(Me.txtArticulo)
		Me.Controls.Add(Me.Etiqueta1)
		Me.Controls.Add(Me.txtPedido)
		Me.Controls.Add(Me.Teclado)
		Me.Controls.Add(Me.Etiqueta8)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.MinimumSize = New System.Drawing.Size(1024, 728)
		Me.Name = "frmPedidosPendientesDetalle"
		Me.Text = "Pedidos Pendientes"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents Teclado As Teclado.Teclado
	Friend WithEvents txtPedido As MisControles.CajaTexto
	Friend WithEvents Etiqueta1 As MisControles.Etiqueta
	Friend WithEvents Etiqueta2 As MisControles.Etiqueta
	Friend WithEvents txtArticulo As MisControles.CajaTexto
	Friend WithEvents Etiqueta3 As MisControles.Etiqueta
	Friend WithEvents txtFamilia As MisControles.CajaTexto
	Friend WithEvents Etiqueta4 As MisControles.Etiqueta
	Friend WithEvents txtUnidades As MisControles.CajaTexto
	Friend WithEvents cboFormatos As MisControles.Combo
	Friend WithEvents Etiqueta5 As MisControles.Etiqueta
	Friend WithEvents Etiqueta6 As MisControles.Etiqueta
	Friend WithEvents cboAlmacen As MisControles.Combo
	Friend WithEvents lbProveedor As MisControles.Etiqueta
	Friend WithEvents cboProveedor As MisControles.Combo
	Friend WithEvents cboMinutos As MisControles.Combo
	Friend WithEvents cboHora As MisControles.Combo
	Friend WithEvents dtFecha As System.Windows.Forms.DateTimePicker
	Friend WithEvents Etiqueta9 As MisControles.Etiqueta
	Friend WithEvents Etiqueta8 As MisControles.Etiqueta
	Friend WithEvents txtObservaciones As MisControles.CajaTextoGrande
	Friend WithEvents Etiqueta10 As MisControles.Etiqueta
	Friend WithEvents btnImprimir As MisControles.BotonAzul
	Friend WithEvents btnEnviar As MisControles.BotonAzul
	Friend WithEvents txtEmail As MisControles.CajaTexto
	Friend WithEvents Etiqueta11 As MisControles.Etiqueta
	Friend WithEvents btnGuardar As MisControles.BotonAzul
	Friend WithEvents wb As System.Windows.Forms.WebBrowser
	Friend WithEvents lbTemperatura As MisControles.Etiqueta
	Friend WithEvents txtTemperatura As MisControles.CajaTexto
	Friend WithEvents lbEvento As MisControles.Etiqueta
	Friend WithEvents txtEvento As MisControles.CajaTexto
	Friend WithEvents optLocal As MisControles.Opcion
	Friend WithEvents optEncargo As MisControles.Opcion
	Friend WithEvents lbOrigen As MisControles.Etiqueta
	Friend WithEvents cboOrigen As MisControles.Combo
	Friend WithEvents btEnviado As MisControles.BotonAzul
End Class
