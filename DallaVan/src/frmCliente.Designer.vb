<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCliente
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
        Me.lbNombre = New MisControles.Etiqueta()
        Me.txtNombre = New MisControles.CajaTexto()
        Me.lbEmpresa = New MisControles.Etiqueta()
        Me.txtEmpresa = New MisControles.CajaTexto()
        Me.lbContacto = New MisControles.Etiqueta()
        Me.txtContacto = New MisControles.CajaTexto()
        Me.lbDNI = New MisControles.Etiqueta()
        Me.txtDNI = New MisControles.CajaTexto()
        Me.lbTelefono = New MisControles.Etiqueta()
        Me.txtTelefono = New MisControles.CajaTexto()
        Me.lbEmail = New MisControles.Etiqueta()
        Me.txtEmail = New MisControles.CajaTexto()
        Me.lbDireccion = New MisControles.Etiqueta()
        Me.txtDireccion = New MisControles.CajaTexto()
        Me.lbNacionalidad = New MisControles.Etiqueta()
        Me.txtNacionalidad = New MisControles.CajaTexto()
        Me.lbIdioma = New MisControles.Etiqueta()
        Me.txtIdioma = New MisControles.CajaTexto()
        Me.btGuardar = New MisControles.BotonAzul()
        Me.Teclado = New Teclado.Teclado()
        Me.SuspendLayout()
        '
        'lbNombre
        '
        Me.lbNombre.AutoSize = True
        Me.lbNombre.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbNombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbNombre.Location = New System.Drawing.Point(12, 140)
        Me.lbNombre.Name = "lbNombre"
        Me.lbNombre.Size = New System.Drawing.Size(100, 21)
        Me.lbNombre.TabIndex = 0
        Me.lbNombre.Text = "Nombre"
        '
        'txtNombre
        '
        Me.txtNombre.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtNombre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNombre.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtNombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtNombre.Location = New System.Drawing.Point(12, 162)
        Me.txtNombre.Margin = New System.Windows.Forms.Padding(6)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(320, 33)
        Me.txtNombre.TabIndex = 1
        '
        'lbEmpresa
        '
        Me.lbEmpresa.AutoSize = True
        Me.lbEmpresa.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbEmpresa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbEmpresa.Location = New System.Drawing.Point(352, 140)
        Me.lbEmpresa.Name = "lbEmpresa"
        Me.lbEmpresa.Size = New System.Drawing.Size(100, 21)
        Me.lbEmpresa.TabIndex = 2
        Me.lbEmpresa.Text = "Empresa"
        '
        'txtEmpresa
        '
        Me.txtEmpresa.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtEmpresa.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEmpresa.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtEmpresa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtEmpresa.Location = New System.Drawing.Point(352, 162)
        Me.txtEmpresa.Margin = New System.Windows.Forms.Padding(6)
        Me.txtEmpresa.Name = "txtEmpresa"
        Me.txtEmpresa.Size = New System.Drawing.Size(320, 33)
        Me.txtEmpresa.TabIndex = 3
        '
        'lbContacto
        '
        Me.lbContacto.AutoSize = True
        Me.lbContacto.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbContacto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbContacto.Location = New System.Drawing.Point(692, 140)
        Me.lbContacto.Name = "lbContacto"
        Me.lbContacto.Size = New System.Drawing.Size(100, 21)
        Me.lbContacto.TabIndex = 4
        Me.lbContacto.Text = "Persona de contacto"
        '
        'txtContacto
        '
        Me.txtContacto.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtContacto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtContacto.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtContacto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtContacto.Location = New System.Drawing.Point(692, 162)
        Me.txtContacto.Margin = New System.Windows.Forms.Padding(6)
        Me.txtContacto.Name = "txtContacto"
        Me.txtContacto.Size = New System.Drawing.Size(320, 33)
        Me.txtContacto.TabIndex = 5
        '
        'lbDNI
        '
        Me.lbDNI.AutoSize = True
        Me.lbDNI.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbDNI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbDNI.Location = New System.Drawing.Point(12, 205)
        Me.lbDNI.Name = "lbDNI"
        Me.lbDNI.Size = New System.Drawing.Size(100, 21)
        Me.lbDNI.TabIndex = 6
        Me.lbDNI.Text = "DNI"
        '
        'txtDNI
        '
        Me.txtDNI.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtDNI.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDNI.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtDNI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtDNI.Location = New System.Drawing.Point(12, 227)
        Me.txtDNI.Margin = New System.Windows.Forms.Padding(6)
        Me.txtDNI.Name = "txtDNI"
        Me.txtDNI.Size = New System.Drawing.Size(320, 33)
        Me.txtDNI.TabIndex = 7
        '
        'lbTelefono
        '
        Me.lbTelefono.AutoSize = True
        Me.lbTelefono.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbTelefono.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbTelefono.Location = New System.Drawing.Point(352, 205)
        Me.lbTelefono.Name = "lbTelefono"
        Me.lbTelefono.Size = New System.Drawing.Size(100, 21)
        Me.lbTelefono.TabIndex = 8
        Me.lbTelefono.Text = "Teléfono"
        '
        'txtTelefono
        '
        Me.txtTelefono.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtTelefono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTelefono.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtTelefono.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtTelefono.Location = New System.Drawing.Point(352, 227)
        Me.txtTelefono.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(320, 33)
        Me.txtTelefono.TabIndex = 9
        '
        'lbEmail
        '
        Me.lbEmail.AutoSize = True
        Me.lbEmail.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbEmail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbEmail.Location = New System.Drawing.Point(692, 205)
        Me.lbEmail.Name = "lbEmail"
        Me.lbEmail.Size = New System.Drawing.Size(100, 21)
        Me.lbEmail.TabIndex = 10
        Me.lbEmail.Text = "Email"
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEmail.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtEmail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtEmail.Location = New System.Drawing.Point(692, 227)
        Me.txtEmail.Margin = New System.Windows.Forms.Padding(6)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(320, 33)
        Me.txtEmail.TabIndex = 11
        '
        'lbDireccion
        '
        Me.lbDireccion.AutoSize = True
        Me.lbDireccion.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbDireccion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbDireccion.Location = New System.Drawing.Point(12, 270)
        Me.lbDireccion.Name = "lbDireccion"
        Me.lbDireccion.Size = New System.Drawing.Size(100, 21)
        Me.lbDireccion.TabIndex = 12
        Me.lbDireccion.Text = "Dirección"
        '
        'txtDireccion
        '
        Me.txtDireccion.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtDireccion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDireccion.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtDireccion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtDireccion.Location = New System.Drawing.Point(12, 292)
        Me.txtDireccion.Margin = New System.Windows.Forms.Padding(6)
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(320, 33)
        Me.txtDireccion.TabIndex = 13
        '
        'lbNacionalidad
        '
        Me.lbNacionalidad.AutoSize = True
        Me.lbNacionalidad.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbNacionalidad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbNacionalidad.Location = New System.Drawing.Point(352, 270)
        Me.lbNacionalidad.Name = "lbNacionalidad"
        Me.lbNacionalidad.Size = New System.Drawing.Size(100, 21)
        Me.lbNacionalidad.TabIndex = 14
        Me.lbNacionalidad.Text = "Nacionalidad"
        '
        'txtNacionalidad
        '
        Me.txtNacionalidad.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtNacionalidad.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNacionalidad.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtNacionalidad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtNacionalidad.Location = New System.Drawing.Point(352, 292)
        Me.txtNacionalidad.Margin = New System.Windows.Forms.Padding(6)
        Me.txtNacionalidad.Name = "txtNacionalidad"
        Me.txtNacionalidad.Size = New System.Drawing.Size(320, 33)
        Me.txtNacionalidad.TabIndex = 15
        '
        'lbIdioma
        '
        Me.lbIdioma.AutoSize = True
        Me.lbIdioma.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbIdioma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbIdioma.Location = New System.Drawing.Point(692, 270)
        Me.lbIdioma.Name = "lbIdioma"
        Me.lbIdioma.Size = New System.Drawing.Size(100, 21)
        Me.lbIdioma.TabIndex = 16
        Me.lbIdioma.Text = "Idioma"
        '
        'txtIdioma
        '
        Me.txtIdioma.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtIdioma.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIdioma.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtIdioma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtIdioma.Location = New System.Drawing.Point(692, 292)
        Me.txtIdioma.Margin = New System.Windows.Forms.Padding(6)
        Me.txtIdioma.Name = "txtIdioma"
        Me.txtIdioma.Size = New System.Drawing.Size(320, 33)
        Me.txtIdioma.TabIndex = 17
        '
        'btGuardar
        '
        Me.btGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btGuardar.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btGuardar.Location = New System.Drawing.Point(852, 437)
        Me.btGuardar.Name = "btGuardar"
        Me.btGuardar.Size = New System.Drawing.Size(160, 35)
        Me.btGuardar.TabIndex = 18
        Me.btGuardar.Text = "Guardar cliente"
        Me.btGuardar.UseVisualStyleBackColor = False
        '
        'Teclado
        '
        Me.Teclado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Teclado.BackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(8, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.Teclado.Location = New System.Drawing.Point(0, 482)
        Me.Teclado.Name = "Teclado"
        Me.Teclado.Size = New System.Drawing.Size(1024, 246)
        Me.Teclado.TabIndex = 19
        '
        'frmCliente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.Teclado)
        Me.Controls.Add(Me.btGuardar)
        Me.Controls.Add(Me.txtIdioma)
        Me.Controls.Add(Me.lbIdioma)
        Me.Controls.Add(Me.txtNacionalidad)
        Me.Controls.Add(Me.lbNacionalidad)
        Me.Controls.Add(Me.txtDireccion)
        Me.Controls.Add(Me.lbDireccion)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.lbEmail)
        Me.Controls.Add(Me.txtTelefono)
        Me.Controls.Add(Me.lbTelefono)
        Me.Controls.Add(Me.txtDNI)
        Me.Controls.Add(Me.lbDNI)
        Me.Controls.Add(Me.txtContacto)
        Me.Controls.Add(Me.lbContacto)
        Me.Controls.Add(Me.txtEmpresa)
        Me.Controls.Add(Me.lbEmpresa)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.lbNombre)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmCliente"
        Me.Text = "Cliente"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbNombre As MisControles.Etiqueta
    Friend WithEvents txtNombre As MisControles.CajaTexto
    Friend WithEvents lbEmpresa As MisControles.Etiqueta
    Friend WithEvents txtEmpresa As MisControles.CajaTexto
    Friend WithEvents lbContacto As MisControles.Etiqueta
    Friend WithEvents txtContacto As MisControles.CajaTexto
    Friend WithEvents lbDNI As MisControles.Etiqueta
    Friend WithEvents txtDNI As MisControles.CajaTexto
    Friend WithEvents lbTelefono As MisControles.Etiqueta
    Friend WithEvents txtTelefono As MisControles.CajaTexto
    Friend WithEvents lbEmail As MisControles.Etiqueta
    Friend WithEvents txtEmail As MisControles.CajaTexto
    Friend WithEvents lbDireccion As MisControles.Etiqueta
    Friend WithEvents txtDireccion As MisControles.CajaTexto
    Friend WithEvents lbNacionalidad As MisControles.Etiqueta
    Friend WithEvents txtNacionalidad As MisControles.CajaTexto
    Friend WithEvents lbIdioma As MisControles.Etiqueta
    Friend WithEvents txtIdioma As MisControles.CajaTexto
    Friend WithEvents btGuardar As MisControles.BotonAzul
    Friend WithEvents Teclado As Teclado.Teclado
End Class
