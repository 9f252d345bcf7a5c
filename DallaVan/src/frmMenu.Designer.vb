<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenu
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
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.dgvGrupos = New MisControles.Tabla()
        Me.txtNombre = New MisControles.CajaTexto()
        Me.btRenombrar = New MisControles.BotonAzul()
        Me.btAnadirGrupo = New MisControles.BotonAzul()
        Me.btBorrarGrupo = New MisControles.BotonAzul()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.dgvEntradas = New MisControles.Tabla()
        Me.btAnadirArticulo = New MisControles.BotonAzul()
        Me.btAnadirCategoria = New MisControles.BotonAzul()
        Me.btQuitar = New MisControles.BotonAzul()
        Me.Teclado = New Teclado.Teclado()
        CType(Me.dgvGrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvEntradas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Etiqueta1
        '
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(8, 136)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(54, 21)
        Me.Etiqueta1.TabIndex = 0
        Me.Etiqueta1.Text = "Grupos"
        '
        'dgvGrupos
        '
        Me.dgvGrupos.AllowUserToAddRows = False
        Me.dgvGrupos.AllowUserToDeleteRows = False
        Me.dgvGrupos.AllowUserToResizeColumns = False
        Me.dgvGrupos.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvGrupos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvGrupos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvGrupos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(5)
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvGrupos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvGrupos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvGrupos.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvGrupos.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvGrupos.Location = New System.Drawing.Point(12, 160)
        Me.dgvGrupos.MultiSelect = False
        Me.dgvGrupos.Name = "dgvGrupos"
        Me.dgvGrupos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvGrupos.RowHeadersVisible = False
        Me.dgvGrupos.RowTemplate.Height = 35
        Me.dgvGrupos.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvGrupos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvGrupos.Size = New System.Drawing.Size(330, 225)
        Me.dgvGrupos.TabIndex = 1
        '
        'txtNombre
        '
        Me.txtNombre.BackColor = System.Drawing.Color.LightCoral
        Me.txtNombre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNombre.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtNombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtNombre.Location = New System.Drawing.Point(12, 394)
        Me.txtNombre.Margin = New System.Windows.Forms.Padding(6)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(220, 33)
        Me.txtNombre.TabIndex = 2
        Me.txtNombre.Tag = "Empty"
        '
        'btRenombrar
        '
        Me.btRenombrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btRenombrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btRenombrar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btRenombrar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btRenombrar.Location = New System.Drawing.Point(240, 393)
        Me.btRenombrar.Name = "btRenombrar"
        Me.btRenombrar.Size = New System.Drawing.Size(102, 35)
        Me.btRenombrar.TabIndex = 3
        Me.btRenombrar.Text = "Renombrar"
        Me.btRenombrar.UseVisualStyleBackColor = False
        '
        'btAnadirGrupo
        '
        Me.btAnadirGrupo.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btAnadirGrupo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btAnadirGrupo.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btAnadirGrupo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btAnadirGrupo.Location = New System.Drawing.Point(12, 437)
        Me.btAnadirGrupo.Name = "btAnadirGrupo"
        Me.btAnadirGrupo.Size = New System.Drawing.Size(160, 35)
        Me.btAnadirGrupo.TabIndex = 4
        Me.btAnadirGrupo.Text = "Añadir grupo"
        Me.btAnadirGrupo.UseVisualStyleBackColor = False
        '
        'btBorrarGrupo
        '
        Me.btBorrarGrupo.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btBorrarGrupo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btBorrarGrupo.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btBorrarGrupo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btBorrarGrupo.Location = New System.Drawing.Point(182, 437)
        Me.btBorrarGrupo.Name = "btBorrarGrupo"
        Me.btBorrarGrupo.Size = New System.Drawing.Size(160, 35)
        Me.btBorrarGrupo.TabIndex = 5
        Me.btBorrarGrupo.Text = "Borrar grupo"
        Me.btBorrarGrupo.UseVisualStyleBackColor = False
        '
        'Etiqueta2
        '
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(356, 136)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(288, 21)
        Me.Etiqueta2.TabIndex = 6
        Me.Etiqueta2.Text = "Artículos y categorías del grupo"
        '
        'dgvEntradas
        '
        Me.dgvEntradas.AllowUserToAddRows = False
        Me.dgvEntradas.AllowUserToDeleteRows = False
        Me.dgvEntradas.AllowUserToResizeColumns = False
        Me.dgvEntradas.AllowUserToResizeRows = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvEntradas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvEntradas.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvEntradas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle5.Padding = New System.Windows.Forms.Padding(5)
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvEntradas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvEntradas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvEntradas.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvEntradas.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvEntradas.Location = New System.Drawing.Point(360, 160)
        Me.dgvEntradas.MultiSelect = False
        Me.dgvEntradas.Name = "dgvEntradas"
        Me.dgvEntradas.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvEntradas.RowHeadersVisible = False
        Me.dgvEntradas.RowTemplate.Height = 35
        Me.dgvEntradas.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvEntradas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvEntradas.Size = New System.Drawing.Size(652, 268)
        Me.dgvEntradas.TabIndex = 7
        '
        'btAnadirArticulo
        '
        Me.btAnadirArticulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btAnadirArticulo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btAnadirArticulo.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btAnadirArticulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btAnadirArticulo.Location = New System.Drawing.Point(360, 437)
        Me.btAnadirArticulo.Name = "btAnadirArticulo"
        Me.btAnadirArticulo.Size = New System.Drawing.Size(210, 35)
        Me.btAnadirArticulo.TabIndex = 8
        Me.btAnadirArticulo.Text = "Añadir artículo"
        Me.btAnadirArticulo.UseVisualStyleBackColor = False
        '
        'btAnadirCategoria
        '
        Me.btAnadirCategoria.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btAnadirCategoria.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btAnadirCategoria.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btAnadirCategoria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btAnadirCategoria.Location = New System.Drawing.Point(580, 437)
        Me.btAnadirCategoria.Name = "btAnadirCategoria"
        Me.btAnadirCategoria.Size = New System.Drawing.Size(210, 35)
        Me.btAnadirCategoria.TabIndex = 9
        Me.btAnadirCategoria.Text = "Añadir categoría"
        Me.btAnadirCategoria.UseVisualStyleBackColor = False
        '
        'btQuitar
        '
        Me.btQuitar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btQuitar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btQuitar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btQuitar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btQuitar.Location = New System.Drawing.Point(800, 437)
        Me.btQuitar.Name = "btQuitar"
        Me.btQuitar.Size = New System.Drawing.Size(212, 35)
        Me.btQuitar.TabIndex = 10
        Me.btQuitar.Text = "Quitar"
        Me.btQuitar.UseVisualStyleBackColor = False
        '
        'Teclado
        '
        Me.Teclado.BackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(8, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.Teclado.Location = New System.Drawing.Point(0, 482)
        Me.Teclado.Name = "Teclado"
        Me.Teclado.Size = New System.Drawing.Size(1024, 246)
        Me.Teclado.TabIndex = 11
        '
        'frmMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.Etiqueta1)
        Me.Controls.Add(Me.dgvGrupos)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.btRenombrar)
        Me.Controls.Add(Me.btAnadirGrupo)
        Me.Controls.Add(Me.btBorrarGrupo)
        Me.Controls.Add(Me.Etiqueta2)
        Me.Controls.Add(Me.dgvEntradas)
        Me.Controls.Add(Me.btAnadirArticulo)
        Me.Controls.Add(Me.btAnadirCategoria)
        Me.Controls.Add(Me.btQuitar)
        Me.Controls.Add(Me.Teclado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 728)
        Me.Name = "frmMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmMenu"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        CType(Me.dgvGrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvEntradas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents dgvGrupos As MisControles.Tabla
    Friend WithEvents txtNombre As MisControles.CajaTexto
    Friend WithEvents btRenombrar As MisControles.BotonAzul
    Friend WithEvents btAnadirGrupo As MisControles.BotonAzul
    Friend WithEvents btBorrarGrupo As MisControles.BotonAzul
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents dgvEntradas As MisControles.Tabla
    Friend WithEvents btAnadirArticulo As MisControles.BotonAzul
    Friend WithEvents btAnadirCategoria As MisControles.BotonAzul
    Friend WithEvents btQuitar As MisControles.BotonAzul
    Friend WithEvents Teclado As Teclado.Teclado
End Class
