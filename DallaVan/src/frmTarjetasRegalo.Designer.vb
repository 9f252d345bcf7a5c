<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTarjetasRegalo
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
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.dgvTarjetas = New MisControles.Tabla()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.btCrear = New MisControles.BotonAzul()
        Me.cboRestaurantes = New MisControles.Combo()
        Me.Teclado = New Teclado.Teclado()
        Me.btEditar = New MisControles.BotonAzul()
        Me.btBorrar = New MisControles.BotonAzul()
        CType(Me.dgvTarjetas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Etiqueta2
        '
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(8, 203)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(101, 21)
        Me.Etiqueta2.TabIndex = 23
        Me.Etiqueta2.Text = "Promociones"
        '
        'dgvTarjetas
        '
        Me.dgvTarjetas.AllowUserToAddRows = False
        Me.dgvTarjetas.AllowUserToDeleteRows = False
        Me.dgvTarjetas.AllowUserToResizeColumns = False
        Me.dgvTarjetas.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTarjetas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvTarjetas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvTarjetas.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvTarjetas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(5)
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTarjetas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvTarjetas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTarjetas.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvTarjetas.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvTarjetas.Location = New System.Drawing.Point(12, 227)
        Me.dgvTarjetas.MultiSelect = False
        Me.dgvTarjetas.Name = "dgvTarjetas"
        Me.dgvTarjetas.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvTarjetas.RowHeadersVisible = False
        Me.dgvTarjetas.RowTemplate.Height = 35
        Me.dgvTarjetas.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTarjetas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTarjetas.Size = New System.Drawing.Size(984, 163)
        Me.dgvTarjetas.TabIndex = 22
        '
        'Etiqueta1
        '
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(8, 136)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(93, 21)
        Me.Etiqueta1.TabIndex = 21
        Me.Etiqueta1.Text = "Restaurante"
        '
        'btCrear
        '
        Me.btCrear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btCrear.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btCrear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btCrear.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btCrear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btCrear.Location = New System.Drawing.Point(441, 405)
        Me.btCrear.Name = "btCrear"
        Me.btCrear.Size = New System.Drawing.Size(181, 35)
        Me.btCrear.TabIndex = 20
        Me.btCrear.Text = "Crear Tarjeta"
        Me.btCrear.UseVisualStyleBackColor = False
        '
        'cboRestaurantes
        '
        Me.cboRestaurantes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboRestaurantes.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboRestaurantes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRestaurantes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboRestaurantes.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboRestaurantes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboRestaurantes.FormattingEnabled = True
        Me.cboRestaurantes.Items.AddRange(New Object() {"Seleccionar restaurante"})
        Me.cboRestaurantes.Location = New System.Drawing.Point(12, 160)
        Me.cboRestaurantes.Name = "cboRestaurantes"
        Me.cboRestaurantes.Size = New System.Drawing.Size(984, 33)
        Me.cboRestaurantes.TabIndex = 18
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
        'btEditar
        '
        Me.btEditar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btEditar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btEditar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btEditar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btEditar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btEditar.Location = New System.Drawing.Point(628, 405)
        Me.btEditar.Name = "btEditar"
        Me.btEditar.Size = New System.Drawing.Size(181, 35)
        Me.btEditar.TabIndex = 32
        Me.btEditar.Text = "Editar Tarjeta"
        Me.btEditar.UseVisualStyleBackColor = False
        '
        'btBorrar
        '
        Me.btBorrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btBorrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btBorrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btBorrar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btBorrar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btBorrar.Location = New System.Drawing.Point(815, 405)
        Me.btBorrar.Name = "btBorrar"
        Me.btBorrar.Size = New System.Drawing.Size(181, 35)
        Me.btBorrar.TabIndex = 31
        Me.btBorrar.Text = "Borrar Tarjeta"
        Me.btBorrar.UseVisualStyleBackColor = False
        '
        'frmTarjetasRegalo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.btEditar)
        Me.Controls.Add(Me.btBorrar)
        Me.Controls.Add(Me.Etiqueta2)
        Me.Controls.Add(Me.dgvTarjetas)
        Me.Controls.Add(Me.Etiqueta1)
        Me.Controls.Add(Me.btCrear)
        Me.Controls.Add(Me.cboRestaurantes)
        Me.Controls.Add(Me.Teclado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmTarjetasRegalo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmTarjetaRegalo"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        CType(Me.dgvTarjetas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Teclado As Teclado.Teclado
    Friend WithEvents cboRestaurantes As MisControles.Combo
    Friend WithEvents btCrear As MisControles.BotonAzul
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents dgvTarjetas As MisControles.Tabla
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents btEditar As MisControles.BotonAzul
    Friend WithEvents btBorrar As MisControles.BotonAzul
End Class
