<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCuenta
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
        Me.Cabecera = New MisControles.CabeceraTPV()
        Me.btImprimirCuenta = New MisControles.BotonAzul()
        Me.btImprimirFactura = New MisControles.BotonAzul()
        Me.btCobrar = New MisControles.BotonAzul()
        Me.EtiquetaConFondo2 = New MisControles.EtiquetaConFondo()
        Me.EtiquetaConFondo3 = New MisControles.EtiquetaConFondo()
        Me.EtiquetaConFondo4 = New MisControles.EtiquetaConFondo()
        Me.EtiquetaConFondo5 = New MisControles.EtiquetaConFondo()
        Me.txtOtrosPagos = New MisControles.CajaTexto()
        Me.txtTotal = New MisControles.CajaTexto()
        Me.txtEntregado = New MisControles.CajaTexto()
        Me.txtCambio = New MisControles.CajaTexto()
        Me.btClose = New MisControles.BotonAzul()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.cboMediosPago = New MisControles.Combo()
        Me.btDividirPago = New MisControles.BotonAzul()
        Me.Agrupador1 = New MisControles.Agrupador()
        Me.pnlCuponDescuento = New System.Windows.Forms.Panel()
        Me.cboCuponDescuento = New MisControles.Combo()
        Me.Etiqueta6 = New MisControles.Etiqueta()
        Me.Etiqueta5 = New MisControles.Etiqueta()
        Me.pnlTarjetaRegalo = New System.Windows.Forms.Panel()
        Me.txtTarjetaRegalo = New MisControles.CajaTexto()
        Me.Etiqueta3 = New MisControles.Etiqueta()
        Me.Etiqueta4 = New MisControles.Etiqueta()
        Me.Etiqueta10 = New MisControles.Etiqueta()
        Me.txtSaldoCliente = New MisControles.CajaTexto()
        Me.Etiqueta7 = New MisControles.Etiqueta()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.cboMibelor = New MisControles.Combo()
        Me.Etiqueta8 = New MisControles.Etiqueta()
        Me.lbNombreCliente = New System.Windows.Forms.Label()
        Me.Etiqueta9 = New MisControles.Etiqueta()
        Me.lbMesa = New System.Windows.Forms.Label()
        Me.btPagarSeparado = New MisControles.BotonAzul()
        Me.lbSaldoTransferido = New MisControles.Etiqueta()
        Me.TecladoNumerico1 = New TecladoNumerico.TecladoNumerico()
        Me.btDivision = New MisControles.BotonAzul()
        Me.Agrupador1.SuspendLayout()
        Me.pnlCuponDescuento.SuspendLayout()
        Me.pnlTarjetaRegalo.SuspendLayout()
        Me.SuspendLayout()
        '
        'Cabecera
        '
        Me.Cabecera.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cabecera.CambioAutomatico = False
        Me.Cabecera.EsMenuGeneral = False
        Me.Cabecera.EsMenuTPV = False
        Me.Cabecera.Location = New System.Drawing.Point(0, 0)
        Me.Cabecera.Name = "Cabecera"
        Me.Cabecera.NombreEmpresa = ""
        Me.Cabecera.NombreRestaurante = ""
        Me.Cabecera.NombreTPV = ""
        Me.Cabecera.Sesion = ""
        Me.Cabecera.Size = New System.Drawing.Size(1024, 133)
        Me.Cabecera.TabIndex = 50
        '
        'btImprimirCuenta
        '
        Me.btImprimirCuenta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btImprimirCuenta.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btImprimirCuenta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btImprimirCuenta.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btImprimirCuenta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btImprimirCuenta.Location = New System.Drawing.Point(809, 170)
        Me.btImprimirCuenta.Name = "btImprimirCuenta"
        Me.btImprimirCuenta.Size = New System.Drawing.Size(203, 47)
        Me.btImprimirCuenta.TabIndex = 53
        Me.btImprimirCuenta.Text = "IMPRIMIR CUENTA"
        Me.btImprimirCuenta.UseVisualStyleBackColor = False
        '
        'btImprimirFactura
        '
        Me.btImprimirFactura.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btImprimirFactura.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btImprimirFactura.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btImprimirFactura.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btImprimirFactura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btImprimirFactura.Location = New System.Drawing.Point(809, 222)
        Me.btImprimirFactura.Name = "btImprimirFactura"
        Me.btImprimirFactura.Size = New System.Drawing.Size(203, 47)
        Me.btImprimirFactura.TabIndex = 54
        Me.btImprimirFactura.Text = "IMPRIMIR FACTURA"
        Me.btImprimirFactura.UseVisualStyleBackColor = False
        '
        'btCobrar
        '
        Me.btCobrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btCobrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btCobrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btCobrar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btCobrar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btCobrar.Location = New System.Drawing.Point(809, 275)
        Me.btCobrar.Name = "btCobrar"
        Me.btCobrar.Size = New System.Drawing.Size(203, 100)
        Me.btCobrar.TabIndex = 55
        Me.btCobrar.Text = "COBRAR E IMPRIMIR"
        Me.btCobrar.UseVisualStyleBackColor = False
        '
        'EtiquetaConFondo2
        '
        Me.EtiquetaConFondo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.EtiquetaConFondo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiquetaConFondo2.Font = New System.Drawing.Font("Segoe UI", 15.0!)
        Me.EtiquetaConFondo2.ForeColor = System.Drawing.Color.White
        Me.EtiquetaConFondo2.Location = New System.Drawing.Point(12, 275)
        Me.EtiquetaConFondo2.Name = "EtiquetaConFondo2"
        Me.EtiquetaConFondo2.Size = New System.Drawing.Size(200, 45)
        Me.EtiquetaConFondo2.TabIndex = 57
        Me.EtiquetaConFondo2.Text = "OTROS PAGOS"
        Me.EtiquetaConFondo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiquetaConFondo3
        '
        Me.EtiquetaConFondo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.EtiquetaConFondo3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiquetaConFondo3.Font = New System.Drawing.Font("Segoe UI", 15.0!)
        Me.EtiquetaConFondo3.ForeColor = System.Drawing.Color.White
        Me.EtiquetaConFondo3.Location = New System.Drawing.Point(12, 170)
        Me.EtiquetaConFondo3.Name = "EtiquetaConFondo3"
        Me.EtiquetaConFondo3.Size = New System.Drawing.Size(200, 45)
        Me.EtiquetaConFondo3.TabIndex = 58
        Me.EtiquetaConFondo3.Text = "TOTAL"
        Me.EtiquetaConFondo3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiquetaConFondo4
        '
        Me.EtiquetaConFondo4.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.EtiquetaConFondo4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiquetaConFondo4.Font = New System.Drawing.Font("Segoe UI", 15.0!)
        Me.EtiquetaConFondo4.ForeColor = System.Drawing.Color.White
        Me.EtiquetaConFondo4.Location = New System.Drawing.Point(12, 223)
        Me.EtiquetaConFondo4.Name = "EtiquetaConFondo4"
        Me.EtiquetaConFondo4.Size = New System.Drawing.Size(200, 45)
        Me.EtiquetaConFondo4.TabIndex = 59
        Me.EtiquetaConFondo4.Text = "ENTREGADO"
        Me.EtiquetaConFondo4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiquetaConFondo5
        '
        Me.EtiquetaConFondo5.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.EtiquetaConFondo5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiquetaConFondo5.Font = New System.Drawing.Font("Segoe UI", 15.0!)
        Me.EtiquetaConFondo5.ForeColor = System.Drawing.Color.White
        Me.EtiquetaConFondo5.Location = New System.Drawing.Point(12, 328)
        Me.EtiquetaConFondo5.Name = "EtiquetaConFondo5"
        Me.EtiquetaConFondo5.Size = New System.Drawing.Size(200, 45)
        Me.EtiquetaConFondo5.TabIndex = 60
        Me.EtiquetaConFondo5.Text = "CAMBIO"
        Me.EtiquetaConFondo5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtOtrosPagos
        '
        Me.txtOtrosPagos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtOtrosPagos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOtrosPagos.Enabled = False
        Me.txtOtrosPagos.Font = New System.Drawing.Font("Segoe UI", 22.0!)
        Me.txtOtrosPagos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtOtrosPagos.Location = New System.Drawing.Point(221, 276)
        Me.txtOtrosPagos.Margin = New System.Windows.Forms.Padding(6)
        Me.txtOtrosPagos.Name = "txtOtrosPagos"
        Me.txtOtrosPagos.ReadOnly = True
        Me.txtOtrosPagos.Size = New System.Drawing.Size(237, 44)
        Me.txtOtrosPagos.TabIndex = 62
        Me.txtOtrosPagos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTotal
        '
        Me.txtTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotal.Enabled = False
        Me.txtTotal.Font = New System.Drawing.Font("Segoe UI", 22.0!)
        Me.txtTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal.Location = New System.Drawing.Point(221, 171)
        Me.txtTotal.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(237, 44)
        Me.txtTotal.TabIndex = 63
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEntregado
        '
        Me.txtEntregado.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtEntregado.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEntregado.Font = New System.Drawing.Font("Segoe UI", 22.0!)
        Me.txtEntregado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtEntregado.Location = New System.Drawing.Point(221, 224)
        Me.txtEntregado.Margin = New System.Windows.Forms.Padding(6)
        Me.txtEntregado.Name = "txtEntregado"
        Me.txtEntregado.Size = New System.Drawing.Size(237, 44)
        Me.txtEntregado.TabIndex = 64
        Me.txtEntregado.Tag = "NUMBERS"
        Me.txtEntregado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCambio
        '
        Me.txtCambio.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtCambio.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCambio.Enabled = False
        Me.txtCambio.Font = New System.Drawing.Font("Segoe UI", 22.0!)
        Me.txtCambio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtCambio.Location = New System.Drawing.Point(221, 329)
        Me.txtCambio.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCambio.Name = "txtCambio"
        Me.txtCambio.ReadOnly = True
        Me.txtCambio.Size = New System.Drawing.Size(237, 43)
        Me.txtCambio.TabIndex = 65
        Me.txtCambio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btClose
        '
        Me.btClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btClose.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btClose.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btClose.Location = New System.Drawing.Point(809, 660)
        Me.btClose.Name = "btClose"
        Me.btClose.Size = New System.Drawing.Size(203, 56)
        Me.btClose.TabIndex = 79
        Me.btClose.Text = "CERRAR"
        Me.btClose.UseVisualStyleBackColor = False
        '
        'Etiqueta1
        '
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(482, 141)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(114, 21)
        Me.Etiqueta1.TabIndex = 80
        Me.Etiqueta1.Text = "Medio de pago"
        '
        'cboMediosPago
        '
        Me.cboMediosPago.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboMediosPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMediosPago.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboMediosPago.Font = New System.Drawing.Font("Segoe UI", 20.0!)
        Me.cboMediosPago.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboMediosPago.FormattingEnabled = True
        Me.cboMediosPago.Location = New System.Drawing.Point(487, 171)
        Me.cboMediosPago.Name = "cboMediosPago"
        Me.cboMediosPago.Size = New System.Drawing.Size(275, 45)
        Me.cboMediosPago.TabIndex = 81
        '
        'btDividirPago
        '
        Me.btDividirPago.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btDividirPago.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btDividirPago.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btDividirPago.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btDividirPago.Location = New System.Drawing.Point(486, 223)
        Me.btDividirPago.Name = "btDividirPago"
        Me.btDividirPago.Size = New System.Drawing.Size(277, 46)
        Me.btDividirPago.TabIndex = 83
        Me.btDividirPago.Text = "DIVIDIR PAGO"
        Me.btDividirPago.UseVisualStyleBackColor = False
        '
        'Agrupador1
        '
        Me.Agrupador1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Agrupador1.Controls.Add(Me.pnlCuponDescuento)
        Me.Agrupador1.Controls.Add(Me.pnlTarjetaRegalo)
        Me.Agrupador1.Controls.Add(Me.Etiqueta10)
        Me.Agrupador1.Controls.Add(Me.txtSaldoCliente)
        Me.Agrupador1.Controls.Add(Me.Etiqueta7)
        Me.Agrupador1.Controls.Add(Me.Etiqueta2)
        Me.Agrupador1.Controls.Add(Me.cboMibelor)
        Me.Agrupador1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Agrupador1.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.Agrupador1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Agrupador1.Location = New System.Drawing.Point(486, 391)
        Me.Agrupador1.Name = "Agrupador1"
        Me.Agrupador1.Size = New System.Drawing.Size(526, 179)
        Me.Agrupador1.TabIndex = 85
        Me.Agrupador1.TabStop = False
        Me.Agrupador1.Text = "Otros medios de pago"
        '
        'pnlCuponDescuento
        '
        Me.pnlCuponDescuento.Controls.Add(Me.cboCuponDescuento)
        Me.pnlCuponDescuento.Controls.Add(Me.Etiqueta6)
        Me.pnlCuponDescuento.Controls.Add(Me.Etiqueta5)
        Me.pnlCuponDescuento.Location = New System.Drawing.Point(262, 97)
        Me.pnlCuponDescuento.Name = "pnlCuponDescuento"
        Me.pnlCuponDescuento.Size = New System.Drawing.Size(243, 76)
        Me.pnlCuponDescuento.TabIndex = 95
        Me.pnlCuponDescuento.Visible = False
        '
        'cboCuponDescuento
        '
        Me.cboCuponDescuento.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboCuponDescuento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCuponDescuento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboCuponDescuento.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.cboCuponDescuento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboCuponDescuento.FormattingEnabled = True
        Me.cboCuponDescuento.Location = New System.Drawing.Point(111, 10)
        Me.cboCuponDescuento.Name = "cboCuponDescuento"
        Me.cboCuponDescuento.Size = New System.Drawing.Size(103, 40)
        Me.cboCuponDescuento.TabIndex = 91
        '
        'Etiqueta6
        '
        Me.Etiqueta6.AutoSize = True
        Me.Etiqueta6.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta6.Location = New System.Drawing.Point(3, 19)
        Me.Etiqueta6.Name = "Etiqueta6"
        Me.Etiqueta6.Size = New System.Drawing.Size(86, 21)
        Me.Etiqueta6.TabIndex = 88
        Me.Etiqueta6.Text = "Cupón dto."
        '
        'Etiqueta5
        '
        Me.Etiqueta5.AutoSize = True
        Me.Etiqueta5.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta5.Location = New System.Drawing.Point(217, 19)
        Me.Etiqueta5.Name = "Etiqueta5"
        Me.Etiqueta5.Size = New System.Drawing.Size(23, 21)
        Me.Etiqueta5.TabIndex = 90
        Me.Etiqueta5.Text = "%"
        '
        'pnlTarjetaRegalo
        '
        Me.pnlTarjetaRegalo.Controls.Add(Me.txtTarjetaRegalo)
        Me.pnlTarjetaRegalo.Controls.Add(Me.Etiqueta3)
        Me.pnlTarjetaRegalo.Controls.Add(Me.Etiqueta4)
        Me.pnlTarjetaRegalo.Location = New System.Drawing.Point(262, 28)
        Me.pnlTarjetaRegalo.Name = "pnlTarjetaRegalo"
        Me.pnlTarjetaRegalo.Size = New System.Drawing.Size(238, 67)
        Me.pnlTarjetaRegalo.TabIndex = 94
        Me.pnlTarjetaRegalo.Visible = False
        '
        'txtTarjetaRegalo
        '
        Me.txtTarjetaRegalo.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtTarjetaRegalo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTarjetaRegalo.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.txtTarjetaRegalo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtTarjetaRegalo.Location = New System.Drawing.Point(111, 20)
        Me.txtTarjetaRegalo.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTarjetaRegalo.Name = "txtTarjetaRegalo"
        Me.txtTarjetaRegalo.Size = New System.Drawing.Size(103, 40)
        Me.txtTarjetaRegalo.TabIndex = 86
        Me.txtTarjetaRegalo.Tag = "NUMBERS"
        Me.txtTarjetaRegalo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Etiqueta3
        '
        Me.Etiqueta3.AutoSize = True
        Me.Etiqueta3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta3.Location = New System.Drawing.Point(3, 30)
        Me.Etiqueta3.Name = "Etiqueta3"
        Me.Etiqueta3.Size = New System.Drawing.Size(103, 21)
        Me.Etiqueta3.TabIndex = 85
        Me.Etiqueta3.Text = "Tarjeta regalo"
        '
        'Etiqueta4
        '
        Me.Etiqueta4.AutoSize = True
        Me.Etiqueta4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta4.Location = New System.Drawing.Point(217, 32)
        Me.Etiqueta4.Name = "Etiqueta4"
        Me.Etiqueta4.Size = New System.Drawing.Size(19, 21)
        Me.Etiqueta4.TabIndex = 87
        Me.Etiqueta4.Text = "€"
        '
        'Etiqueta10
        '
        Me.Etiqueta10.AutoSize = True
        Me.Etiqueta10.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta10.Location = New System.Drawing.Point(230, 116)
        Me.Etiqueta10.Name = "Etiqueta10"
        Me.Etiqueta10.Size = New System.Drawing.Size(19, 21)
        Me.Etiqueta10.TabIndex = 93
        Me.Etiqueta10.Text = "€"
        '
        'txtSaldoCliente
        '
        Me.txtSaldoCliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtSaldoCliente.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSaldoCliente.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.txtSaldoCliente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtSaldoCliente.Location = New System.Drawing.Point(124, 107)
        Me.txtSaldoCliente.Margin = New System.Windows.Forms.Padding(6)
        Me.txtSaldoCliente.Name = "txtSaldoCliente"
        Me.txtSaldoCliente.ReadOnly = True
        Me.txtSaldoCliente.Size = New System.Drawing.Size(103, 40)
        Me.txtSaldoCliente.TabIndex = 92
        Me.txtSaldoCliente.Tag = "NUMBERS"
        Me.txtSaldoCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Etiqueta7
        '
        Me.Etiqueta7.AutoSize = True
        Me.Etiqueta7.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta7.Location = New System.Drawing.Point(12, 116)
        Me.Etiqueta7.Name = "Etiqueta7"
        Me.Etiqueta7.Size = New System.Drawing.Size(98, 21)
        Me.Etiqueta7.TabIndex = 91
        Me.Etiqueta7.Text = "Saldo cliente"
        '
        'Etiqueta2
        '
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(12, 58)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(72, 21)
        Me.Etiqueta2.TabIndex = 83
        Me.Etiqueta2.Text = "Mibelor"
        '
        'cboMibelor
        '
        Me.cboMibelor.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboMibelor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMibelor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboMibelor.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.cboMibelor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboMibelor.FormattingEnabled = True
        Me.cboMibelor.Location = New System.Drawing.Point(124, 48)
        Me.cboMibelor.Name = "cboMibelor"
        Me.cboMibelor.Size = New System.Drawing.Size(103, 40)
        Me.cboMibelor.TabIndex = 82
        '
        'Etiqueta8
        '
        Me.Etiqueta8.AutoSize = True
        Me.Etiqueta8.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta8.Location = New System.Drawing.Point(154, 141)
        Me.Etiqueta8.Name = "Etiqueta8"
        Me.Etiqueta8.Size = New System.Drawing.Size(61, 21)
        Me.Etiqueta8.TabIndex = 87
        Me.Etiqueta8.Text = "Cliente:"
        '
        'lbNombreCliente
        '
        Me.lbNombreCliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.lbNombreCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNombreCliente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbNombreCliente.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lbNombreCliente.ForeColor = System.Drawing.Color.White
        Me.lbNombreCliente.Location = New System.Drawing.Point(221, 139)
        Me.lbNombreCliente.Name = "lbNombreCliente"
        Me.lbNombreCliente.Size = New System.Drawing.Size(237, 23)
        Me.lbNombreCliente.TabIndex = 88
        Me.lbNombreCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Etiqueta9
        '
        Me.Etiqueta9.AutoSize = True
        Me.Etiqueta9.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta9.Location = New System.Drawing.Point(8, 141)
        Me.Etiqueta9.Name = "Etiqueta9"
        Me.Etiqueta9.Size = New System.Drawing.Size(50, 21)
        Me.Etiqueta9.TabIndex = 89
        Me.Etiqueta9.Text = "Mesa:"
        '
        'lbMesa
        '
        Me.lbMesa.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.lbMesa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMesa.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.lbMesa.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lbMesa.ForeColor = System.Drawing.Color.White
        Me.lbMesa.Location = New System.Drawing.Point(64, 139)
        Me.lbMesa.Name = "lbMesa"
        Me.lbMesa.Size = New System.Drawing.Size(73, 23)
        Me.lbMesa.TabIndex = 90
        Me.lbMesa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btPagarSeparado
        '
        Me.btPagarSeparado.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btPagarSeparado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btPagarSeparado.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btPagarSeparado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btPagarSeparado.Location = New System.Drawing.Point(486, 275)
        Me.btPagarSeparado.Name = "btPagarSeparado"
        Me.btPagarSeparado.Size = New System.Drawing.Size(277, 46)
        Me.btPagarSeparado.TabIndex = 91
        Me.btPagarSeparado.Text = "PAGAR POR SEPARADO"
        Me.btPagarSeparado.UseVisualStyleBackColor = False
        '
        'lbSaldoTransferido
        '
        Me.lbSaldoTransferido.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lbSaldoTransferido.ForeColor = System.Drawing.Color.Yellow
        Me.lbSaldoTransferido.Location = New System.Drawing.Point(12, 383)
        Me.lbSaldoTransferido.Name = "lbSaldoTransferido"
        Me.lbSaldoTransferido.Size = New System.Drawing.Size(446, 56)
        Me.lbSaldoTransferido.TabIndex = 92
        Me.lbSaldoTransferido.Text = "El importe en Mibelor + Tarjetas Regalo + Saldo de Cliente es mayor que el impo" & _
            "rte del ticket. El cambio se" & _
            "rá transferido automáticamente al saldo del cliente"
        Me.lbSaldoTransferido.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbSaldoTransferido.Visible = False
        '
        'TecladoNumerico1
        '
        Me.TecladoNumerico1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TecladoNumerico1.BackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(8, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.TecladoNumerico1.Location = New System.Drawing.Point(112, 477)
        Me.TecladoNumerico1.Name = "TecladoNumerico1"
        Me.TecladoNumerico1.Size = New System.Drawing.Size(252, 196)
        Me.TecladoNumerico1.TabIndex = 78
        '
        'btDivision
        '
        Me.btDivision.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btDivision.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btDivision.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btDivision.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btDivision.Location = New System.Drawing.Point(486, 328)
        Me.btDivision.Name = "btDivision"
        Me.btDivision.Size = New System.Drawing.Size(277, 45)
        Me.btDivision.TabIndex = 93
        Me.btDivision.Text = "DIVISIÓN MANUAL"
        Me.btDivision.UseVisualStyleBackColor = False
        '
        'frmCuenta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.btDivision)
        Me.Controls.Add(Me.lbSaldoTransferido)
        Me.Controls.Add(Me.btPagarSeparado)
        Me.Controls.Add(Me.lbMesa)
        Me.Controls.Add(Me.Etiqueta9)
        Me.Controls.Add(Me.Etiqueta8)
        Me.Controls.Add(Me.lbNombreCliente)
        Me.Controls.Add(Me.Agrupador1)
        Me.Controls.Add(Me.btDividirPago)
        Me.Controls.Add(Me.cboMediosPago)
        Me.Controls.Add(Me.Etiqueta1)
        Me.Controls.Add(Me.btClose)
        Me.Controls.Add(Me.TecladoNumerico1)
        Me.Controls.Add(Me.txtCambio)
        Me.Controls.Add(Me.txtEntregado)
        Me.Controls.Add(Me.txtTotal)
        Me.Controls.Add(Me.txtOtrosPagos)
        Me.Controls.Add(Me.EtiquetaConFondo5)
        Me.Controls.Add(Me.EtiquetaConFondo4)
        Me.Controls.Add(Me.EtiquetaConFondo3)
        Me.Controls.Add(Me.EtiquetaConFondo2)
        Me.Controls.Add(Me.btCobrar)
        Me.Controls.Add(Me.btImprimirFactura)
        Me.Controls.Add(Me.btImprimirCuenta)
        Me.Controls.Add(Me.Cabecera)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmCuenta"
        Me.Text = "Cuenta"
        Me.Agrupador1.ResumeLayout(False)
        Me.Agrupador1.PerformLayout()
        Me.pnlCuponDescuento.ResumeLayout(False)
        Me.pnlCuponDescuento.PerformLayout()
        Me.pnlTarjetaRegalo.ResumeLayout(False)
        Me.pnlTarjetaRegalo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Cabecera As MisControles.CabeceraTPV
    Friend WithEvents btImprimirCuenta As MisControles.BotonAzul
    Friend WithEvents btImprimirFactura As MisControles.BotonAzul
    Friend WithEvents btCobrar As MisControles.BotonAzul
    Friend WithEvents EtiquetaConFondo2 As MisControles.EtiquetaConFondo
    Friend WithEvents EtiquetaConFondo3 As MisControles.EtiquetaConFondo
    Friend WithEvents EtiquetaConFondo4 As MisControles.EtiquetaConFondo
    Friend WithEvents EtiquetaConFondo5 As MisControles.EtiquetaConFondo
    Friend WithEvents txtOtrosPagos As MisControles.CajaTexto
    Friend WithEvents txtTotal As MisControles.CajaTexto
    Friend WithEvents txtEntregado As MisControles.CajaTexto
    Friend WithEvents txtCambio As MisControles.CajaTexto
    Friend WithEvents TecladoNumerico1 As TecladoNumerico.TecladoNumerico
    Friend WithEvents btClose As MisControles.BotonAzul
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents cboMediosPago As MisControles.Combo
    Friend WithEvents btDividirPago As MisControles.BotonAzul
    Friend WithEvents Agrupador1 As MisControles.Agrupador
    Friend WithEvents cboMibelor As MisControles.Combo
    Friend WithEvents Etiqueta5 As MisControles.Etiqueta
    Friend WithEvents Etiqueta6 As MisControles.Etiqueta
    Friend WithEvents Etiqueta4 As MisControles.Etiqueta
    Friend WithEvents txtTarjetaRegalo As MisControles.CajaTexto
    Friend WithEvents Etiqueta3 As MisControles.Etiqueta
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents txtSaldoCliente As MisControles.CajaTexto
    Friend WithEvents Etiqueta7 As MisControles.Etiqueta
    Friend WithEvents Etiqueta8 As MisControles.Etiqueta
    Friend WithEvents lbNombreCliente As System.Windows.Forms.Label
    Friend WithEvents Etiqueta9 As MisControles.Etiqueta
    Friend WithEvents lbMesa As System.Windows.Forms.Label
    Friend WithEvents btPagarSeparado As MisControles.BotonAzul
    Friend WithEvents lbSaldoTransferido As MisControles.Etiqueta
    Friend WithEvents Etiqueta10 As MisControles.Etiqueta
    Friend WithEvents btDivision As MisControles.BotonAzul
    Friend WithEvents pnlCuponDescuento As System.Windows.Forms.Panel
    Friend WithEvents pnlTarjetaRegalo As System.Windows.Forms.Panel
    Friend WithEvents cboCuponDescuento As MisControles.Combo
End Class
