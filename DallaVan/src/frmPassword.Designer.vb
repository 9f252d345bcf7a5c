<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPassword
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
        Me.Teclado = New Teclado.Teclado()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.txtPassword = New MisControles.CajaTexto()
        Me.btnAceptar = New MisControles.BotonAzul()
        Me.pnContenedor = New System.Windows.Forms.Panel()
        Me.lbIncorrecta = New MisControles.Etiqueta()
        Me.pnContenedor.SuspendLayout()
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
        'Etiqueta1
        '
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(22, 8)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(163, 21)
        Me.Etiqueta1.TabIndex = 50
        Me.Etiqueta1.Text = "Introduzca contraseña"
        '
        'txtPassword
        '
        Me.txtPassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtPassword.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPassword.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtPassword.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtPassword.Location = New System.Drawing.Point(26, 35)
        Me.txtPassword.Margin = New System.Windows.Forms.Padding(6)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(8226)
        Me.txtPassword.Size = New System.Drawing.Size(366, 33)
        Me.txtPassword.TabIndex = 51
        Me.txtPassword.Tag = "Numbers"
        Me.txtPassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAceptar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnAceptar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnAceptar.Location = New System.Drawing.Point(139, 117)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(137, 35)
        Me.btnAceptar.TabIndex = 52
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'pnContenedor
        '
        Me.pnContenedor.Controls.Add(Me.lbIncorrecta)
        Me.pnContenedor.Controls.Add(Me.txtPassword)
        Me.pnContenedor.Controls.Add(Me.btnAceptar)
        Me.pnContenedor.Controls.Add(Me.Etiqueta1)
        Me.pnContenedor.Location = New System.Drawing.Point(302, 178)
        Me.pnContenedor.Name = "pnContenedor"
        Me.pnContenedor.Size = New System.Drawing.Size(415, 163)
        Me.pnContenedor.TabIndex = 53
        '
        'lbIncorrecta
        '
        Me.lbIncorrecta.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.lbIncorrecta.ForeColor = System.Drawing.Color.Gold
        Me.lbIncorrecta.Location = New System.Drawing.Point(3, 78)
        Me.lbIncorrecta.Name = "lbIncorrecta"
        Me.lbIncorrecta.Size = New System.Drawing.Size(409, 31)
        Me.lbIncorrecta.TabIndex = 53
        Me.lbIncorrecta.Text = "Contraseña incorrecta"
        Me.lbIncorrecta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbIncorrecta.Visible = False
        '
        'frmPassword
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.pnContenedor)
        Me.Controls.Add(Me.Teclado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 728)
        Me.Name = "frmPassword"
        Me.Text = "Contraseña"
        Me.pnContenedor.ResumeLayout(False)
        Me.pnContenedor.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Teclado As Teclado.Teclado
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents txtPassword As MisControles.CajaTexto
    Friend WithEvents btnAceptar As MisControles.BotonAzul
    Friend WithEvents pnContenedor As System.Windows.Forms.Panel
    Friend WithEvents lbIncorrecta As MisControles.Etiqueta
End Class
