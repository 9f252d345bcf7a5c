<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDescuentoPorcentaje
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
        Me.btnAceptar = New MisControles.BotonAzul()
        Me.pnContenedor = New System.Windows.Forms.Panel()
        Me.cboDescuentoPorcentaje = New MisControles.Combo()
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
        Me.Etiqueta1.Size = New System.Drawing.Size(180, 21)
        Me.Etiqueta1.TabIndex = 50
        Me.Etiqueta1.Text = "Descuento en Porcentaje"
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAceptar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnAceptar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnAceptar.Location = New System.Drawing.Point(139, 103)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(137, 54)
        Me.btnAceptar.TabIndex = 52
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'pnContenedor
        '
        Me.pnContenedor.Controls.Add(Me.TecladoNumerico1)
        Me.pnContenedor.Controls.Add(Me.cboDescuentoPorcentaje)
        Me.pnContenedor.Controls.Add(Me.btnAceptar)
        Me.pnContenedor.Controls.Add(Me.Etiqueta1)
        Me.pnContenedor.Location = New System.Drawing.Point(302, 178)
        Me.pnContenedor.Name = "pnContenedor"
        Me.pnContenedor.Size = New System.Drawing.Size(415, 466)
        Me.pnContenedor.TabIndex = 53
        '
        'cboDescuentoPorcentaje
        '
        Me.cboDescuentoPorcentaje.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboDescuentoPorcentaje.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDescuentoPorcentaje.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboDescuentoPorcentaje.Font = New System.Drawing.Font("Segoe UI", 30.0!)
        Me.cboDescuentoPorcentaje.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboDescuentoPorcentaje.FormattingEnabled = True
        Me.cboDescuentoPorcentaje.Location = New System.Drawing.Point(26, 32)
        Me.cboDescuentoPorcentaje.Name = "cboDescuentoPorcentaje"
        Me.cboDescuentoPorcentaje.Size = New System.Drawing.Size(366, 62)
        Me.cboDescuentoPorcentaje.TabIndex = 53
        '
        'TecladoNumerico1
        '
        Me.TecladoNumerico1.BackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(8, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.TecladoNumerico1.Location = New System.Drawing.Point(81, 189)
        Me.TecladoNumerico1.Name = "TecladoNumerico1"
        Me.TecladoNumerico1.Size = New System.Drawing.Size(252, 196)
        Me.TecladoNumerico1.TabIndex = 54
        '
        'frmDescuentoPorcentaje
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.pnContenedor)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmDescuentoPorcentaje"
        Me.Text = "Descuento Porcentaje"
        Me.pnContenedor.ResumeLayout(False)
        Me.pnContenedor.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents btnAceptar As MisControles.BotonAzul
    Friend WithEvents pnContenedor As System.Windows.Forms.Panel
    Friend WithEvents cboDescuentoPorcentaje As MisControles.Combo
    Friend WithEvents TecladoNumerico1 As TecladoNumerico.TecladoNumerico
End Class
