<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlmacenes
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
        Me.dgvAlmacenes = New MisControles.Tabla()
        Me.btnNuevo = New MisControles.BotonAzul()
        Me.btnGuardar = New MisControles.BotonGris()
        Me.Etiqueta13 = New MisControles.Etiqueta()
        Me.txtObservaciones = New MisControles.CajaTextoGrande()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.txtNombre = New MisControles.CajaTexto()
        Me.btnEliminar = New MisControles.BotonGris()
        Me.cboRestaurantes = New MisControles.Combo()
        Me.Etiqueta8 = New MisControles.Etiqueta()
        CType(Me.dgvAlmacenes, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Teclado.TabIndex = 43
        '
        'dgvAlmacenes
        '
        Me.dgvAlmacenes.AllowUserToAddRows = False
        Me.dgvAlmacenes.AllowUserToDeleteRows = False
        Me.dgvAlmacenes.AllowUserToResizeColumns = False
        Me.dgvAlmacenes.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAlmacenes.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvAlmacenes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvAlmacenes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvAlmacenes.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(5)
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAlmacenes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvAlmacenes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAlmacenes.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvAlmacenes.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvAlmacenes.Location = New System.Drawing.Point(16, 144)
        Me.dgvAlmacenes.MultiSelect = False
        Me.dgvAlmacenes.Name = "dgvAlmacenes"
        Me.dgvAlmacenes.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvAlmacenes.RowHeadersVisible = False
        Me.dgvAlmacenes.RowTemplate.Height = 35
        Me.dgvAlmacenes.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAlmacenes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAlmacenes.Size = New System.Drawing.Size(622, 282)
        Me.dgvAlmacenes.TabIndex = 45
        '
        'btnNuevo
        '
        Me.btnNuevo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNuevo.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnNuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuevo.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnNuevo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnNuevo.Location = New System.Drawing.Point(16, 437)
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(176, 35)
        Me.btnNuevo.TabIndex = 46
        Me.btnNuevo.Text = "Nuevo almacén"
        Me.btnNuevo.UseVisualStyleBackColor = False
        '
        'btnGuardar
        '
        Me.btnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGuardar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnGuardar.Location = New System.Drawing.Point(897, 437)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(112, 35)
        Me.btnGuardar.TabIndex = 15
        Me.btnGuardar.Text = "Crear"
        Me.btnGuardar.UseVisualStyleBackColor = False
        '
        'Etiqueta13
        '
        Me.Etiqueta13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta13.AutoSize = True
        Me.Etiqueta13.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta13.Location = New System.Drawing.Point(644, 272)
        Me.Etiqueta13.Name = "Etiqueta13"
        Me.Etiqueta13.Size = New System.Drawing.Size(112, 21)
        Me.Etiqueta13.TabIndex = 27
        Me.Etiqueta13.Text = "Observaciones"
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtObservaciones.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtObservaciones.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtObservaciones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtObservaciones.Location = New System.Drawing.Point(648, 296)
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(361, 129)
        Me.txtObservaciones.TabIndex = 14
        Me.txtObservaciones.Text = ""
        '
        'Etiqueta1
        '
        Me.Etiqueta1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(644, 206)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(68, 21)
        Me.Etiqueta1.TabIndex = 13
        Me.Etiqueta1.Text = "Nombre"
        '
        'txtNombre
        '
        Me.txtNombre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNombre.BackColor = System.Drawing.Color.LightCoral
        Me.txtNombre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNombre.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtNombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtNombre.Location = New System.Drawing.Point(647, 233)
        Me.txtNombre.Margin = New System.Windows.Forms.Padding(6)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(362, 33)
        Me.txtNombre.TabIndex = 1
        Me.txtNombre.Tag = "Empty"
        '
        'btnEliminar
        '
        Me.btnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEliminar.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnEliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEliminar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnEliminar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnEliminar.Location = New System.Drawing.Point(779, 437)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(112, 35)
        Me.btnEliminar.TabIndex = 49
        Me.btnEliminar.Text = "Eliminar"
        Me.btnEliminar.UseVisualStyleBackColor = False
        Me.btnEliminar.Visible = False
        '
        'cboRestaurantes
        '
        Me.cboRestaurantes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboRestaurantes.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboRestaurantes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRestaurantes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboRestaurantes.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboRestaurantes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboRestaurantes.FormattingEnabled = True
        Me.cboRestaurantes.Location = New System.Drawing.Point(647, 170)
        Me.cboRestaurantes.Name = "cboRestaurantes"
        Me.cboRestaurantes.Size = New System.Drawing.Size(362, 33)
        Me.cboRestaurantes.TabIndex = 98
        '
        'Etiqueta8
        '
        Me.Etiqueta8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta8.AutoSize = True
        Me.Etiqueta8.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta8.Location = New System.Drawing.Point(644, 144)
        Me.Etiqueta8.Name = "Etiqueta8"
        Me.Etiqueta8.Size = New System.Drawing.Size(93, 21)
        Me.Etiqueta8.TabIndex = 99
        Me.Etiqueta8.Text = "Restaurante"
        '
        'frmAlmacenes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.cboRestaurantes)
        Me.Controls.Add(Me.Etiqueta8)
        Me.Controls.Add(Me.btnEliminar)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.btnNuevo)
        Me.Controls.Add(Me.Etiqueta13)
        Me.Controls.Add(Me.dgvAlmacenes)
        Me.Controls.Add(Me.txtObservaciones)
        Me.Controls.Add(Me.Teclado)
        Me.Controls.Add(Me.Etiqueta1)
        Me.Controls.Add(Me.txtNombre)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 728)
        Me.Name = "frmAlmacenes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmProveedores"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        CType(Me.dgvAlmacenes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Teclado As Teclado.Teclado
    Friend WithEvents dgvAlmacenes As MisControles.Tabla
    Friend WithEvents btnNuevo As MisControles.BotonAzul
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents txtNombre As MisControles.CajaTexto
    Friend WithEvents btnGuardar As MisControles.BotonGris
    Friend WithEvents Etiqueta13 As MisControles.Etiqueta
    Friend WithEvents txtObservaciones As MisControles.CajaTextoGrande
    Friend WithEvents btnEliminar As MisControles.BotonGris
    Friend WithEvents cboRestaurantes As MisControles.Combo
    Friend WithEvents Etiqueta8 As MisControles.Etiqueta
End Class
