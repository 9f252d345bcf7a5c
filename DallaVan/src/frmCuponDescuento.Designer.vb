<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCuponDescuento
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
        Me.dtDesde = New System.Windows.Forms.DateTimePicker()
        Me.Etiqueta3 = New MisControles.Etiqueta()
        Me.dtHasta = New System.Windows.Forms.DateTimePicker()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.cboPorcentaje = New MisControles.Combo()
        Me.btnGuardar = New MisControles.BotonAzul()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.txtEuros = New MisControles.CajaTexto()
        Me.Etiqueta5 = New MisControles.Etiqueta()
        Me.txtCanjeados = New MisControles.CajaTexto()
        Me.lbCosteActual = New MisControles.Etiqueta()
        Me.lbCosteMaximo = New MisControles.Etiqueta()
        Me.Etiqueta6 = New MisControles.Etiqueta()
        Me.txtEmitidos = New MisControles.CajaTexto()
        Me.Etiqueta9 = New MisControles.Etiqueta()
        Me.chkSabado = New MisControles.Tick()
        Me.chkViernes = New MisControles.Tick()
        Me.chkJueves = New MisControles.Tick()
        Me.chkMiercoles = New MisControles.Tick()
        Me.chkMartes = New MisControles.Tick()
        Me.chkLunes = New MisControles.Tick()
        Me.Etiqueta10 = New MisControles.Etiqueta()
        Me.Etiqueta11 = New MisControles.Etiqueta()
        Me.txtNota = New MisControles.CajaTextoGrande()
        Me.chkDomingo = New MisControles.Tick()
        Me.Etiqueta4 = New MisControles.Etiqueta()
        Me.Etiqueta12 = New MisControles.Etiqueta()
        Me.cboSerieDesde = New MisControles.Combo()
        Me.cboSerieHasta = New MisControles.Combo()
        Me.txtCosteMaximo = New MisControles.CajaTexto()
        Me.txtCosteActual = New MisControles.CajaTexto()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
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
        'dtDesde
        '
        Me.dtDesde.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtDesde.CalendarFont = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtDesde.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dtDesde.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dtDesde.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dtDesde.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde.Location = New System.Drawing.Point(0, 22)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(147, 31)
        Me.dtDesde.TabIndex = 28
        '
        'Etiqueta3
        '
        Me.Etiqueta3.AutoSize = True
        Me.Etiqueta3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta3.Location = New System.Drawing.Point(-5, -2)
        Me.Etiqueta3.Name = "Etiqueta3"
        Me.Etiqueta3.Size = New System.Drawing.Size(50, 21)
        Me.Etiqueta3.TabIndex = 27
        Me.Etiqueta3.Text = "hasta:"
        '
        'dtHasta
        '
        Me.dtHasta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtHasta.CalendarFont = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtHasta.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dtHasta.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dtHasta.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dtHasta.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta.Location = New System.Drawing.Point(-1, 22)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(147, 31)
        Me.dtHasta.TabIndex = 26
        '
        'Etiqueta2
        '
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(-4, -2)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(101, 21)
        Me.Etiqueta2.TabIndex = 25
        Me.Etiqueta2.Text = "Válido desde:"
        '
        'Etiqueta1
        '
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(-4, 56)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(110, 21)
        Me.Etiqueta1.TabIndex = 30
        Me.Etiqueta1.Text = "Descuento (%)"
        '
        'cboPorcentaje
        '
        Me.cboPorcentaje.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPorcentaje.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboPorcentaje.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPorcentaje.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPorcentaje.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboPorcentaje.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboPorcentaje.FormattingEnabled = True
        Me.cboPorcentaje.Location = New System.Drawing.Point(0, 80)
        Me.cboPorcentaje.Name = "cboPorcentaje"
        Me.cboPorcentaje.Size = New System.Drawing.Size(147, 33)
        Me.cboPorcentaje.TabIndex = 31
        '
        'btnGuardar
        '
        Me.btnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGuardar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnGuardar.Location = New System.Drawing.Point(707, 429)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(296, 35)
        Me.btnGuardar.TabIndex = 34
        Me.btnGuardar.Text = "Guardar promoción"
        Me.btnGuardar.UseVisualStyleBackColor = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(23, 154)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dtDesde)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Etiqueta2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Etiqueta1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cboPorcentaje)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtEuros)
        Me.SplitContainer1.Panel2.Controls.Add(Me.dtHasta)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Etiqueta5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Etiqueta3)
        Me.SplitContainer1.Size = New System.Drawing.Size(300, 123)
        Me.SplitContainer1.SplitterDistance = 150
        Me.SplitContainer1.TabIndex = 35
        '
        'txtEuros
        '
        Me.txtEuros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEuros.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtEuros.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEuros.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtEuros.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtEuros.Location = New System.Drawing.Point(2, 80)
        Me.txtEuros.Margin = New System.Windows.Forms.Padding(6)
        Me.txtEuros.Name = "txtEuros"
        Me.txtEuros.Size = New System.Drawing.Size(144, 33)
        Me.txtEuros.TabIndex = 37
        Me.txtEuros.Tag = "Numbers"
        '
        'Etiqueta5
        '
        Me.Etiqueta5.AutoSize = True
        Me.Etiqueta5.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta5.Location = New System.Drawing.Point(-5, 56)
        Me.Etiqueta5.Name = "Etiqueta5"
        Me.Etiqueta5.Size = New System.Drawing.Size(106, 21)
        Me.Etiqueta5.TabIndex = 36
        Me.Etiqueta5.Text = "Descuento (€)"
        '
        'txtCanjeados
        '
        Me.txtCanjeados.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCanjeados.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtCanjeados.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCanjeados.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtCanjeados.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtCanjeados.Location = New System.Drawing.Point(858, 242)
        Me.txtCanjeados.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCanjeados.Name = "txtCanjeados"
        Me.txtCanjeados.ReadOnly = True
        Me.txtCanjeados.Size = New System.Drawing.Size(121, 33)
        Me.txtCanjeados.TabIndex = 63
        Me.txtCanjeados.Tag = "Numbers"
        Me.txtCanjeados.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbCosteActual
        '
        Me.lbCosteActual.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbCosteActual.AutoSize = True
        Me.lbCosteActual.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbCosteActual.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbCosteActual.Location = New System.Drawing.Point(854, 281)
        Me.lbCosteActual.Name = "lbCosteActual"
        Me.lbCosteActual.Size = New System.Drawing.Size(94, 21)
        Me.lbCosteActual.TabIndex = 62
        Me.lbCosteActual.Text = "Coste actual"
        Me.lbCosteActual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbCosteMaximo
        '
        Me.lbCosteMaximo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbCosteMaximo.AutoSize = True
        Me.lbCosteMaximo.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbCosteMaximo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbCosteMaximo.Location = New System.Drawing.Point(703, 281)
        Me.lbCosteMaximo.Name = "lbCosteMaximo"
        Me.lbCosteMaximo.Size = New System.Drawing.Size(109, 21)
        Me.lbCosteMaximo.TabIndex = 61
        Me.lbCosteMaximo.Text = "Coste máximo"
        Me.lbCosteMaximo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Etiqueta6
        '
        Me.Etiqueta6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta6.AutoSize = True
        Me.Etiqueta6.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta6.Location = New System.Drawing.Point(854, 215)
        Me.Etiqueta6.Name = "Etiqueta6"
        Me.Etiqueta6.Size = New System.Drawing.Size(144, 21)
        Me.Etiqueta6.TabIndex = 60
        Me.Etiqueta6.Text = "Cupones canjeados"
        Me.Etiqueta6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmitidos
        '
        Me.txtEmitidos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmitidos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtEmitidos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEmitidos.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtEmitidos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtEmitidos.Location = New System.Drawing.Point(707, 242)
        Me.txtEmitidos.Margin = New System.Windows.Forms.Padding(6)
        Me.txtEmitidos.Name = "txtEmitidos"
        Me.txtEmitidos.ReadOnly = True
        Me.txtEmitidos.Size = New System.Drawing.Size(121, 33)
        Me.txtEmitidos.TabIndex = 59
        Me.txtEmitidos.Tag = "Numbers"
        Me.txtEmitidos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Etiqueta9
        '
        Me.Etiqueta9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta9.AutoSize = True
        Me.Etiqueta9.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta9.Location = New System.Drawing.Point(703, 215)
        Me.Etiqueta9.Name = "Etiqueta9"
        Me.Etiqueta9.Size = New System.Drawing.Size(135, 21)
        Me.Etiqueta9.TabIndex = 58
        Me.Etiqueta9.Text = "Cupones emitidos"
        '
        'chkSabado
        '
        Me.chkSabado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSabado.AutoSize = True
        Me.chkSabado.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.chkSabado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkSabado.Location = New System.Drawing.Point(931, 178)
        Me.chkSabado.Name = "chkSabado"
        Me.chkSabado.Size = New System.Drawing.Size(38, 25)
        Me.chkSabado.TabIndex = 57
        Me.chkSabado.Text = "S"
        Me.chkSabado.UseVisualStyleBackColor = True
        '
        'chkViernes
        '
        Me.chkViernes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkViernes.AutoSize = True
        Me.chkViernes.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.chkViernes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkViernes.Location = New System.Drawing.Point(886, 178)
        Me.chkViernes.Name = "chkViernes"
        Me.chkViernes.Size = New System.Drawing.Size(39, 25)
        Me.chkViernes.TabIndex = 56
        Me.chkViernes.Text = "V"
        Me.chkViernes.UseVisualStyleBackColor = True
        '
        'chkJueves
        '
        Me.chkJueves.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkJueves.AutoSize = True
        Me.chkJueves.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.chkJueves.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkJueves.Location = New System.Drawing.Point(846, 178)
        Me.chkJueves.Name = "chkJueves"
        Me.chkJueves.Size = New System.Drawing.Size(35, 25)
        Me.chkJueves.TabIndex = 55
        Me.chkJueves.Text = "J"
        Me.chkJueves.UseVisualStyleBackColor = True
        '
        'chkMiercoles
        '
        Me.chkMiercoles.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkMiercoles.AutoSize = True
        Me.chkMiercoles.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.chkMiercoles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkMiercoles.Location = New System.Drawing.Point(799, 178)
        Me.chkMiercoles.Name = "chkMiercoles"
        Me.chkMiercoles.Size = New System.Drawing.Size(38, 25)
        Me.chkMiercoles.TabIndex = 54
        Me.chkMiercoles.Text = "X"
        Me.chkMiercoles.UseVisualStyleBackColor = True
        '
        'chkMartes
        '
        Me.chkMartes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkMartes.AutoSize = True
        Me.chkMartes.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.chkMartes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkMartes.Location = New System.Drawing.Point(750, 178)
        Me.chkMartes.Name = "chkMartes"
        Me.chkMartes.Size = New System.Drawing.Size(43, 25)
        Me.chkMartes.TabIndex = 53
        Me.chkMartes.Text = "M"
        Me.chkMartes.UseVisualStyleBackColor = True
        '
        'chkLunes
        '
        Me.chkLunes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkLunes.AutoSize = True
        Me.chkLunes.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.chkLunes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkLunes.Location = New System.Drawing.Point(707, 178)
        Me.chkLunes.Name = "chkLunes"
        Me.chkLunes.Size = New System.Drawing.Size(37, 25)
        Me.chkLunes.TabIndex = 52
        Me.chkLunes.Text = "L"
        Me.chkLunes.UseVisualStyleBackColor = True
        '
        'Etiqueta10
        '
        Me.Etiqueta10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta10.AutoSize = True
        Me.Etiqueta10.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta10.Location = New System.Drawing.Point(703, 154)
        Me.Etiqueta10.Name = "Etiqueta10"
        Me.Etiqueta10.Size = New System.Drawing.Size(43, 21)
        Me.Etiqueta10.TabIndex = 51
        Me.Etiqueta10.Text = "Días:"
        '
        'Etiqueta11
        '
        Me.Etiqueta11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta11.AutoSize = True
        Me.Etiqueta11.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta11.Location = New System.Drawing.Point(19, 388)
        Me.Etiqueta11.Name = "Etiqueta11"
        Me.Etiqueta11.Size = New System.Drawing.Size(51, 21)
        Me.Etiqueta11.TabIndex = 66
        Me.Etiqueta11.Text = "Notas"
        '
        'txtNota
        '
        Me.txtNota.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNota.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtNota.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNota.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtNota.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtNota.Location = New System.Drawing.Point(23, 412)
        Me.txtNota.Name = "txtNota"
        Me.txtNota.Size = New System.Drawing.Size(632, 52)
        Me.txtNota.TabIndex = 65
        Me.txtNota.Tag = "EMPTY"
        Me.txtNota.Text = ""
        '
        'chkDomingo
        '
        Me.chkDomingo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDomingo.AutoSize = True
        Me.chkDomingo.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.chkDomingo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkDomingo.Location = New System.Drawing.Point(973, 178)
        Me.chkDomingo.Name = "chkDomingo"
        Me.chkDomingo.Size = New System.Drawing.Size(40, 25)
        Me.chkDomingo.TabIndex = 67
        Me.chkDomingo.Text = "D"
        Me.chkDomingo.UseVisualStyleBackColor = True
        '
        'Etiqueta4
        '
        Me.Etiqueta4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta4.AutoSize = True
        Me.Etiqueta4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta4.Location = New System.Drawing.Point(704, 352)
        Me.Etiqueta4.Name = "Etiqueta4"
        Me.Etiqueta4.Size = New System.Drawing.Size(93, 21)
        Me.Etiqueta4.TabIndex = 68
        Me.Etiqueta4.Text = "Serie desde:"
        Me.Etiqueta4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Etiqueta12
        '
        Me.Etiqueta12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta12.AutoSize = True
        Me.Etiqueta12.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta12.Location = New System.Drawing.Point(854, 352)
        Me.Etiqueta12.Name = "Etiqueta12"
        Me.Etiqueta12.Size = New System.Drawing.Size(89, 21)
        Me.Etiqueta12.TabIndex = 69
        Me.Etiqueta12.Text = "Serie hasta:"
        Me.Etiqueta12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSerieDesde
        '
        Me.cboSerieDesde.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboSerieDesde.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboSerieDesde.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSerieDesde.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboSerieDesde.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboSerieDesde.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboSerieDesde.FormattingEnabled = True
        Me.cboSerieDesde.Location = New System.Drawing.Point(707, 376)
        Me.cboSerieDesde.Name = "cboSerieDesde"
        Me.cboSerieDesde.Size = New System.Drawing.Size(121, 33)
        Me.cboSerieDesde.TabIndex = 70
        '
        'cboSerieHasta
        '
        Me.cboSerieHasta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboSerieHasta.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboSerieHasta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSerieHasta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboSerieHasta.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboSerieHasta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboSerieHasta.FormattingEnabled = True
        Me.cboSerieHasta.Location = New System.Drawing.Point(858, 376)
        Me.cboSerieHasta.Name = "cboSerieHasta"
        Me.cboSerieHasta.Size = New System.Drawing.Size(121, 33)
        Me.cboSerieHasta.TabIndex = 71
        '
        'txtCosteMaximo
        '
        Me.txtCosteMaximo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCosteMaximo.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtCosteMaximo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCosteMaximo.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtCosteMaximo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtCosteMaximo.Location = New System.Drawing.Point(707, 308)
        Me.txtCosteMaximo.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCosteMaximo.Name = "txtCosteMaximo"
        Me.txtCosteMaximo.ReadOnly = True
        Me.txtCosteMaximo.Size = New System.Drawing.Size(121, 33)
        Me.txtCosteMaximo.TabIndex = 72
        Me.txtCosteMaximo.Tag = "Numbers"
        Me.txtCosteMaximo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCosteActual
        '
        Me.txtCosteActual.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCosteActual.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtCosteActual.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCosteActual.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtCosteActual.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtCosteActual.Location = New System.Drawing.Point(858, 308)
        Me.txtCosteActual.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCosteActual.Name = "txtCosteActual"
        Me.txtCosteActual.ReadOnly = True
        Me.txtCosteActual.Size = New System.Drawing.Size(121, 33)
        Me.txtCosteActual.TabIndex = 73
        Me.txtCosteActual.Tag = "Numbers"
        Me.txtCosteActual.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'frmCuponDescuento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.txtCosteActual)
        Me.Controls.Add(Me.txtCosteMaximo)
        Me.Controls.Add(Me.cboSerieHasta)
        Me.Controls.Add(Me.cboSerieDesde)
        Me.Controls.Add(Me.Etiqueta12)
        Me.Controls.Add(Me.Etiqueta4)
        Me.Controls.Add(Me.chkDomingo)
        Me.Controls.Add(Me.Etiqueta11)
        Me.Controls.Add(Me.txtNota)
        Me.Controls.Add(Me.txtCanjeados)
        Me.Controls.Add(Me.lbCosteActual)
        Me.Controls.Add(Me.lbCosteMaximo)
        Me.Controls.Add(Me.Etiqueta6)
        Me.Controls.Add(Me.txtEmitidos)
        Me.Controls.Add(Me.Etiqueta9)
        Me.Controls.Add(Me.chkSabado)
        Me.Controls.Add(Me.chkViernes)
        Me.Controls.Add(Me.chkJueves)
        Me.Controls.Add(Me.chkMiercoles)
        Me.Controls.Add(Me.chkMartes)
        Me.Controls.Add(Me.chkLunes)
        Me.Controls.Add(Me.Etiqueta10)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.Teclado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmCuponDescuento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmCuponDescuentoDetalle"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Teclado As Teclado.Teclado
    Friend WithEvents dtDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Etiqueta3 As MisControles.Etiqueta
    Friend WithEvents dtHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents cboPorcentaje As MisControles.Combo
    Friend WithEvents btnGuardar As MisControles.BotonAzul
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents txtEuros As MisControles.CajaTexto
    Friend WithEvents Etiqueta5 As MisControles.Etiqueta
    Friend WithEvents txtCanjeados As MisControles.CajaTexto
    Friend WithEvents lbCosteActual As MisControles.Etiqueta
    Friend WithEvents lbCosteMaximo As MisControles.Etiqueta
    Friend WithEvents Etiqueta6 As MisControles.Etiqueta
    Friend WithEvents txtEmitidos As MisControles.CajaTexto
    Friend WithEvents Etiqueta9 As MisControles.Etiqueta
    Friend WithEvents chkSabado As MisControles.Tick
    Friend WithEvents chkViernes As MisControles.Tick
    Friend WithEvents chkJueves As MisControles.Tick
    Friend WithEvents chkMiercoles As MisControles.Tick
    Friend WithEvents chkMartes As MisControles.Tick
    Friend WithEvents chkLunes As MisControles.Tick
    Friend WithEvents Etiqueta10 As MisControles.Etiqueta
    Friend WithEvents Etiqueta11 As MisControles.Etiqueta
    Friend WithEvents txtNota As MisControles.CajaTextoGrande
    Friend WithEvents chkDomingo As MisControles.Tick
    Friend WithEvents Etiqueta4 As MisControles.Etiqueta
    Friend WithEvents Etiqueta12 As MisControles.Etiqueta
    Friend WithEvents cboSerieDesde As MisControles.Combo
    Friend WithEvents cboSerieHasta As MisControles.Combo
    Friend WithEvents txtCosteMaximo As MisControles.CajaTexto
    Friend WithEvents txtCosteActual As MisControles.CajaTexto
End Class
