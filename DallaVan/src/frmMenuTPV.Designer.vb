<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuTPV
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
        Me.Etiqueta11 = New MisControles.Etiqueta()
        Me.Etiqueta10 = New MisControles.Etiqueta()
        Me.EtiquetaConFondo4 = New MisControles.EtiquetaConFondo()
        Me.EtiquetaConFondo5 = New MisControles.EtiquetaConFondo()
        Me.EtiquetaConFondo3 = New MisControles.EtiquetaConFondo()
        Me.EtiquetaConFondo2 = New MisControles.EtiquetaConFondo()
        Me.EtiquetaConFondo1 = New MisControles.EtiquetaConFondo()
        Me.Etiqueta9 = New MisControles.Etiqueta()
        Me.Etiqueta8 = New MisControles.Etiqueta()
        Me.Etiqueta7 = New MisControles.Etiqueta()
        Me.Etiqueta5 = New MisControles.Etiqueta()
        Me.Etiqueta6 = New MisControles.Etiqueta()
        Me.Etiqueta4 = New MisControles.Etiqueta()
        Me.Etiqueta3 = New MisControles.Etiqueta()
        Me.btTraspasarMesa = New MisControles.BotonAzul()
        Me.btDesbloquear = New MisControles.BotonAzul()
        Me.btUnirMesas = New MisControles.BotonAzul()
        Me.btVerReservas = New MisControles.BotonAzul()
        Me.btDividirMesa = New MisControles.BotonAzul()
        Me.btMesaDisponible = New MisControles.BotonAzul()
        Me.lbInfoExtra = New MisControles.Etiqueta()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.btTPVTicket = New MisControles.BotonAzul()
        Me.lbZonaTarifa = New MisControles.Etiqueta()
        Me.btComandas = New MisControles.BotonAzul()
        Me.cboZonas = New MisControles.Combo()
        Me.Imagen7 = New MisControles.Imagen()
        Me.Imagen4 = New MisControles.Imagen()
        Me.Imagen5 = New MisControles.Imagen()
        Me.Imagen6 = New MisControles.Imagen()
        Me.Imagen3 = New MisControles.Imagen()
        Me.Imagen2 = New MisControles.Imagen()
        Me.Imagen1 = New MisControles.Imagen()
        Me.Zona = New MisControles.PanelContenedor()
        Me.Cabecera = New MisControles.CabeceraTPV()
        Me.btPlanos = New MisControles.BotonAzul()
        Me.btFranjaHoraria = New MisControles.BotonAzul()
        CType(Me.Imagen7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Etiqueta11
        '
        Me.Etiqueta11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta11.AutoSize = True
        Me.Etiqueta11.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Etiqueta11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta11.Location = New System.Drawing.Point(904, 520)
        Me.Etiqueta11.Name = "Etiqueta11"
        Me.Etiqueta11.Size = New System.Drawing.Size(103, 15)
        Me.Etiqueta11.TabIndex = 37
        Me.Etiqueta11.Text = "Estado comandas:"
        '
        'Etiqueta10
        '
        Me.Etiqueta10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta10.AutoSize = True
        Me.Etiqueta10.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Etiqueta10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta10.Location = New System.Drawing.Point(797, 520)
        Me.Etiqueta10.Name = "Etiqueta10"
        Me.Etiqueta10.Size = New System.Drawing.Size(81, 15)
        Me.Etiqueta10.TabIndex = 36
        Me.Etiqueta10.Text = "Estado mesas:"
        '
        'EtiquetaConFondo4
        '
        Me.EtiquetaConFondo4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtiquetaConFondo4.BackColor = System.Drawing.Color.Silver
        Me.EtiquetaConFondo4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiquetaConFondo4.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.EtiquetaConFondo4.ForeColor = System.Drawing.Color.Black
        Me.EtiquetaConFondo4.Location = New System.Drawing.Point(801, 652)
        Me.EtiquetaConFondo4.Name = "EtiquetaConFondo4"
        Me.EtiquetaConFondo4.Size = New System.Drawing.Size(89, 23)
        Me.EtiquetaConFondo4.TabIndex = 35
        Me.EtiquetaConFondo4.Text = "Finalizada"
        Me.EtiquetaConFondo4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiquetaConFondo5
        '
        Me.EtiquetaConFondo5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtiquetaConFondo5.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EtiquetaConFondo5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiquetaConFondo5.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.EtiquetaConFondo5.ForeColor = System.Drawing.Color.White
        Me.EtiquetaConFondo5.Location = New System.Drawing.Point(801, 624)
        Me.EtiquetaConFondo5.Name = "EtiquetaConFondo5"
        Me.EtiquetaConFondo5.Size = New System.Drawing.Size(89, 23)
        Me.EtiquetaConFondo5.TabIndex = 34
        Me.EtiquetaConFondo5.Text = "Cuenta Pedida"
        Me.EtiquetaConFondo5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiquetaConFondo3
        '
        Me.EtiquetaConFondo3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtiquetaConFondo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.EtiquetaConFondo3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiquetaConFondo3.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.EtiquetaConFondo3.ForeColor = System.Drawing.Color.Black
        Me.EtiquetaConFondo3.Location = New System.Drawing.Point(801, 596)
        Me.EtiquetaConFondo3.Name = "EtiquetaConFondo3"
        Me.EtiquetaConFondo3.Size = New System.Drawing.Size(89, 23)
        Me.EtiquetaConFondo3.TabIndex = 33
        Me.EtiquetaConFondo3.Text = "Sentados mesa"
        Me.EtiquetaConFondo3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiquetaConFondo2
        '
        Me.EtiquetaConFondo2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtiquetaConFondo2.BackColor = System.Drawing.Color.Green
        Me.EtiquetaConFondo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiquetaConFondo2.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.EtiquetaConFondo2.ForeColor = System.Drawing.Color.White
        Me.EtiquetaConFondo2.Location = New System.Drawing.Point(801, 568)
        Me.EtiquetaConFondo2.Name = "EtiquetaConFondo2"
        Me.EtiquetaConFondo2.Size = New System.Drawing.Size(89, 23)
        Me.EtiquetaConFondo2.TabIndex = 32
        Me.EtiquetaConFondo2.Text = "Disponible"
        Me.EtiquetaConFondo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiquetaConFondo1
        '
        Me.EtiquetaConFondo1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtiquetaConFondo1.BackColor = System.Drawing.Color.Red
        Me.EtiquetaConFondo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiquetaConFondo1.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.EtiquetaConFondo1.ForeColor = System.Drawing.Color.White
        Me.EtiquetaConFondo1.Location = New System.Drawing.Point(801, 540)
        Me.EtiquetaConFondo1.Name = "EtiquetaConFondo1"
        Me.EtiquetaConFondo1.Size = New System.Drawing.Size(89, 23)
        Me.EtiquetaConFondo1.TabIndex = 31
        Me.EtiquetaConFondo1.Text = "Reservada"
        Me.EtiquetaConFondo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Etiqueta9
        '
        Me.Etiqueta9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta9.AutoSize = True
        Me.Etiqueta9.Font = New System.Drawing.Font("Segoe UI", 7.0!)
        Me.Etiqueta9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta9.Location = New System.Drawing.Point(921, 660)
        Me.Etiqueta9.Name = "Etiqueta9"
        Me.Etiqueta9.Size = New System.Drawing.Size(61, 12)
        Me.Etiqueta9.TabIndex = 30
        Me.Etiqueta9.Text = "Todo servido"
        '
        'Etiqueta8
        '
        Me.Etiqueta8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta8.AutoSize = True
        Me.Etiqueta8.Font = New System.Drawing.Font("Segoe UI", 7.0!)
        Me.Etiqueta8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta8.Location = New System.Drawing.Point(921, 640)
        Me.Etiqueta8.Name = "Etiqueta8"
        Me.Etiqueta8.Size = New System.Drawing.Size(88, 12)
        Me.Etiqueta8.TabIndex = 29
        Me.Etiqueta8.Text = "Pedido listo cocina"
        '
        'Etiqueta7
        '
        Me.Etiqueta7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta7.AutoSize = True
        Me.Etiqueta7.Font = New System.Drawing.Font("Segoe UI", 7.0!)
        Me.Etiqueta7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta7.Location = New System.Drawing.Point(921, 620)
        Me.Etiqueta7.Name = "Etiqueta7"
        Me.Etiqueta7.Size = New System.Drawing.Size(83, 12)
        Me.Etiqueta7.TabIndex = 28
        Me.Etiqueta7.Text = "Pendiente Postres"
        '
        'Etiqueta5
        '
        Me.Etiqueta5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta5.AutoSize = True
        Me.Etiqueta5.Font = New System.Drawing.Font("Segoe UI", 7.0!)
        Me.Etiqueta5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta5.Location = New System.Drawing.Point(921, 600)
        Me.Etiqueta5.Name = "Etiqueta5"
        Me.Etiqueta5.Size = New System.Drawing.Size(96, 12)
        Me.Etiqueta5.TabIndex = 27
        Me.Etiqueta5.Text = "Pendiente Segundos"
        '
        'Etiqueta6
        '
        Me.Etiqueta6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta6.AutoSize = True
        Me.Etiqueta6.Font = New System.Drawing.Font("Segoe UI", 7.0!)
        Me.Etiqueta6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta6.Location = New System.Drawing.Point(921, 580)
        Me.Etiqueta6.Name = "Etiqueta6"
        Me.Etiqueta6.Size = New System.Drawing.Size(90, 12)
        Me.Etiqueta6.TabIndex = 26
        Me.Etiqueta6.Text = "Pendiente Primeros"
        '
        'Etiqueta4
        '
        Me.Etiqueta4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta4.AutoSize = True
        Me.Etiqueta4.Font = New System.Drawing.Font("Segoe UI", 7.0!)
        Me.Etiqueta4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta4.Location = New System.Drawing.Point(921, 560)
        Me.Etiqueta4.Name = "Etiqueta4"
        Me.Etiqueta4.Size = New System.Drawing.Size(92, 12)
        Me.Etiqueta4.TabIndex = 25
        Me.Etiqueta4.Text = "Pendiente Entrantes"
        '
        'Etiqueta3
        '
        Me.Etiqueta3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta3.AutoSize = True
        Me.Etiqueta3.Font = New System.Drawing.Font("Segoe UI", 7.0!)
        Me.Etiqueta3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta3.Location = New System.Drawing.Point(921, 540)
        Me.Etiqueta3.Name = "Etiqueta3"
        Me.Etiqueta3.Size = New System.Drawing.Size(86, 12)
        Me.Etiqueta3.TabIndex = 24
        Me.Etiqueta3.Text = "Pendiente Bebidas"
        '
        'btTraspasarMesa
        '
        Me.btTraspasarMesa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btTraspasarMesa.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btTraspasarMesa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btTraspasarMesa.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btTraspasarMesa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btTraspasarMesa.Location = New System.Drawing.Point(909, 348)
        Me.btTraspasarMesa.Name = "btTraspasarMesa"
        Me.btTraspasarMesa.Size = New System.Drawing.Size(104, 53)
        Me.btTraspasarMesa.TabIndex = 16
        Me.btTraspasarMesa.Text = "Traspasar mesa"
        Me.btTraspasarMesa.UseVisualStyleBackColor = False
        '
        'btDesbloquear
        '
        Me.btDesbloquear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btDesbloquear.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btDesbloquear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btDesbloquear.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btDesbloquear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btDesbloquear.Location = New System.Drawing.Point(800, 348)
        Me.btDesbloquear.Name = "btDesbloquear"
        Me.btDesbloquear.Size = New System.Drawing.Size(104, 53)
        Me.btDesbloquear.TabIndex = 15
        Me.btDesbloquear.Text = "Desbloquear mesa"
        Me.btDesbloquear.UseVisualStyleBackColor = False
        '
        'btUnirMesas
        '
        Me.btUnirMesas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btUnirMesas.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btUnirMesas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btUnirMesas.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btUnirMesas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btUnirMesas.Location = New System.Drawing.Point(909, 290)
        Me.btUnirMesas.Name = "btUnirMesas"
        Me.btUnirMesas.Size = New System.Drawing.Size(104, 53)
        Me.btUnirMesas.TabIndex = 14
        Me.btUnirMesas.Text = "Unir mesas"
        Me.btUnirMesas.UseVisualStyleBackColor = False
        '
        'btVerReservas
        '
        Me.btVerReservas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btVerReservas.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btVerReservas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btVerReservas.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btVerReservas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btVerReservas.Location = New System.Drawing.Point(800, 290)
        Me.btVerReservas.Name = "btVerReservas"
        Me.btVerReservas.Size = New System.Drawing.Size(104, 53)
        Me.btVerReservas.TabIndex = 13
        Me.btVerReservas.Text = "Ver reservas"
        Me.btVerReservas.UseVisualStyleBackColor = False
        '
        'btDividirMesa
        '
        Me.btDividirMesa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btDividirMesa.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btDividirMesa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btDividirMesa.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btDividirMesa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btDividirMesa.Location = New System.Drawing.Point(909, 232)
        Me.btDividirMesa.Name = "btDividirMesa"
        Me.btDividirMesa.Size = New System.Drawing.Size(104, 53)
        Me.btDividirMesa.TabIndex = 12
        Me.btDividirMesa.Text = "Dividir mesa"
        Me.btDividirMesa.UseVisualStyleBackColor = False
        '
        'btMesaDisponible
        '
        Me.btMesaDisponible.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btMesaDisponible.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btMesaDisponible.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btMesaDisponible.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btMesaDisponible.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btMesaDisponible.Location = New System.Drawing.Point(800, 232)
        Me.btMesaDisponible.Name = "btMesaDisponible"
        Me.btMesaDisponible.Size = New System.Drawing.Size(104, 53)
        Me.btMesaDisponible.TabIndex = 11
        Me.btMesaDisponible.Text = "Pasar a disponible"
        Me.btMesaDisponible.UseVisualStyleBackColor = False
        '
        'lbInfoExtra
        '
        Me.lbInfoExtra.AutoSize = True
        Me.lbInfoExtra.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbInfoExtra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbInfoExtra.Location = New System.Drawing.Point(160, 156)
        Me.lbInfoExtra.Name = "lbInfoExtra"
        Me.lbInfoExtra.Size = New System.Drawing.Size(533, 21)
        Me.lbInfoExtra.TabIndex = 10
        Me.lbInfoExtra.Text = "Tarifa: X    Comensales: XXX    Franja Horaria: (desactivado para esta versió" & _
    "n)"
        '
        'Etiqueta2
        '
        Me.Etiqueta2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(797, 156)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(48, 21)
        Me.Etiqueta2.TabIndex = 9
        Me.Etiqueta2.Text = "Zona:"
        '
        'btTPVTicket
        '
        Me.btTPVTicket.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btTPVTicket.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btTPVTicket.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btTPVTicket.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btTPVTicket.Location = New System.Drawing.Point(12, 139)
        Me.btTPVTicket.Name = "btTPVTicket"
        Me.btTPVTicket.Size = New System.Drawing.Size(129, 35)
        Me.btTPVTicket.TabIndex = 8
        Me.btTPVTicket.Text = "TPV Ticket"
        Me.btTPVTicket.UseVisualStyleBackColor = False
        '
        'lbZonaTarifa
        '
        Me.lbZonaTarifa.AutoSize = True
        Me.lbZonaTarifa.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbZonaTarifa.ForeColor = System.Drawing.Color.White
        Me.lbZonaTarifa.Location = New System.Drawing.Point(160, 135)
        Me.lbZonaTarifa.Name = "lbZonaTarifa"
        Me.lbZonaTarifa.Size = New System.Drawing.Size(222, 21)
        Me.lbZonaTarifa.TabIndex = 6
        Me.lbZonaTarifa.Text = "Zona: XXXXXX    Plano: XXXXXX"
        '
        'btComandas
        '
        Me.btComandas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btComandas.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btComandas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btComandas.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btComandas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btComandas.Location = New System.Drawing.Point(801, 686)
        Me.btComandas.Name = "btComandas"
        Me.btComandas.Size = New System.Drawing.Size(211, 31)
        Me.btComandas.TabIndex = 4
        Me.btComandas.Text = "Historial de comandas"
        Me.btComandas.UseVisualStyleBackColor = False
        '
        'cboZonas
        '
        Me.cboZonas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboZonas.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboZonas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZonas.DropDownWidth = 783
        Me.cboZonas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboZonas.Font = New System.Drawing.Font("Segoe UI", 20.0!)
        Me.cboZonas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboZonas.FormattingEnabled = True
        Me.cboZonas.Location = New System.Drawing.Point(801, 180)
        Me.cboZonas.Name = "cboZonas"
        Me.cboZonas.Size = New System.Drawing.Size(211, 45)
        Me.cboZonas.TabIndex = 3
        '
        'Imagen7
        '
        Me.Imagen7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Imagen7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen7.Image = My.Resources.Resources.Bola_roja
        Me.Imagen7.Location = New System.Drawing.Point(908, 621)
        Me.Imagen7.Name = "Imagen7"
        Me.Imagen7.Size = New System.Drawing.Size(12, 12)
        Me.Imagen7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen7.TabIndex = 23
        Me.Imagen7.TabStop = False
        '
        'Imagen4
        '
        Me.Imagen4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Imagen4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen4.Image = My.Resources.Resources.Bola_amarilla
        Me.Imagen4.Location = New System.Drawing.Point(908, 641)
        Me.Imagen4.Name = "Imagen4"
        Me.Imagen4.Size = New System.Drawing.Size(12, 12)
        Me.Imagen4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen4.TabIndex = 22
        Me.Imagen4.TabStop = False
        '
        'Imagen5
        '
        Me.Imagen5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Imagen5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen5.Image = My.Resources.Resources.Bola_naranja
        Me.Imagen5.Location = New System.Drawing.Point(908, 581)
        Me.Imagen5.Name = "Imagen5"
        Me.Imagen5.Size = New System.Drawing.Size(12, 12)
        Me.Imagen5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen5.TabIndex = 21
        Me.Imagen5.TabStop = False
        '
        'Imagen6
        '
        Me.Imagen6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Imagen6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen6.Image = My.Resources.Resources.Bola_azul
        Me.Imagen6.Location = New System.Drawing.Point(908, 601)
        Me.Imagen6.Name = "Imagen6"
        Me.Imagen6.Size = New System.Drawing.Size(12, 12)
        Me.Imagen6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen6.TabIndex = 20
        Me.Imagen6.TabStop = False
        '
        'Imagen3
        '
        Me.Imagen3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Imagen3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen3.Image = My.Resources.Resources.Bola_verde
        Me.Imagen3.Location = New System.Drawing.Point(908, 661)
        Me.Imagen3.Name = "Imagen3"
        Me.Imagen3.Size = New System.Drawing.Size(12, 12)
        Me.Imagen3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen3.TabIndex = 19
        Me.Imagen3.TabStop = False
        '
        'Imagen2
        '
        Me.Imagen2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Imagen2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen2.Image = My.Resources.Resources.Bola_blanca
        Me.Imagen2.Location = New System.Drawing.Point(908, 541)
        Me.Imagen2.Name = "Imagen2"
        Me.Imagen2.Size = New System.Drawing.Size(12, 12)
        Me.Imagen2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen2.TabIndex = 18
        Me.Imagen2.TabStop = False
        '
        'Imagen1
        '
        Me.Imagen1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Imagen1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen1.Image = My.Resources.Resources.Bola_celeste
        Me.Imagen1.Location = New System.Drawing.Point(908, 561)
        Me.Imagen1.Name = "Imagen1"
        Me.Imagen1.Size = New System.Drawing.Size(12, 12)
        Me.Imagen1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen1.TabIndex = 17
        Me.Imagen1.TabStop = False
        '
        'Zona
        '
        Me.Zona.Aforo = 0
        Me.Zona.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Zona.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Zona.Location = New System.Drawing.Point(12, 180)
        Me.Zona.Name = "Zona"
        Me.Zona.Size = New System.Drawing.Size(783, 536)
        Me.Zona.TabIndex = 5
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
        Me.Cabecera.TabIndex = 0
        '
        'btPlanos
        '
        Me.btPlanos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btPlanos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btPlanos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btPlanos.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btPlanos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btPlanos.Image = My.Resources.Resources.edit
        Me.btPlanos.Location = New System.Drawing.Point(978, 139)
        Me.btPlanos.Name = "btPlanos"
        Me.btPlanos.Size = New System.Drawing.Size(35, 35)
        Me.btPlanos.TabIndex = 38
        Me.btPlanos.UseVisualStyleBackColor = False
        '
        'btFranjaHoraria
        '
        Me.btFranjaHoraria.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btFranjaHoraria.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btFranjaHoraria.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btFranjaHoraria.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btFranjaHoraria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btFranjaHoraria.Location = New System.Drawing.Point(800, 406)
        Me.btFranjaHoraria.Name = "btFranjaHoraria"
        Me.btFranjaHoraria.Size = New System.Drawing.Size(213, 32)
        Me.btFranjaHoraria.TabIndex = 39
        Me.btFranjaHoraria.Text = "Franja Horaria"
        Me.btFranjaHoraria.UseVisualStyleBackColor = False
        '
        'frmMenuTPV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.btFranjaHoraria)
        Me.Controls.Add(Me.btPlanos)
        Me.Controls.Add(Me.Etiqueta2)
        Me.Controls.Add(Me.Etiqueta11)
        Me.Controls.Add(Me.Etiqueta10)
        Me.Controls.Add(Me.EtiquetaConFondo4)
        Me.Controls.Add(Me.EtiquetaConFondo5)
        Me.Controls.Add(Me.EtiquetaConFondo3)
        Me.Controls.Add(Me.EtiquetaConFondo2)
        Me.Controls.Add(Me.EtiquetaConFondo1)
        Me.Controls.Add(Me.Etiqueta9)
        Me.Controls.Add(Me.Etiqueta8)
        Me.Controls.Add(Me.Etiqueta7)
        Me.Controls.Add(Me.Etiqueta5)
        Me.Controls.Add(Me.Etiqueta6)
        Me.Controls.Add(Me.Etiqueta4)
        Me.Controls.Add(Me.Etiqueta3)
        Me.Controls.Add(Me.Imagen7)
        Me.Controls.Add(Me.Imagen4)
        Me.Controls.Add(Me.Imagen5)
        Me.Controls.Add(Me.Imagen6)
        Me.Controls.Add(Me.Imagen3)
        Me.Controls.Add(Me.Imagen2)
        Me.Controls.Add(Me.Imagen1)
        Me.Controls.Add(Me.btTraspasarMesa)
        Me.Controls.Add(Me.btDesbloquear)
        Me.Controls.Add(Me.btUnirMesas)
        Me.Controls.Add(Me.btVerReservas)
        Me.Controls.Add(Me.btDividirMesa)
        Me.Controls.Add(Me.btMesaDisponible)
        Me.Controls.Add(Me.lbInfoExtra)
        Me.Controls.Add(Me.btTPVTicket)
        Me.Controls.Add(Me.lbZonaTarifa)
        Me.Controls.Add(Me.Zona)
        Me.Controls.Add(Me.btComandas)
        Me.Controls.Add(Me.cboZonas)
        Me.Controls.Add(Me.Cabecera)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(3, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmMenuTPV"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Menú TPV"
        CType(Me.Imagen7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Cabecera As MisControles.CabeceraTPV
    Friend WithEvents cboZonas As MisControles.Combo
    Friend WithEvents btComandas As MisControles.BotonAzul
    Friend WithEvents Zona As MisControles.PanelContenedor
    Friend WithEvents lbZonaTarifa As MisControles.Etiqueta
    Friend WithEvents btTPVTicket As MisControles.BotonAzul
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents lbInfoExtra As MisControles.Etiqueta
    Friend WithEvents btMesaDisponible As MisControles.BotonAzul
    Friend WithEvents btDividirMesa As MisControles.BotonAzul
    Friend WithEvents btVerReservas As MisControles.BotonAzul
    Friend WithEvents btUnirMesas As MisControles.BotonAzul
    Friend WithEvents btDesbloquear As MisControles.BotonAzul
    Friend WithEvents btTraspasarMesa As MisControles.BotonAzul
    Friend WithEvents Imagen1 As MisControles.Imagen
    Friend WithEvents Imagen2 As MisControles.Imagen
    Friend WithEvents Imagen3 As MisControles.Imagen
    Friend WithEvents Imagen4 As MisControles.Imagen
    Friend WithEvents Imagen5 As MisControles.Imagen
    Friend WithEvents Imagen6 As MisControles.Imagen
    Friend WithEvents Imagen7 As MisControles.Imagen
    Friend WithEvents Etiqueta3 As MisControles.Etiqueta
    Friend WithEvents Etiqueta4 As MisControles.Etiqueta
    Friend WithEvents Etiqueta5 As MisControles.Etiqueta
    Friend WithEvents Etiqueta6 As MisControles.Etiqueta
    Friend WithEvents Etiqueta7 As MisControles.Etiqueta
    Friend WithEvents Etiqueta8 As MisControles.Etiqueta
    Friend WithEvents Etiqueta9 As MisControles.Etiqueta
    Friend WithEvents EtiquetaConFondo1 As MisControles.EtiquetaConFondo
    Friend WithEvents EtiquetaConFondo2 As MisControles.EtiquetaConFondo
    Friend WithEvents EtiquetaConFondo3 As MisControles.EtiquetaConFondo
    Friend WithEvents EtiquetaConFondo4 As MisControles.EtiquetaConFondo
    Friend WithEvents EtiquetaConFondo5 As MisControles.EtiquetaConFondo
    Friend WithEvents Etiqueta10 As MisControles.Etiqueta
    Friend WithEvents Etiqueta11 As MisControles.Etiqueta
    Friend WithEvents btPlanos As MisControles.BotonAzul
    Friend WithEvents btFranjaHoraria As MisControles.BotonAzul
End Class
