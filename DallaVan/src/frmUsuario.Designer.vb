<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUsuario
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
        Me.ofdFoto = New System.Windows.Forms.OpenFileDialog()
        Me.Teclado = New Teclado.Teclado()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.pbFoto = New MisControles.Imagen()
        Me.btnGuardar = New MisControles.BotonGris()
        Me.Agrupador2 = New MisControles.Agrupador()
        Me.cklPermisos = New MisControles.CheckList()
        Me.Agrupador1 = New MisControles.Agrupador()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Etiqueta5 = New MisControles.Etiqueta()
        Me.chkRestaurantes = New MisControles.CheckList()
        Me.chkTPVs = New MisControles.CheckList()
        Me.Etiqueta6 = New MisControles.Etiqueta()
        Me.txtTelefono = New MisControles.CajaTexto()
        Me.txtNombre = New MisControles.CajaTexto()
        Me.Etiqueta3 = New MisControles.Etiqueta()
        Me.Etiqueta4 = New MisControles.Etiqueta()
        Me.txtPassword = New MisControles.CajaTexto()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        CType(Me.pbFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Agrupador2.SuspendLayout()
        Me.Agrupador1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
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
        'Etiqueta1
        '
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(23, 136)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(41, 21)
        Me.Etiqueta1.TabIndex = 27
        Me.Etiqueta1.Text = "Foto"
        '
        'pbFoto
        '
        Me.pbFoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbFoto.Image = My.Resources.Resources.add
        Me.pbFoto.Location = New System.Drawing.Point(27, 160)
        Me.pbFoto.Name = "pbFoto"
        Me.pbFoto.Size = New System.Drawing.Size(90, 93)
        Me.pbFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbFoto.TabIndex = 26
        Me.pbFoto.TabStop = False
        '
        'btnGuardar
        '
        Me.btnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGuardar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnGuardar.Location = New System.Drawing.Point(628, 433)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(370, 35)
        Me.btnGuardar.TabIndex = 25
        Me.btnGuardar.Text = "Guardar usuario"
        Me.btnGuardar.UseVisualStyleBackColor = False
        '
        'Agrupador2
        '
        Me.Agrupador2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Agrupador2.Controls.Add(Me.cklPermisos)
        Me.Agrupador2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Agrupador2.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.Agrupador2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Agrupador2.Location = New System.Drawing.Point(628, 134)
        Me.Agrupador2.Name = "Agrupador2"
        Me.Agrupador2.Size = New System.Drawing.Size(368, 284)
        Me.Agrupador2.TabIndex = 24
        Me.Agrupador2.TabStop = False
        Me.Agrupador2.Text = "Permisos"
        '
        'cklPermisos
        '
        Me.cklPermisos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cklPermisos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cklPermisos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cklPermisos.CheckOnClick = True
        Me.cklPermisos.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cklPermisos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cklPermisos.FormattingEnabled = True
        Me.cklPermisos.IntegralHeight = False
        Me.cklPermisos.Location = New System.Drawing.Point(16, 33)
        Me.cklPermisos.Name = "cklPermisos"
        Me.cklPermisos.Size = New System.Drawing.Size(336, 233)
        Me.cklPermisos.TabIndex = 0
        '
        'Agrupador1
        '
        Me.Agrupador1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Agrupador1.Controls.Add(Me.SplitContainer1)
        Me.Agrupador1.Controls.Add(Me.txtTelefono)
        Me.Agrupador1.Controls.Add(Me.txtNombre)
        Me.Agrupador1.Controls.Add(Me.Etiqueta3)
        Me.Agrupador1.Controls.Add(Me.Etiqueta4)
        Me.Agrupador1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Agrupador1.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.Agrupador1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Agrupador1.Location = New System.Drawing.Point(143, 134)
        Me.Agrupador1.Name = "Agrupador1"
        Me.Agrupador1.Size = New System.Drawing.Size(464, 334)
        Me.Agrupador1.TabIndex = 23
        Me.Agrupador1.TabStop = False
        Me.Agrupador1.Text = "Datos personales"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(6, 98)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Etiqueta5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.chkRestaurantes)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkTPVs)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Etiqueta6)
        Me.SplitContainer1.Size = New System.Drawing.Size(452, 230)
        Me.SplitContainer1.SplitterDistance = 170
        Me.SplitContainer1.TabIndex = 36
        '
        'Etiqueta5
        '
        Me.Etiqueta5.AutoSize = True
        Me.Etiqueta5.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta5.Location = New System.Drawing.Point(-4, 0)
        Me.Etiqueta5.Name = "Etiqueta5"
        Me.Etiqueta5.Size = New System.Drawing.Size(100, 21)
        Me.Etiqueta5.TabIndex = 32
        Me.Etiqueta5.Text = "Restaurantes"
        '
        'chkRestaurantes
        '
        Me.chkRestaurantes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkRestaurantes.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkRestaurantes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.chkRestaurantes.CheckOnClick = True
        Me.chkRestaurantes.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.chkRestaurantes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.chkRestaurantes.FormattingEnabled = True
        Me.chkRestaurantes.Location = New System.Drawing.Point(0, 24)
        Me.chkRestaurantes.Name = "chkRestaurantes"
        Me.chkRestaurantes.Size = New System.Drawing.Size(167, 170)
        Me.chkRestaurantes.TabIndex = 35
        '
        'chkTPVs
        '
        Me.chkTPVs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkTPVs.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkTPVs.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.chkTPVs.CheckOnClick = True
        Me.chkTPVs.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.chkTPVs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.chkTPVs.FormattingEnabled = True
        Me.chkTPVs.Location = New System.Drawing.Point(3, 24)
        Me.chkTPVs.Name = "chkTPVs"
        Me.chkTPVs.Size = New System.Drawing.Size(275, 170)
        Me.chkTPVs.TabIndex = 33
        '
        'Etiqueta6
        '
        Me.Etiqueta6.AutoSize = True
        Me.Etiqueta6.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta6.Location = New System.Drawing.Point(-1, 0)
        Me.Etiqueta6.Name = "Etiqueta6"
        Me.Etiqueta6.Size = New System.Drawing.Size(43, 21)
        Me.Etiqueta6.TabIndex = 34
        Me.Etiqueta6.Text = "TPVs"
        '
        'txtTelefono
        '
        Me.txtTelefono.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTelefono.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtTelefono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTelefono.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtTelefono.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtTelefono.Location = New System.Drawing.Point(307, 56)
        Me.txtTelefono.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(151, 33)
        Me.txtTelefono.TabIndex = 28
        '
        'txtNombre
        '
        Me.txtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNombre.BackColor = System.Drawing.Color.LightCoral
        Me.txtNombre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNombre.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtNombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtNombre.Location = New System.Drawing.Point(6, 56)
        Me.txtNombre.Margin = New System.Windows.Forms.Padding(6)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(294, 33)
        Me.txtNombre.TabIndex = 26
        Me.txtNombre.Tag = "Empty"
        '
        'Etiqueta3
        '
        Me.Etiqueta3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta3.AutoSize = True
        Me.Etiqueta3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta3.Location = New System.Drawing.Point(303, 32)
        Me.Etiqueta3.Name = "Etiqueta3"
        Me.Etiqueta3.Size = New System.Drawing.Size(68, 21)
        Me.Etiqueta3.TabIndex = 27
        Me.Etiqueta3.Text = "Teléfono"
        '
        'Etiqueta4
        '
        Me.Etiqueta4.AutoSize = True
        Me.Etiqueta4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta4.Location = New System.Drawing.Point(2, 33)
        Me.Etiqueta4.Name = "Etiqueta4"
        Me.Etiqueta4.Size = New System.Drawing.Size(146, 21)
        Me.Etiqueta4.TabIndex = 25
        Me.Etiqueta4.Text = "Nombre y apellidos"
        '
        'txtPassword
        '
        Me.txtPassword.BackColor = System.Drawing.Color.LightCoral
        Me.txtPassword.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPassword.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtPassword.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtPassword.Location = New System.Drawing.Point(27, 280)
        Me.txtPassword.Margin = New System.Windows.Forms.Padding(6)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(107, 33)
        Me.txtPassword.TabIndex = 22
        Me.txtPassword.Tag = "Empty"
        '
        'Etiqueta2
        '
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(23, 256)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(89, 21)
        Me.Etiqueta2.TabIndex = 21
        Me.Etiqueta2.Text = "Contraseña"
        '
        'frmUsuario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.Etiqueta1)
        Me.Controls.Add(Me.pbFoto)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.Agrupador2)
        Me.Controls.Add(Me.Agrupador1)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.Etiqueta2)
        Me.Controls.Add(Me.Teclado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmUsuario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmUsuarios"
        CType(Me.pbFoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Agrupador2.ResumeLayout(False)
        Me.Agrupador1.ResumeLayout(False)
        Me.Agrupador1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Teclado As Teclado.Teclado
    Friend WithEvents txtPassword As MisControles.CajaTexto
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents Agrupador1 As MisControles.Agrupador
    Friend WithEvents txtTelefono As MisControles.CajaTexto
    Friend WithEvents txtNombre As MisControles.CajaTexto
    Friend WithEvents Etiqueta3 As MisControles.Etiqueta
    Friend WithEvents Etiqueta4 As MisControles.Etiqueta
    Friend WithEvents Agrupador2 As MisControles.Agrupador
    Friend WithEvents cklPermisos As MisControles.CheckList
    Friend WithEvents btnGuardar As MisControles.BotonGris
    Friend WithEvents Etiqueta5 As MisControles.Etiqueta
    Friend WithEvents pbFoto As MisControles.Imagen
    Friend WithEvents ofdFoto As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Etiqueta6 As MisControles.Etiqueta
    Friend WithEvents chkTPVs As MisControles.CheckList
    Friend WithEvents chkRestaurantes As MisControles.CheckList
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
End Class
