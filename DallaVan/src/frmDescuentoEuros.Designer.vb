<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDescuentoEuros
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
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.txtDescuentoEuros = New MisControles.CajaTexto()
        Me.btnAceptar = New MisControles.BotonAzul()
        Me.pnContenedor = New System.Windows.Forms.Panel()
        Me.TecladoNumerico1 = New TecladoNumerico.TecladoNumerico()
        Me.pnContenedor.SuspendLayout()
        Me.SuspendLayout()
        '
        'Etiqueta1
        '
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(22, 8)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(147, 21)
        Me.Etiqueta1.TabIndex = 50
        Me.Etiqueta1.Text = "Descuento en Euros"
        '
        'txtDescuentoEuros
        '
        Me.txtDescuentoEuros.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtDescuentoEuros.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDescuentoEuros.Font = New System.Drawing.Font("Segoe UI", 30.0!)
        Me.txtDescuentoEuros.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtDescuentoEuros.Location = New System.Drawing.Point(26, 35)
        Me.txtDescuentoEuros.Margin = New System.Windows.Forms.Padding(6)
        Me.txtDescuentoEuros.Name = "txtDescuentoEuros"
        Me.txtDescuentoEuros.Size = New System.Drawing.Size(366, 58)
        Me.txtDescuentoEuros.TabIndex = 51
        Me.txtDescuentoEuros.Tag = "Numbers"
        Me.txtDescuentoEuros.Text = "0"
        Me.txtDescuentoEuros.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAceptar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnAceptar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnAceptar.Location = New System.Drawing.Point(139, 105)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(137, 49)
        Me.btnAceptar.TabIndex = 52
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'pnContenedor
        '
        Me.pnContenedor.Controls.Add(Me.TecladoNumerico1)
        Me.pnContenedor.Controls.Add(Me.txtDescuentoEuros)
        Me.pnContenedor.Controls.Add(Me.btnAceptar)
        Me.pnContenedor.Controls.Add(Me.Etiqueta1)
        Me.pnContenedor.Location = New System.Drawing.Point(302, 178)
        Me.pnContenedor.Name = "pnContenedor"
        Me.pnContenedor.Size = New System.Drawing.Size(415, 431)
        Me.pnContenedor.TabIndex = 53
        '
        'TecladoNumerico1
        '
        Me.TecladoNumerico1.BackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(8, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.TecladoNumerico1.Location = New System.Drawing.Point(81, 199)
        Me.TecladoNumerico1.Name = "TecladoNumerico1"
        Me.TecladoNumerico1.Size = New System.Drawing.Size(252, 196)
        Me.TecladoNumerico1.TabIndex = 54
        '
        'frmDescuentoEuros
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.pnContenedor)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmDescuentoEuros"
        Me.Text = "Descuento en Euros"
        Me.pnContenedor.ResumeLayout(False)
        Me.pnContenedor.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents txtDescuentoEuros As MisControles.CajaTexto
    Friend WithEvents btnAceptar As MisControles.BotonAzul
    Friend WithEvents pnContenedor As System.Windows.Forms.Panel
    Friend WithEvents TecladoNumerico1 As TecladoNumerico.TecladoNumerico
End Class
