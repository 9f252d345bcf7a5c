<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSistemaTPV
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
        Me.Cabecera = New MisControles.CabeceraTPV()
        Me.dgvComanda = New MisControles.Tabla()
        Me.lbTotal = New MisControles.EtiquetaConFondo()
        Me.lbUbicacion = New MisControles.Etiqueta()
        Me.lvSelector = New MisControles.SelectorVisual()
        Me.cboCanon = New MisControles.Combo()
        Me.btBorrar = New MisControles.BotonAzul()
        Me.btPesar = New MisControles.BotonAzul()
        Me.btNota = New MisControles.BotonAzul()
        Me.btPoner = New MisControles.BotonAzul()
        Me.btQuitar = New MisControles.BotonAzul()
        Me.btMarchar = New MisControles.BotonAzul()
        Me.btServido = New MisControles.BotonAzul()
        Me.btDescuentoEuros = New MisControles.BotonAzul()
        Me.btDescuentoPorcentaje = New MisControles.BotonAzul()
        Me.btCobrar = New MisControles.BotonAzul()
        Me.btReclamar = New MisControles.BotonAzul()
        Me.btCancelar = New MisControles.BotonAzul()
        Me.btEnviar = New MisControles.BotonAzul()
        Me.btImprimirCuenta = New MisControles.BotonAzul()
        Me.lbReferencia = New MisControles.Etiqueta()
        Me.txtReferencia = New MisControles.CajaTexto()
        Me.Teclado = New Teclado.Teclado()
        CType(Me.dgvComanda, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Cabecera.TabIndex = 0
        '
        'dgvComanda
        '
        Me.dgvComanda.AllowUserToAddRows = False
        Me.dgvComanda.AllowUserToDeleteRows = False
        Me.dgvComanda.AllowUserToResizeColumns = False
        Me.dgvComanda.AllowUserToResizeRows = False
        Me.dgvComanda.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvComanda.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dgvComanda.ColumnHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dgvComanda.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvComanda.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvComanda.Location = New System.Drawing.Point(12, 142)
        Me.dgvComanda.MultiSelect = False
        Me.dgvComanda.Name = "dgvComanda"
        Me.dgvComanda.RowHeadersVisible = False
        Me.dgvComanda.RowTemplate.Height = 35
        Me.dgvComanda.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvComanda.Size = New System.Drawing.Size(480, 460)
        Me.dgvComanda.TabIndex = 1
        '
        'lbTotal
        '
        Me.lbTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.lbTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotal.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.lbTotal.ForeColor = System.Drawing.Color.White
        Me.lbTotal.Location = New System.Drawing.Point(12, 608)
        Me.lbTotal.Name = "lbTotal"
        Me.lbTotal.Size = New System.Drawing.Size(480, 44)
        Me.lbTotal.TabIndex = 2
        Me.lbTotal.Text = "TOTAL"
        Me.lbTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbUbicacion
        '
        Me.lbUbicacion.AutoSize = True
        Me.lbUbicacion.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbUbicacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbUbicacion.Location = New System.Drawing.Point(504, 142)
        Me.lbUbicacion.Name = "lbUbicacion"
        Me.lbUbicacion.Size = New System.Drawing.Size(0, 21)
        Me.lbUbicacion.TabIndex = 3
        '
        'lvSelector
        '
        Me.lvSelector.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvSelector.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lvSelector.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvSelector.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lvSelector.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.lvSelector.HideSelection = False
        Me.lvSelector.Location = New System.Drawing.Point(504, 170)
        Me.lvSelector.Name = "lvSelector"
        Me.lvSelector.Size = New System.Drawing.Size(508, 370)
        Me.lvSelector.TabIndex = 4
        Me.lvSelector.TileSize = New System.Drawing.Size(160, 60)
        Me.lvSelector.UseCompatibleStateImageBehavior = False
        '
        'cboCanon
        '
        Me.cboCanon.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboCanon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCanon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboCanon.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.cboCanon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboCanon.FormattingEnabled = True
        Me.cboCanon.Items.AddRange(New Object() {"Evento familiar", "Evento empresarial"})
        Me.cboCanon.Location = New System.Drawing.Point(504, 610)
        Me.cboCanon.Name = "cboCanon"
        Me.cboCanon.Size = New System.Drawing.Size(250, 38)
        Me.cboCanon.TabIndex = 5
        Me.cboCanon.Visible = False
        '
        'btBorrar
        '
        Me.btBorrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btBorrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btBorrar.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btBorrar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btBorrar.Location = New System.Drawing.Point(12, 660)
        Me.btBorrar.Name = "btBorrar"
        Me.btBorrar.Size = New System.Drawing.Size(94, 56)
        Me.btBorrar.TabIndex = 6
        Me.btBorrar.Text = "BORRAR"
        Me.btBorrar.UseVisualStyleBackColor = False
        '
        'btPesar
        '
        Me.btPesar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btPesar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btPesar.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btPesar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btPesar.Location = New System.Drawing.Point(112, 660)
        Me.btPesar.Name = "btPesar"
        Me.btPesar.Size = New System.Drawing.Size(94, 56)
        Me.btPesar.TabIndex = 7
        Me.btPesar.Text = "PESAR"
        Me.btPesar.UseVisualStyleBackColor = False
        '
        'btNota
        '
        Me.btNota.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btNota.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btNota.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btNota.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btNota.Location = New System.Drawing.Point(212, 660)
        Me.btNota.Name = "btNota"
        Me.btNota.Size = New System.Drawing.Size(94, 56)
        Me.btNota.TabIndex = 8
        Me.btNota.Text = "NOTA"
        Me.btNota.UseVisualStyleBackColor = False
        '
        'btPoner
        '
        Me.btPoner.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btPoner.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btPoner.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btPoner.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btPoner.Location = New System.Drawing.Point(312, 660)
        Me.btPoner.Name = "btPoner"
        Me.btPoner.Size = New System.Drawing.Size(94, 56)
        Me.btPoner.TabIndex = 9
        Me.btPoner.Text = "+ INGRED."
        Me.btPoner.UseVisualStyleBackColor = False
        '
        'btQuitar
        '
        Me.btQuitar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btQuitar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btQuitar.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btQuitar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btQuitar.Location = New System.Drawing.Point(412, 660)
        Me.btQuitar.Name = "btQuitar"
        Me.btQuitar.Size = New System.Drawing.Size(94, 56)
        Me.btQuitar.TabIndex = 10
        Me.btQuitar.Text = "- INGRED."
        Me.btQuitar.UseVisualStyleBackColor = False
        '
        'btMarchar
        '
        Me.btMarchar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btMarchar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btMarchar.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btMarchar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btMarchar.Location = New System.Drawing.Point(512, 660)
        Me.btMarchar.Name = "btMarchar"
        Me.btMarchar.Size = New System.Drawing.Size(94, 56)
        Me.btMarchar.TabIndex = 11
        Me.btMarchar.Text = "MARCHAR"
        Me.btMarchar.UseVisualStyleBackColor = False
        '
        'btServido
        '
        Me.btServido.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btServido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btServido.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btServido.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btServido.Location = New System.Drawing.Point(612, 660)
        Me.btServido.Name = "btServido"
        Me.btServido.Size = New System.Drawing.Size(94, 56)
        Me.btServido.TabIndex = 12
        Me.btServido.Text = "SERVIDO"
        Me.btServido.UseVisualStyleBackColor = False
        '
        'btDescuentoEuros
        '
        Me.btDescuentoEuros.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btDescuentoEuros.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btDescuentoEuros.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btDescuentoEuros.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btDescuentoEuros.Location = New System.Drawing.Point(712, 660)
        Me.btDescuentoEuros.Name = "btDescuentoEuros"
        Me.btDescuentoEuros.Size = New System.Drawing.Size(94, 56)
        Me.btDescuentoEuros.TabIndex = 13
        Me.btDescuentoEuros.Text = "DTO. €"
        Me.btDescuentoEuros.UseVisualStyleBackColor = False
        '
        'btDescuentoPorcentaje
        '
        Me.btDescuentoPorcentaje.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btDescuentoPorcentaje.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btDescuentoPorcentaje.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btDescuentoPorcentaje.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btDescuentoPorcentaje.Location = New System.Drawing.Point(812, 660)
        Me.btDescuentoPorcentaje.Name = "btDescuentoPorcentaje"
        Me.btDescuentoPorcentaje.Size = New System.Drawing.Size(94, 56)
        Me.btDescuentoPorcentaje.TabIndex = 14
        Me.btDescuentoPorcentaje.Text = "DTO. %"
        Me.btDescuentoPorcentaje.UseVisualStyleBackColor = False
        '
        'btReclamar
        '
        Me.btReclamar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btReclamar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btReclamar.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btReclamar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btReclamar.Location = New System.Drawing.Point(504, 546)
        Me.btReclamar.Name = "btReclamar"
        Me.btReclamar.Size = New System.Drawing.Size(121, 56)
        Me.btReclamar.TabIndex = 16
        Me.btReclamar.Text = "RECLAMAR"
        Me.btReclamar.UseVisualStyleBackColor = False
        '
        'btCancelar
        '
        Me.btCancelar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btCancelar.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btCancelar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btCancelar.Location = New System.Drawing.Point(633, 546)
        Me.btCancelar.Name = "btCancelar"
        Me.btCancelar.Size = New System.Drawing.Size(121, 56)
        Me.btCancelar.TabIndex = 17
        Me.btCancelar.Text = "CANCELAR"
        Me.btCancelar.UseVisualStyleBackColor = False
        '
        'btEnviar
        '
        Me.btEnviar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btEnviar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btEnviar.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btEnviar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btEnviar.Location = New System.Drawing.Point(762, 546)
        Me.btEnviar.Name = "btEnviar"
        Me.btEnviar.Size = New System.Drawing.Size(121, 56)
        Me.btEnviar.TabIndex = 18
        Me.btEnviar.Text = "ENVIAR"
        Me.btEnviar.UseVisualStyleBackColor = False
        '
        'btImprimirCuenta
        '
        Me.btImprimirCuenta.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btImprimirCuenta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btImprimirCuenta.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btImprimirCuenta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btImprimirCuenta.Location = New System.Drawing.Point(891, 546)
        Me.btImprimirCuenta.Name = "btImprimirCuenta"
        Me.btImprimirCuenta.Size = New System.Drawing.Size(121, 56)
        Me.btImprimirCuenta.TabIndex = 19
        Me.btImprimirCuenta.Text = "IMPRIMIR CUENTA"
        Me.btImprimirCuenta.UseVisualStyleBackColor = False
        '
        'lbReferencia
        '
        Me.lbReferencia.AutoSize = True
        Me.lbReferencia.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbReferencia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbReferencia.Location = New System.Drawing.Point(782, 142)
        Me.lbReferencia.Name = "lbReferencia"
        Me.lbReferencia.Size = New System.Drawing.Size(82, 21)
        Me.lbReferencia.TabIndex = 20
        Me.lbReferencia.Text = "Referencia"
        '
        'txtReferencia
        '
        Me.txtReferencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtReferencia.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtReferencia.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtReferencia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtReferencia.Location = New System.Drawing.Point(872, 137)
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Size = New System.Drawing.Size(140, 25)
        Me.txtReferencia.TabIndex = 21
        '
        'Teclado
        '
        Me.Teclado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Teclado.BackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(8, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.Teclado.Location = New System.Drawing.Point(0, 482)
        Me.Teclado.Name = "Teclado"
        Me.Teclado.Size = New System.Drawing.Size(1024, 246)
        Me.Teclado.TabIndex = 22
        Me.Teclado.Visible = False
        '
        'btCobrar
        '
        Me.btCobrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btCobrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btCobrar.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btCobrar.ForeColor = System.Drawing.Color.Black
        Me.btCobrar.Location = New System.Drawing.Point(912, 660)
        Me.btCobrar.Name = "btCobrar"
        Me.btCobrar.Size = New System.Drawing.Size(100, 56)
        Me.btCobrar.TabIndex = 15
        Me.btCobrar.Text = "COBRAR"
        Me.btCobrar.UseVisualStyleBackColor = False
        '
        'frmSistemaTPV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.Teclado)
        Me.Controls.Add(Me.txtReferencia)
        Me.Controls.Add(Me.lbReferencia)
        Me.Controls.Add(Me.btImprimirCuenta)
        Me.Controls.Add(Me.btEnviar)
        Me.Controls.Add(Me.btCancelar)
        Me.Controls.Add(Me.btReclamar)
        Me.Controls.Add(Me.btCobrar)
        Me.Controls.Add(Me.btDescuentoPorcentaje)
        Me.Controls.Add(Me.btDescuentoEuros)
        Me.Controls.Add(Me.btServido)
        Me.Controls.Add(Me.btMarchar)
        Me.Controls.Add(Me.btQuitar)
        Me.Controls.Add(Me.btPoner)
        Me.Controls.Add(Me.btNota)
        Me.Controls.Add(Me.btPesar)
        Me.Controls.Add(Me.btBorrar)
        Me.Controls.Add(Me.cboCanon)
        Me.Controls.Add(Me.lvSelector)
        Me.Controls.Add(Me.lbUbicacion)
        Me.Controls.Add(Me.lbTotal)
        Me.Controls.Add(Me.dgvComanda)
        Me.Controls.Add(Me.Cabecera)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmSistemaTPV"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "TPV"
        CType(Me.dgvComanda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Cabecera As MisControles.CabeceraTPV
    Friend WithEvents dgvComanda As MisControles.Tabla
    Friend WithEvents lbTotal As MisControles.EtiquetaConFondo
    Friend WithEvents lbUbicacion As MisControles.Etiqueta
    Friend WithEvents lvSelector As MisControles.SelectorVisual
    Friend WithEvents cboCanon As MisControles.Combo
    Friend WithEvents btBorrar As MisControles.BotonAzul
    Friend WithEvents btPesar As MisControles.BotonAzul
    Friend WithEvents btNota As MisControles.BotonAzul
    Friend WithEvents btPoner As MisControles.BotonAzul
    Friend WithEvents btQuitar As MisControles.BotonAzul
    Friend WithEvents btMarchar As MisControles.BotonAzul
    Friend WithEvents btServido As MisControles.BotonAzul
    Friend WithEvents btDescuentoEuros As MisControles.BotonAzul
    Friend WithEvents btDescuentoPorcentaje As MisControles.BotonAzul
    Friend WithEvents btCobrar As MisControles.BotonAzul
    Friend WithEvents btReclamar As MisControles.BotonAzul
    Friend WithEvents btCancelar As MisControles.BotonAzul
    Friend WithEvents btEnviar As MisControles.BotonAzul
    Friend WithEvents btImprimirCuenta As MisControles.BotonAzul
    Friend WithEvents lbReferencia As MisControles.Etiqueta
    Friend WithEvents txtReferencia As MisControles.CajaTexto
    Friend WithEvents Teclado As Teclado.Teclado
End Class
