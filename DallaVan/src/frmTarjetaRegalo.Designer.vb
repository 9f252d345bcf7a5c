<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTarjetaRegalo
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
        Me.Teclado = New Teclado.Teclado()
        Me.dgvArticulos = New MisControles.Tabla()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.dtHasta = New System.Windows.Forms.DateTimePicker()
        Me.Etiqueta3 = New MisControles.Etiqueta()
        Me.dtDesde = New System.Windows.Forms.DateTimePicker()
        Me.btAdd = New MisControles.BotonGris()
        Me.btGuardar = New MisControles.BotonAzul()
        Me.Etiqueta4 = New MisControles.Etiqueta()
        Me.chkLunes = New MisControles.Tick()
        Me.chkMartes = New MisControles.Tick()
        Me.chkMiercoles = New MisControles.Tick()
        Me.chkJueves = New MisControles.Tick()
        Me.chkViernes = New MisControles.Tick()
        Me.chkSabado = New MisControles.Tick()
        Me.chkDomingo = New MisControles.Tick()
        Me.Etiqueta5 = New MisControles.Etiqueta()
        Me.txtEmitidas = New MisControles.CajaTexto()
        Me.Etiqueta6 = New MisControles.Etiqueta()
        Me.Etiqueta7 = New MisControles.Etiqueta()
        Me.Etiqueta8 = New MisControles.Etiqueta()
        Me.txtCanjeadas = New MisControles.CajaTexto()
        Me.txtNotas = New MisControles.CajaTextoGrande()
        Me.Etiqueta9 = New MisControles.Etiqueta()
        Me.Etiqueta10 = New MisControles.Etiqueta()
        Me.txtNombre = New MisControles.CajaTexto()
        Me.txtCosteActual = New MisControles.CajaTexto()
        Me.txtCosteMaximo = New MisControles.CajaTexto()
        Me.cboSerieHasta = New MisControles.Combo()
        Me.cboSerieDesde = New MisControles.Combo()
        Me.Etiqueta12 = New MisControles.Etiqueta()
        Me.Etiqueta11 = New MisControles.Etiqueta()
        Me.txtNombrePromo = New MisControles.CajaTexto()
        Me.btQuitar = New MisControles.BotonGris()
        CType(Me.dgvArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'dgvArticulos
        '
        Me.dgvArticulos.AllowUserToAddRows = False
        Me.dgvArticulos.AllowUserToDeleteRows = False
        Me.dgvArticulos.AllowUserToResizeColumns = False
        Me.dgvArticulos.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvArticulos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvArticulos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvArticulos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvArticulos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(5)
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvArticulos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvArticulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvArticulos.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvArticulos.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvArticulos.Location = New System.Drawing.Point(12, 234)
        Me.dgvArticulos.MultiSelect = False
        Me.dgvArticulos.Name = "dgvArticulos"
        Me.dgvArticulos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvArticulos.RowHeadersVisible = False
        Me.dgvArticulos.RowTemplate.Height = 35
        Me.dgvArticulos.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvArticulos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvArticulos.Size = New System.Drawing.Size(396, 197)
        Me.dgvArticulos.TabIndex = 18
        '
        'Etiqueta1
        '
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(8, 210)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(143, 21)
        Me.Etiqueta1.TabIndex = 19
        Me.Etiqueta1.Text = "Artículos asociados"
        '
        'Etiqueta2
        '
        Me.Etiqueta2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(410, 156)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(101, 21)
        Me.Etiqueta2.TabIndex = 20
        Me.Etiqueta2.Text = "Válido desde:"
        '
        'dtHasta
        '
        Me.dtHasta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtHasta.CalendarFont = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtHasta.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dtHasta.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dtHasta.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dtHasta.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta.Location = New System.Drawing.Point(565, 180)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(145, 31)
        Me.dtHasta.TabIndex = 22
        '
        'Etiqueta3
        '
        Me.Etiqueta3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta3.AutoSize = True
        Me.Etiqueta3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta3.Location = New System.Drawing.Point(561, 156)
        Me.Etiqueta3.Name = "Etiqueta3"
        Me.Etiqueta3.Size = New System.Drawing.Size(50, 21)
        Me.Etiqueta3.TabIndex = 23
        Me.Etiqueta3.Text = "hasta:"
        '
        'dtDesde
        '
        Me.dtDesde.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtDesde.CalendarFont = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtDesde.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dtDesde.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dtDesde.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dtDesde.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde.Location = New System.Drawing.Point(414, 180)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(145, 31)
        Me.dtDesde.TabIndex = 24
        '
        'btAdd
        '
        Me.btAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btAdd.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btAdd.Location = New System.Drawing.Point(315, 437)
        Me.btAdd.Name = "btAdd"
        Me.btAdd.Size = New System.Drawing.Size(93, 35)
        Me.btAdd.TabIndex = 25
        Me.btAdd.Text = "Añadir"
        Me.btAdd.UseVisualStyleBackColor = False
        '
        'btGuardar
        '
        Me.btGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btGuardar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btGuardar.Location = New System.Drawing.Point(821, 437)
        Me.btGuardar.Name = "btGuardar"
        Me.btGuardar.Size = New System.Drawing.Size(191, 35)
        Me.btGuardar.TabIndex = 28
        Me.btGuardar.Text = "Guardar promoción"
        Me.btGuardar.UseVisualStyleBackColor = False
        '
        'Etiqueta4
        '
        Me.Etiqueta4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta4.AutoSize = True
        Me.Etiqueta4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta4.Location = New System.Drawing.Point(755, 156)
        Me.Etiqueta4.Name = "Etiqueta4"
        Me.Etiqueta4.Size = New System.Drawing.Size(43, 21)
        Me.Etiqueta4.TabIndex = 30
        Me.Etiqueta4.Text = "Días:"
        '
        'chkLunes
        '
        Me.chkLunes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkLunes.AutoSize = True
        Me.chkLunes.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.chkLunes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkLunes.Location = New System.Drawing.Point(759, 180)
        Me.chkLunes.Name = "chkLunes"
        Me.chkLunes.Size = New System.Drawing.Size(37, 25)
        Me.chkLunes.TabIndex = 31
        Me.chkLunes.Text = "L"
        Me.chkLunes.UseVisualStyleBackColor = True
        '
        'chkMartes
        '
        Me.chkMartes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkMartes.AutoSize = True
        Me.chkMartes.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.chkMartes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkMartes.Location = New System.Drawing.Point(795, 180)
        Me.chkMartes.Name = "chkMartes"
        Me.chkMartes.Size = New System.Drawing.Size(43, 25)
        Me.chkMartes.TabIndex = 32
        Me.chkMartes.Text = "M"
        Me.chkMartes.UseVisualStyleBackColor = True
        '
        'chkMiercoles
        '
        Me.chkMiercoles.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkMiercoles.AutoSize = True
        Me.chkMiercoles.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.chkMiercoles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkMiercoles.Location = New System.Drawing.Point(837, 180)
        Me.chkMiercoles.Name = "chkMiercoles"
        Me.chkMiercoles.Size = New System.Drawing.Size(38, 25)
        Me.chkMiercoles.TabIndex = 33
        Me.chkMiercoles.Text = "X"
        Me.chkMiercoles.UseVisualStyleBackColor = True
        '
        'chkJueves
        '
        Me.chkJueves.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkJueves.AutoSize = True
        Me.chkJueves.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.chkJueves.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkJueves.Location = New System.Drawing.Point(874, 180)
        Me.chkJueves.Name = "chkJueves"
        Me.chkJueves.Size = New System.Drawing.Size(35, 25)
        Me.chkJueves.TabIndex = 34
        Me.chkJueves.Text = "J"
        Me.chkJueves.UseVisualStyleBackColor = True
        '
        'chkViernes
        '
        Me.chkViernes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkViernes.AutoSize = True
        Me.chkViernes.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.chkViernes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkViernes.Location = New System.Drawing.Point(907, 180)
        Me.chkViernes.Name = "chkViernes"
        Me.chkViernes.Size = New System.Drawing.Size(39, 25)
        Me.chkViernes.TabIndex = 35
        Me.chkViernes.Text = "V"
        Me.chkViernes.UseVisualStyleBackColor = True
        '
        'chkSabado
        '
        Me.chkSabado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSabado.AutoSize = True
        Me.chkSabado.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.chkSabado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkSabado.Location = New System.Drawing.Point(945, 180)
        Me.chkSabado.Name = "chkSabado"
        Me.chkSabado.Size = New System.Drawing.Size(38, 25)
        Me.chkSabado.TabIndex = 36
        Me.chkSabado.Text = "S"
        Me.chkSabado.UseVisualStyleBackColor = True
        '
        'chkDomingo
        '
        Me.chkDomingo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDomingo.AutoSize = True
        Me.chkDomingo.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.chkDomingo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkDomingo.Location = New System.Drawing.Point(981, 180)
        Me.chkDomingo.Name = "chkDomingo"
        Me.chkDomingo.Size = New System.Drawing.Size(40, 25)
        Me.chkDomingo.TabIndex = 37
        Me.chkDomingo.Text = "D"
        Me.chkDomingo.UseVisualStyleBackColor = True
        '
        'Etiqueta5
        '
        Me.Etiqueta5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta5.AutoSize = True
        Me.Etiqueta5.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta5.Location = New System.Drawing.Point(712, 210)
        Me.Etiqueta5.Name = "Etiqueta5"
        Me.Etiqueta5.Size = New System.Drawing.Size(125, 21)
        Me.Etiqueta5.TabIndex = 38
        Me.Etiqueta5.Text = "Tarjetas emitidas"
        '
        'txtEmitidas
        '
        Me.txtEmitidas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmitidas.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtEmitidas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEmitidas.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtEmitidas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtEmitidas.Location = New System.Drawing.Point(716, 233)
        Me.txtEmitidas.Margin = New System.Windows.Forms.Padding(6)
        Me.txtEmitidas.Name = "txtEmitidas"
        Me.txtEmitidas.ReadOnly = True
        Me.txtEmitidas.Size = New System.Drawing.Size(139, 33)
        Me.txtEmitidas.TabIndex = 39
        Me.txtEmitidas.Tag = "Numbers"
        Me.txtEmitidas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Etiqueta6
        '
        Me.Etiqueta6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta6.AutoSize = True
        Me.Etiqueta6.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta6.Location = New System.Drawing.Point(863, 210)
        Me.Etiqueta6.Name = "Etiqueta6"
        Me.Etiqueta6.Size = New System.Drawing.Size(134, 21)
        Me.Etiqueta6.TabIndex = 40
        Me.Etiqueta6.Text = "Tarjetas canjeadas"
        Me.Etiqueta6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Etiqueta7
        '
        Me.Etiqueta7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta7.AutoSize = True
        Me.Etiqueta7.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta7.Location = New System.Drawing.Point(712, 266)
        Me.Etiqueta7.Name = "Etiqueta7"
        Me.Etiqueta7.Size = New System.Drawing.Size(109, 21)
        Me.Etiqueta7.TabIndex = 41
        Me.Etiqueta7.Text = "Coste máximo"
        Me.Etiqueta7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Etiqueta8
        '
        Me.Etiqueta8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta8.AutoSize = True
        Me.Etiqueta8.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta8.Location = New System.Drawing.Point(863, 266)
        Me.Etiqueta8.Name = "Etiqueta8"
        Me.Etiqueta8.Size = New System.Drawing.Size(94, 21)
        Me.Etiqueta8.TabIndex = 42
        Me.Etiqueta8.Text = "Coste actual"
        Me.Etiqueta8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCanjeadas
        '
        Me.txtCanjeadas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCanjeadas.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtCanjeadas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCanjeadas.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtCanjeadas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtCanjeadas.Location = New System.Drawing.Point(867, 234)
        Me.txtCanjeadas.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCanjeadas.Name = "txtCanjeadas"
        Me.txtCanjeadas.ReadOnly = True
        Me.txtCanjeadas.Size = New System.Drawing.Size(145, 33)
        Me.txtCanjeadas.TabIndex = 43
        Me.txtCanjeadas.Tag = "Numbers"
        Me.txtCanjeadas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNotas
        '
        Me.txtNotas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotas.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtNotas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNotas.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtNotas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtNotas.Location = New System.Drawing.Point(414, 233)
        Me.txtNotas.Name = "txtNotas"
        Me.txtNotas.Size = New System.Drawing.Size(296, 239)
        Me.txtNotas.TabIndex = 44
        Me.txtNotas.Text = ""
        '
        'Etiqueta9
        '
        Me.Etiqueta9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta9.AutoSize = True
        Me.Etiqueta9.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta9.Location = New System.Drawing.Point(410, 210)
        Me.Etiqueta9.Name = "Etiqueta9"
        Me.Etiqueta9.Size = New System.Drawing.Size(51, 21)
        Me.Etiqueta9.TabIndex = 45
        Me.Etiqueta9.Text = "Notas"
        '
        'Etiqueta10
        '
        Me.Etiqueta10.AutoSize = True
        Me.Etiqueta10.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta10.Location = New System.Drawing.Point(8, 156)
        Me.Etiqueta10.Name = "Etiqueta10"
        Me.Etiqueta10.Size = New System.Drawing.Size(185, 21)
        Me.Etiqueta10.TabIndex = 48
        Me.Etiqueta10.Text = "Nombre de la promoción"
        '
        'txtNombre
        '
        Me.txtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNombre.BackColor = System.Drawing.Color.LightCoral
        Me.txtNombre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNombre.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtNombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtNombre.Location = New System.Drawing.Point(12, 178)
        Me.txtNombre.Margin = New System.Windows.Forms.Padding(6)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(396, 33)
        Me.txtNombre.TabIndex = 49
        Me.txtNombre.Tag = "EMPTY"
        '
        'txtCosteActual
        '
        Me.txtCosteActual.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCosteActual.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtCosteActual.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCosteActual.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtCosteActual.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtCosteActual.Location = New System.Drawing.Point(867, 289)
        Me.txtCosteActual.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCosteActual.Name = "txtCosteActual"
        Me.txtCosteActual.ReadOnly = True
        Me.txtCosteActual.Size = New System.Drawing.Size(145, 33)
        Me.txtCosteActual.TabIndex = 79
        Me.txtCosteActual.Tag = "Numbers"
        Me.txtCosteActual.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCosteMaximo
        '
        Me.txtCosteMaximo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCosteMaximo.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtCosteMaximo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCosteMaximo.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtCosteMaximo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtCosteMaximo.Location = New System.Drawing.Point(716, 289)
        Me.txtCosteMaximo.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCosteMaximo.Name = "txtCosteMaximo"
        Me.txtCosteMaximo.ReadOnly = True
        Me.txtCosteMaximo.Size = New System.Drawing.Size(139, 33)
        Me.txtCosteMaximo.TabIndex = 78
        Me.txtCosteMaximo.Tag = "Numbers"
        Me.txtCosteMaximo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.cboSerieHasta.Location = New System.Drawing.Point(867, 343)
        Me.cboSerieHasta.Name = "cboSerieHasta"
        Me.cboSerieHasta.Size = New System.Drawing.Size(145, 33)
        Me.cboSerieHasta.TabIndex = 77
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
        Me.cboSerieDesde.Location = New System.Drawing.Point(716, 343)
        Me.cboSerieDesde.Name = "cboSerieDesde"
        Me.cboSerieDesde.Size = New System.Drawing.Size(139, 33)
        Me.cboSerieDesde.TabIndex = 76
        '
        'Etiqueta12
        '
        Me.Etiqueta12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta12.AutoSize = True
        Me.Etiqueta12.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta12.Location = New System.Drawing.Point(863, 321)
        Me.Etiqueta12.Name = "Etiqueta12"
        Me.Etiqueta12.Size = New System.Drawing.Size(89, 21)
        Me.Etiqueta12.TabIndex = 75
        Me.Etiqueta12.Text = "Serie hasta:"
        Me.Etiqueta12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Etiqueta11
        '
        Me.Etiqueta11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta11.AutoSize = True
        Me.Etiqueta11.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta11.Location = New System.Drawing.Point(713, 321)
        Me.Etiqueta11.Name = "Etiqueta11"
        Me.Etiqueta11.Size = New System.Drawing.Size(93, 21)
        Me.Etiqueta11.TabIndex = 74
        Me.Etiqueta11.Text = "Serie desde:"
        Me.Etiqueta11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNombrePromo
        '
        Me.txtNombrePromo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNombrePromo.BackColor = System.Drawing.Color.LightCoral
        Me.txtNombrePromo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNombrePromo.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtNombrePromo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtNombrePromo.Location = New System.Drawing.Point(12, 178)
        Me.txtNombrePromo.Margin = New System.Windows.Forms.Padding(6)
        Me.txtNombrePromo.Name = "txtNombrePromo"
        Me.txtNombrePromo.Size = New System.Drawing.Size(327, 33)
        Me.txtNombrePromo.TabIndex = 49
        Me.txtNombrePromo.Tag = "EMPTY"
        '
        'btQuitar
        '
        Me.btQuitar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btQuitar.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btQuitar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btQuitar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btQuitar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btQuitar.Location = New System.Drawing.Point(216, 437)
        Me.btQuitar.Name = "btQuitar"
        Me.btQuitar.Size = New System.Drawing.Size(93, 35)
        Me.btQuitar.TabIndex = 80
        Me.btQuitar.Text = "Quitar"
        Me.btQuitar.UseVisualStyleBackColor = False
        '
        'frmTarjetaRegalo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.btQuitar)
        Me.Controls.Add(Me.txtCosteActual)
        Me.Controls.Add(Me.txtCosteMaximo)
        Me.Controls.Add(Me.cboSerieHasta)
        Me.Controls.Add(Me.cboSerieDesde)
        Me.Controls.Add(Me.Etiqueta12)
        Me.Controls.Add(Me.Etiqueta11)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.Etiqueta10)
        Me.Controls.Add(Me.txtNotas)
        Me.Controls.Add(Me.txtCanjeadas)
        Me.Controls.Add(Me.Etiqueta8)
        Me.Controls.Add(Me.Etiqueta6)
        Me.Controls.Add(Me.txtEmitidas)
        Me.Controls.Add(Me.Etiqueta5)
        Me.Controls.Add(Me.chkDomingo)
        Me.Controls.Add(Me.chkSabado)
        Me.Controls.Add(Me.chkViernes)
        Me.Controls.Add(Me.chkJueves)
        Me.Controls.Add(Me.chkMiercoles)
        Me.Controls.Add(Me.chkMartes)
        Me.Controls.Add(Me.chkLunes)
        Me.Controls.Add(Me.Etiqueta4)
        Me.Controls.Add(Me.btGuardar)
        Me.Controls.Add(Me.btAdd)
        Me.Controls.Add(Me.dtDesde)
        Me.Controls.Add(Me.Etiqueta3)
        Me.Controls.Add(Me.dtHasta)
        Me.Controls.Add(Me.Etiqueta2)
        Me.Controls.Add(Me.Etiqueta1)
        Me.Controls.Add(Me.dgvArticulos)
        Me.Controls.Add(Me.Teclado)
        Me.Controls.Add(Me.Etiqueta7)
        Me.Controls.Add(Me.Etiqueta9)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmTarjetaRegalo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmTarjetaRegaloDetalle"
        CType(Me.dgvArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Teclado As Teclado.Teclado
    Friend WithEvents dgvArticulos As MisControles.Tabla
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents dtHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Etiqueta3 As MisControles.Etiqueta
    Friend WithEvents dtDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents btAdd As MisControles.BotonGris
    Friend WithEvents btGuardar As MisControles.BotonAzul
    Friend WithEvents Etiqueta4 As MisControles.Etiqueta
    Friend WithEvents chkLunes As MisControles.Tick
    Friend WithEvents chkMartes As MisControles.Tick
    Friend WithEvents chkMiercoles As MisControles.Tick
    Friend WithEvents chkJueves As MisControles.Tick
    Friend WithEvents chkViernes As MisControles.Tick
    Friend WithEvents chkSabado As MisControles.Tick
    Friend WithEvents chkDomingo As MisControles.Tick
    Friend WithEvents Etiqueta5 As MisControles.Etiqueta
    Friend WithEvents txtEmitidas As MisControles.CajaTexto
    Friend WithEvents Etiqueta6 As MisControles.Etiqueta
    Friend WithEvents Etiqueta7 As MisControles.Etiqueta
    Friend WithEvents Etiqueta8 As MisControles.Etiqueta
    Friend WithEvents txtCanjeadas As MisControles.CajaTexto
    Friend WithEvents txtNotas As MisControles.CajaTextoGrande
    Friend WithEvents Etiqueta9 As MisControles.Etiqueta
    Friend WithEvents Etiqueta10 As MisControles.Etiqueta
    Friend WithEvents txtNombre As MisControles.CajaTexto
    Friend WithEvents txtCosteActual As MisControles.CajaTexto
    Friend WithEvents txtCosteMaximo As MisControles.CajaTexto
    Friend WithEvents cboSerieHasta As MisControles.Combo
    Friend WithEvents cboSerieDesde As MisControles.Combo
    Friend WithEvents Etiqueta12 As MisControles.Etiqueta
    Friend WithEvents Etiqueta11 As MisControles.Etiqueta
    Friend WithEvents txtNombrePromo As MisControles.CajaTexto
    Friend WithEvents btQuitar As MisControles.BotonGris
End Class
