<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPesar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.txtGramos = New MisControles.CajaTexto()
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
        Me.Etiqueta1.Size = New System.Drawing.Size(190, 21)
        Me.Etiqueta1.TabIndex = 50
        Me.Etiqueta1.Text = "Peso del artículo (gramos)"
        '
        'txtGramos
        '
        Me.txtGramos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtGramos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGramos.Font = New System.Drawing.Font("Segoe UI", 30.0!)
        Me.txtGramos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtGramos.Location = New System.Drawing.Point(26, 35)
        Me.txtGramos.Margin = New System.Windows.Forms.Padding(6)
        Me.txtGramos.Name = "txtGramos"
        Me.txtGramos.Size = New System.Drawing.Size(366, 58)
        Me.txtGramos.TabIndex = 51
        Me.txtGramos.Tag = "Numbers"
        Me.txtGramos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.pnContenedor.Controls.Add(Me.txtGramos)
        Me.pnContenedor.Controls.Add(Me.btnAceptar)
        Me.pnContenedor.Controls.Add(Me.Etiqueta1)
        Me.pnContenedor.Location = New System.Drawing.Point(302, 178)
        Me.pnContenedor.Name = "pnContenedor"
        Me.pnContenedor.Size = New System.Drawing.Size(415, 436)
        Me.pnContenedor.TabIndex = 53
        '
        'TecladoNumerico1
        '
        Me.TecladoNumerico1.BackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(8, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.TecladoNumerico1.Location = New System.Drawing.Point(81, 199)
        Me.TecladoNumerico1.Name = "TecladoNumerico1"
        Me.TecladoNumerico1.Size = New System.Drawing.Size(252, 196)
        Me.TecladoNumerico1.TabIndex = 55
        '
        'frmPesar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.pnContenedor)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmPesar"
        Me.Text = "Pesar"
        Me.pnContenedor.ResumeLayout(False)
        Me.pnContenedor.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents txtGramos As MisControles.CajaTexto
    Friend WithEvents btnAceptar As MisControles.BotonAzul
    Friend WithEvents pnContenedor As System.Windows.Forms.Panel
    Friend WithEvents TecladoNumerico1 As TecladoNumerico.TecladoNumerico
End Class
