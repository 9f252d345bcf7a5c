<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPagarPorSeparado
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
        Me.Cabecera = New MisControles.CabeceraTPV()
        Me.dgvLineas = New MisControles.Tabla()
        Me.colId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIdArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFormato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colUD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colServido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMarchar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colGrupo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEsKit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEsMenu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEsSeparador = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPagar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btCuenta = New MisControles.BotonAzul()
        Me.dgvPagadores = New MisControles.Tabla()
        Me.btPagarSeleccionado = New MisControles.BotonAzul()
        Me.lbRestante = New MisControles.Etiqueta()
        CType(Me.dgvLineas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPagadores, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'dgvLineas
        '
        Me.dgvLineas.AllowUserToAddRows = False
        Me.dgvLineas.AllowUserToDeleteRows = False
        Me.dgvLineas.AllowUserToResizeRows = False
        Me.dgvLineas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvLineas.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvLineas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dgvLineas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colId, Me.colIdArticulo, Me.colFormato, Me.colNombre, Me.colUD, Me.colPrecio, Me.colServido, Me.colMarchar, Me.colGrupo, Me.colEsKit, Me.colEsMenu, Me.colEsSeparador, Me.colPagar})
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dgvLineas.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvLineas.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvLineas.Location = New System.Drawing.Point(12, 145)
        Me.dgvLineas.MultiSelect = False
        Me.dgvLineas.Name = "dgvLineas"
        Me.dgvLineas.ReadOnly = True
        Me.dgvLineas.RowHeadersVisible = False
        Me.dgvLineas.RowTemplate.Height = 35
        Me.dgvLineas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvLineas.Size = New System.Drawing.Size(560, 495)
        Me.dgvLineas.TabIndex = 1
        '
        'colId
        '
        Me.colId.HeaderText = "id"
        Me.colId.Name = "colId"
        Me.colId.Visible = False
        '
        'colIdArticulo
        '
        Me.colIdArticulo.HeaderText = "idArticulo"
        Me.colIdArticulo.Name = "colIdArticulo"
        Me.colIdArticulo.Visible = False
        '
        'colFormato
        '
        Me.colFormato.HeaderText = "Formato"
        Me.colFormato.Name = "colFormato"
        Me.colFormato.Visible = False
        '
        'colNombre
        '
        Me.colNombre.FillWeight = 300.0!
        Me.colNombre.HeaderText = "Artículo"
        Me.colNombre.Name = "colNombre"
        '
        'colUD
        '
        Me.colUD.HeaderText = "Ud."
        Me.colUD.Name = "colUD"
        '
        'colPrecio
        '
        Me.colPrecio.HeaderText = "Precio"
        Me.colPrecio.Name = "colPrecio"
        '
        'colServido
        '
        Me.colServido.HeaderText = "Servido"
        Me.colServido.Name = "colServido"
        Me.colServido.Visible = False
        '
        'colMarchar
        '
        Me.colMarchar.HeaderText = "Marchar"
        Me.colMarchar.Name = "colMarchar"
        Me.colMarchar.Visible = False
        '
        'colGrupo
        '
        Me.colGrupo.HeaderText = "Grupo"
        Me.colGrupo.Name = "colGrupo"
        Me.colGrupo.Visible = False
        '
        'colEsKit
        '
        Me.colEsKit.HeaderText = "Kit"
        Me.colEsKit.Name = "colEsKit"
        Me.colEsKit.Visible = False
        '
        'colEsMenu
        '
        Me.colEsMenu.HeaderText = "Menú"
        Me.colEsMenu.Name = "colEsMenu"
        Me.colEsMenu.Visible = False
        '
        'colEsSeparador
        '
        Me.colEsSeparador.HeaderText = "Separador"
        Me.colEsSeparador.Name = "colEsSeparador"
        Me.colEsSeparador.Visible = False
        '
        'colPagar
        '
        Me.colPagar.HeaderText = "Pagar"
        Me.colPagar.Name = "colPagar"
        Me.colPagar.Visible = False
        '
        'btCuenta
        '
        Me.btCuenta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btCuenta.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btCuenta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btCuenta.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btCuenta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btCuenta.Location = New System.Drawing.Point(12, 652)
        Me.btCuenta.Name = "btCuenta"
        Me.btCuenta.Size = New System.Drawing.Size(240, 64)
        Me.btCuenta.TabIndex = 2
        Me.btCuenta.Text = "CUENTA"
        Me.btCuenta.UseVisualStyleBackColor = False
        '
        'dgvPagadores
        '
        Me.dgvPagadores.AllowUserToAddRows = False
        Me.dgvPagadores.AllowUserToDeleteRows = False
        Me.dgvPagadores.AllowUserToResizeRows = False
        Me.dgvPagadores.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvPagadores.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvPagadores.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dgvPagadores.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvPagadores.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvPagadores.Location = New System.Drawing.Point(584, 145)
        Me.dgvPagadores.MultiSelect = False
        Me.dgvPagadores.Name = "dgvPagadores"
        Me.dgvPagadores.ReadOnly = True
        Me.dgvPagadores.RowHeadersVisible = False
        Me.dgvPagadores.RowTemplate.Height = 35
        Me.dgvPagadores.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPagadores.Size = New System.Drawing.Size(428, 495)
        Me.dgvPagadores.TabIndex = 3
        '
        'btPagarSeleccionado
        '
        Me.btPagarSeleccionado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btPagarSeleccionado.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btPagarSeleccionado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btPagarSeleccionado.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btPagarSeleccionado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btPagarSeleccionado.Location = New System.Drawing.Point(712, 652)
        Me.btPagarSeleccionado.Name = "btPagarSeleccionado"
        Me.btPagarSeleccionado.Size = New System.Drawing.Size(300, 64)
        Me.btPagarSeleccionado.TabIndex = 4
        Me.btPagarSeleccionado.Text = "COBRAR SELECCIONADO"
        Me.btPagarSeleccionado.UseVisualStyleBackColor = False
        '
        'lbRestante
        '
        Me.lbRestante.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbRestante.AutoSize = True
        Me.lbRestante.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.lbRestante.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbRestante.Location = New System.Drawing.Point(264, 670)
        Me.lbRestante.Name = "lbRestante"
        Me.lbRestante.Size = New System.Drawing.Size(0, 25)
        Me.lbRestante.TabIndex = 5
        '
        'frmPagarPorSeparado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.lbRestante)
        Me.Controls.Add(Me.btPagarSeleccionado)
        Me.Controls.Add(Me.dgvPagadores)
        Me.Controls.Add(Me.btCuenta)
        Me.Controls.Add(Me.dgvLineas)
        Me.Controls.Add(Me.Cabecera)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 728)
        Me.Name = "frmPagarPorSeparado"
        Me.Text = "Pagar por separado"
        CType(Me.dgvLineas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPagadores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Cabecera As MisControles.CabeceraTPV
    Friend WithEvents dgvLineas As MisControles.Tabla
    Friend WithEvents colId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIdArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFormato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colServido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMarchar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGrupo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEsKit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEsMenu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEsSeparador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPagar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btCuenta As MisControles.BotonAzul
    Friend WithEvents dgvPagadores As MisControles.Tabla
    Friend WithEvents btPagarSeleccionado As MisControles.BotonAzul
    Friend WithEvents lbRestante As MisControles.Etiqueta
End Class
