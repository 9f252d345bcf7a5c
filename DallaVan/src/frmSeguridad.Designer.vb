<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSeguridad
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
        Me.Combo1 = New MisControles.Combo()
        Me.btnAceptar = New MisControles.BotonAzul()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.CajaTexto1 = New MisControles.CajaTexto()
        Me.SuspendLayout()
        '
        'Etiqueta1
        '
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(146, 41)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(111, 21)
        Me.Etiqueta1.TabIndex = 0
        Me.Etiqueta1.Text = "Tipo de acceso"
        '
        'Combo1
        '
        Me.Combo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Combo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Combo1.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.Combo1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.Combo1.FormattingEnabled = True
        Me.Combo1.Items.AddRange(New Object() {"Administrador", "Usuario único", "Multiusuario sin cifrar", "Multiusuario cifrado"})
        Me.Combo1.Location = New System.Drawing.Point(150, 65)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.Size = New System.Drawing.Size(253, 33)
        Me.Combo1.TabIndex = 1
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAceptar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnAceptar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnAceptar.Location = New System.Drawing.Point(211, 219)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(127, 35)
        Me.btnAceptar.TabIndex = 3
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'Etiqueta2
        '
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(146, 124)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(175, 21)
        Me.Etiqueta2.TabIndex = 4
        Me.Etiqueta2.Text = "Segundos para bloqueo"
        '
        'CajaTexto1
        '
        Me.CajaTexto1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.CajaTexto1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CajaTexto1.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.CajaTexto1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.CajaTexto1.Location = New System.Drawing.Point(150, 151)
        Me.CajaTexto1.Margin = New System.Windows.Forms.Padding(6)
        Me.CajaTexto1.Name = "CajaTexto1"
        Me.CajaTexto1.Size = New System.Drawing.Size(253, 33)
        Me.CajaTexto1.TabIndex = 5
        Me.CajaTexto1.Tag = "Numbers"
        Me.CajaTexto1.Text = "300"
        Me.CajaTexto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmSeguridad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(549, 310)
        Me.Controls.Add(Me.CajaTexto1)
        Me.Controls.Add(Me.Etiqueta2)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.Combo1)
        Me.Controls.Add(Me.Etiqueta1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSeguridad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Opciones de Seguridad"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents Combo1 As MisControles.Combo
    Friend WithEvents btnAceptar As MisControles.BotonAzul
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents CajaTexto1 As MisControles.CajaTexto
End Class
