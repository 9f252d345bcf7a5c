<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFactura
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
        Me.dtFecha = New System.Windows.Forms.DateTimePicker()
        Me.Etiqueta9 = New MisControles.Etiqueta()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.txtCliente = New MisControles.CajaTexto()
        Me.txtCIF = New MisControles.CajaTexto()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.Etiqueta3 = New MisControles.Etiqueta()
        Me.txtDireccion = New MisControles.CajaTextoGrande()
        Me.btGenerarFactura = New MisControles.BotonAzul()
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
        Me.Teclado.TabIndex = 49
        '
        'dtFecha
        '
        Me.dtFecha.CalendarFont = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtFecha.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dtFecha.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dtFecha.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dtFecha.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.dtFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecha.Location = New System.Drawing.Point(25, 163)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Size = New System.Drawing.Size(181, 32)
        Me.dtFecha.TabIndex = 99
        '
        'Etiqueta9
        '
        Me.Etiqueta9.AutoSize = True
        Me.Etiqueta9.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta9.Location = New System.Drawing.Point(22, 136)
        Me.Etiqueta9.Name = "Etiqueta9"
        Me.Etiqueta9.Size = New System.Drawing.Size(50, 21)
        Me.Etiqueta9.TabIndex = 100
        Me.Etiqueta9.Text = "Fecha"
        '
        'Etiqueta1
        '
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(211, 136)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(58, 21)
        Me.Etiqueta1.TabIndex = 101
        Me.Etiqueta1.Text = "Cliente"
        '
        'txtCliente
        '
        Me.txtCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtCliente.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCliente.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtCliente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtCliente.Location = New System.Drawing.Point(215, 163)
        Me.txtCliente.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(797, 31)
        Me.txtCliente.TabIndex = 102
        Me.txtCliente.Tag = "EMPTY"
        '
        'txtCIF
        '
        Me.txtCIF.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtCIF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCIF.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtCIF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtCIF.Location = New System.Drawing.Point(25, 230)
        Me.txtCIF.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCIF.Name = "txtCIF"
        Me.txtCIF.Size = New System.Drawing.Size(181, 31)
        Me.txtCIF.TabIndex = 104
        Me.txtCIF.Tag = "EMPTY"
        '
        'Etiqueta2
        '
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(21, 203)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(32, 21)
        Me.Etiqueta2.TabIndex = 103
        Me.Etiqueta2.Text = "CIF"
        '
        'Etiqueta3
        '
        Me.Etiqueta3.AutoSize = True
        Me.Etiqueta3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta3.Location = New System.Drawing.Point(211, 203)
        Me.Etiqueta3.Name = "Etiqueta3"
        Me.Etiqueta3.Size = New System.Drawing.Size(75, 21)
        Me.Etiqueta3.TabIndex = 105
        Me.Etiqueta3.Text = "Direccion"
        '
        'txtDireccion
        '
        Me.txtDireccion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDireccion.BackColor = System.Drawing.Color.LightCoral
        Me.txtDireccion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDireccion.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtDireccion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtDireccion.Location = New System.Drawing.Point(215, 230)
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(797, 31)
        Me.txtDireccion.TabIndex = 106
        Me.txtDireccion.Tag = "EMPTY"
        Me.txtDireccion.Text = ""
        '
        'btGenerarFactura
        '
        Me.btGenerarFactura.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btGenerarFactura.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btGenerarFactura.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btGenerarFactura.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btGenerarFactura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btGenerarFactura.Location = New System.Drawing.Point(789, 399)
        Me.btGenerarFactura.Name = "btGenerarFactura"
        Me.btGenerarFactura.Size = New System.Drawing.Size(223, 71)
        Me.btGenerarFactura.TabIndex = 107
        Me.btGenerarFactura.Text = "Generar e imprimir"
        Me.btGenerarFactura.UseVisualStyleBackColor = False
        '
        'frmFactura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.btGenerarFactura)
        Me.Controls.Add(Me.txtDireccion)
        Me.Controls.Add(Me.Etiqueta3)
        Me.Controls.Add(Me.txtCIF)
        Me.Controls.Add(Me.Etiqueta2)
        Me.Controls.Add(Me.txtCliente)
        Me.Controls.Add(Me.Etiqueta1)
        Me.Controls.Add(Me.dtFecha)
        Me.Controls.Add(Me.Etiqueta9)
        Me.Controls.Add(Me.Teclado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmFactura"
        Me.Text = "LanreTec"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Teclado As Teclado.Teclado
    Friend WithEvents dtFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents Etiqueta9 As MisControles.Etiqueta
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents txtCliente As MisControles.CajaTexto
    Friend WithEvents txtCIF As MisControles.CajaTexto
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents Etiqueta3 As MisControles.Etiqueta
    Friend WithEvents txtDireccion As MisControles.CajaTextoGrande
    Friend WithEvents btGenerarFactura As MisControles.BotonAzul
End Class
