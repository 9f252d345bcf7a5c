<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTPV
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
        Me.Teclado = New Teclado.Teclado()
        Me.Etiqueta3 = New MisControles.Etiqueta()
        Me.cboAlmacen = New MisControles.Combo()
        Me.Etiqueta4 = New MisControles.Etiqueta()
        Me.cboActivo = New MisControles.Combo()
        Me.btnGuardar = New MisControles.BotonAzul()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.txtNombre = New MisControles.CajaTexto()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.cboTipoAcceso = New MisControles.Combo()
        Me.Etiqueta5 = New MisControles.Etiqueta()
        Me.txtTiempoBloqueo = New MisControles.CajaTexto()
        Me.txtEfectivo = New MisControles.CajaTexto()
        Me.Etiqueta6 = New MisControles.Etiqueta()
        Me.btAlmacenes = New MisControles.BotonAzul()
        Me.cboUbicaciones = New MisControles.Combo()
        Me.Etiqueta7 = New MisControles.Etiqueta()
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
        'Etiqueta3
        '
        Me.Etiqueta3.AutoSize = True
        Me.Etiqueta3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta3.Location = New System.Drawing.Point(383, 231)
        Me.Etiqueta3.Name = "Etiqueta3"
        Me.Etiqueta3.Size = New System.Drawing.Size(70, 21)
        Me.Etiqueta3.TabIndex = 20
        Me.Etiqueta3.Text = "Almacén"
        '
        'cboAlmacen
        '
        Me.cboAlmacen.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboAlmacen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAlmacen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboAlmacen.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboAlmacen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboAlmacen.FormattingEnabled = True
        Me.cboAlmacen.Location = New System.Drawing.Point(387, 259)
        Me.cboAlmacen.Name = "cboAlmacen"
        Me.cboAlmacen.Size = New System.Drawing.Size(337, 33)
        Me.cboAlmacen.TabIndex = 23
        '
        'Etiqueta4
        '
        Me.Etiqueta4.AutoSize = True
        Me.Etiqueta4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta4.Location = New System.Drawing.Point(383, 298)
        Me.Etiqueta4.Name = "Etiqueta4"
        Me.Etiqueta4.Size = New System.Drawing.Size(113, 21)
        Me.Etiqueta4.TabIndex = 24
        Me.Etiqueta4.Text = "Activo/Inactivo"
        '
        'cboActivo
        '
        Me.cboActivo.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboActivo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboActivo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboActivo.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboActivo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboActivo.FormattingEnabled = True
        Me.cboActivo.Location = New System.Drawing.Point(387, 326)
        Me.cboActivo.Name = "cboActivo"
        Me.cboActivo.Size = New System.Drawing.Size(337, 33)
        Me.cboActivo.TabIndex = 25
        '
        'btnGuardar
        '
        Me.btnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGuardar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnGuardar.Location = New System.Drawing.Point(883, 432)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(129, 35)
        Me.btnGuardar.TabIndex = 26
        Me.btnGuardar.Text = "Guardar"
        Me.btnGuardar.UseVisualStyleBackColor = False
        '
        'Etiqueta1
        '
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(34, 166)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(191, 21)
        Me.Etiqueta1.TabIndex = 28
        Me.Etiqueta1.Text = "Nombre coloquial del TPV"
        '
        'txtNombre
        '
        Me.txtNombre.BackColor = System.Drawing.Color.LightCoral
        Me.txtNombre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNombre.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtNombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtNombre.Location = New System.Drawing.Point(38, 193)
        Me.txtNombre.Margin = New System.Windows.Forms.Padding(6)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(337, 33)
        Me.txtNombre.TabIndex = 29
        Me.txtNombre.Tag = "EMPTY"
        '
        'Etiqueta2
        '
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(34, 231)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(111, 21)
        Me.Etiqueta2.TabIndex = 30
        Me.Etiqueta2.Text = "Tipo de acceso"
        '
        'cboTipoAcceso
        '
        Me.cboTipoAcceso.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboTipoAcceso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTipoAcceso.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboTipoAcceso.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboTipoAcceso.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboTipoAcceso.FormattingEnabled = True
        Me.cboTipoAcceso.Location = New System.Drawing.Point(38, 259)
        Me.cboTipoAcceso.Name = "cboTipoAcceso"
        Me.cboTipoAcceso.Size = New System.Drawing.Size(337, 33)
        Me.cboTipoAcceso.TabIndex = 31
        '
        'Etiqueta5
        '
        Me.Etiqueta5.AutoSize = True
        Me.Etiqueta5.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta5.Location = New System.Drawing.Point(34, 298)
        Me.Etiqueta5.Name = "Etiqueta5"
        Me.Etiqueta5.Size = New System.Drawing.Size(346, 21)
        Me.Etiqueta5.TabIndex = 32
        Me.Etiqueta5.Text = "Segundos de espera para bloqueo (0 = ninguno)"
        '
        'txtTiempoBloqueo
        '
        Me.txtTiempoBloqueo.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtTiempoBloqueo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTiempoBloqueo.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtTiempoBloqueo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtTiempoBloqueo.Location = New System.Drawing.Point(38, 326)
        Me.txtTiempoBloqueo.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTiempoBloqueo.Name = "txtTiempoBloqueo"
        Me.txtTiempoBloqueo.Size = New System.Drawing.Size(337, 33)
        Me.txtTiempoBloqueo.TabIndex = 33
        Me.txtTiempoBloqueo.Tag = "NUMBERS"
        Me.txtTiempoBloqueo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEfectivo
        '
        Me.txtEfectivo.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtEfectivo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEfectivo.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtEfectivo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtEfectivo.Location = New System.Drawing.Point(387, 193)
        Me.txtEfectivo.Margin = New System.Windows.Forms.Padding(6)
        Me.txtEfectivo.Name = "txtEfectivo"
        Me.txtEfectivo.Size = New System.Drawing.Size(337, 33)
        Me.txtEfectivo.TabIndex = 35
        Me.txtEfectivo.Tag = "NUMBERS"
        Me.txtEfectivo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Etiqueta6
        '
        Me.Etiqueta6.AutoSize = True
        Me.Etiqueta6.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta6.Location = New System.Drawing.Point(383, 166)
        Me.Etiqueta6.Name = "Etiqueta6"
        Me.Etiqueta6.Size = New System.Drawing.Size(116, 21)
        Me.Etiqueta6.TabIndex = 34
        Me.Etiqueta6.Text = "Efectivo en caja"
        '
        'btAlmacenes
        '
        Me.btAlmacenes.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btAlmacenes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btAlmacenes.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btAlmacenes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btAlmacenes.Location = New System.Drawing.Point(730, 258)
        Me.btAlmacenes.Name = "btAlmacenes"
        Me.btAlmacenes.Size = New System.Drawing.Size(35, 35)
        Me.btAlmacenes.TabIndex = 36
        Me.btAlmacenes.Text = "+"
        Me.btAlmacenes.UseVisualStyleBackColor = False
        '
        'cboUbicaciones
        '
        Me.cboUbicaciones.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboUbicaciones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUbicaciones.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboUbicaciones.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboUbicaciones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboUbicaciones.FormattingEnabled = True
        Me.cboUbicaciones.Location = New System.Drawing.Point(38, 389)
        Me.cboUbicaciones.Name = "cboUbicaciones"
        Me.cboUbicaciones.Size = New System.Drawing.Size(686, 33)
        Me.cboUbicaciones.TabIndex = 0
        '
        'Etiqueta7
        '
        Me.Etiqueta7.AutoSize = True
        Me.Etiqueta7.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta7.Location = New System.Drawing.Point(34, 365)
        Me.Etiqueta7.Name = "Etiqueta7"
        Me.Etiqueta7.Size = New System.Drawing.Size(162, 21)
        Me.Etiqueta7.TabIndex = 37
        Me.Etiqueta7.Text = "Ubicación de este TPV"
        '
        'frmTPV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.Etiqueta7)
        Me.Controls.Add(Me.cboUbicaciones)
        Me.Controls.Add(Me.btAlmacenes)
        Me.Controls.Add(Me.txtEfectivo)
        Me.Controls.Add(Me.Etiqueta6)
        Me.Controls.Add(Me.txtTiempoBloqueo)
        Me.Controls.Add(Me.Etiqueta5)
        Me.Controls.Add(Me.cboTipoAcceso)
        Me.Controls.Add(Me.Etiqueta2)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.Etiqueta1)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.cboActivo)
        Me.Controls.Add(Me.Etiqueta4)
        Me.Controls.Add(Me.cboAlmacen)
        Me.Controls.Add(Me.Etiqueta3)
        Me.Controls.Add(Me.Teclado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 728)
        Me.Name = "frmTPV"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmTPV"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Teclado As Teclado.Teclado
    Friend WithEvents Etiqueta3 As MisControles.Etiqueta
    Friend WithEvents cboAlmacen As MisControles.Combo
    Friend WithEvents Etiqueta4 As MisControles.Etiqueta
    Friend WithEvents cboActivo As MisControles.Combo
    Friend WithEvents btnGuardar As MisControles.BotonAzul
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents txtNombre As MisControles.CajaTexto
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents cboTipoAcceso As MisControles.Combo
    Friend WithEvents Etiqueta5 As MisControles.Etiqueta
    Friend WithEvents txtTiempoBloqueo As MisControles.CajaTexto
    Friend WithEvents txtEfectivo As MisControles.CajaTexto
    Friend WithEvents Etiqueta6 As MisControles.Etiqueta
    Friend WithEvents btAlmacenes As MisControles.BotonAzul
    Friend WithEvents cboUbicaciones As MisControles.Combo
    Friend WithEvents Etiqueta7 As MisControles.Etiqueta
End Class
