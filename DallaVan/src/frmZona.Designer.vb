<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZona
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
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.txtNombre = New MisControles.CajaTexto()
        Me.chkTPVs = New MisControles.CheckList()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.Etiqueta3 = New MisControles.Etiqueta()
        Me.btnGuardar = New MisControles.BotonAzul()
        Me.Etiqueta4 = New MisControles.Etiqueta()
        Me.cboTarifas = New MisControles.Combo()
        Me.lbPlanos = New MisControles.Etiqueta()
        Me.btPlanos = New MisControles.BotonAzul()
        Me.Zona = New MisControles.PanelContenedor()
        Me.lbComensales = New MisControles.Etiqueta()
        Me.lbPlano = New MisControles.Etiqueta()
        Me.chkCanon = New MisControles.Tick()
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
        Me.Etiqueta1.Location = New System.Drawing.Point(12, 158)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(209, 21)
        Me.Etiqueta1.TabIndex = 19
        Me.Etiqueta1.Text = "Nombre coloquial de la zona"
        '
        'txtNombre
        '
        Me.txtNombre.BackColor = System.Drawing.Color.LightCoral
        Me.txtNombre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNombre.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtNombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtNombre.Location = New System.Drawing.Point(16, 185)
        Me.txtNombre.Margin = New System.Windows.Forms.Padding(6)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(447, 33)
        Me.txtNombre.TabIndex = 20
        Me.txtNombre.Tag = "EMPTY"
        '
        'chkTPVs
        '
        Me.chkTPVs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkTPVs.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkTPVs.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.chkTPVs.CheckOnClick = True
        Me.chkTPVs.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.chkTPVs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.chkTPVs.FormattingEnabled = True
        Me.chkTPVs.IntegralHeight = False
        Me.chkTPVs.Location = New System.Drawing.Point(16, 314)
        Me.chkTPVs.Name = "chkTPVs"
        Me.chkTPVs.Size = New System.Drawing.Size(546, 110)
        Me.chkTPVs.TabIndex = 21
        '
        'Etiqueta2
        '
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(12, 290)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(100, 21)
        Me.Etiqueta2.TabIndex = 22
        Me.Etiqueta2.Text = "Asignar TPVs"
        '
        'Etiqueta3
        '
        Me.Etiqueta3.AutoSize = True
        Me.Etiqueta3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta3.Location = New System.Drawing.Point(469, 158)
        Me.Etiqueta3.Name = "Etiqueta3"
        Me.Etiqueta3.Size = New System.Drawing.Size(94, 21)
        Me.Etiqueta3.TabIndex = 23
        Me.Etiqueta3.Text = "Comensales"
        '
        'btnGuardar
        '
        Me.btnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGuardar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnGuardar.Location = New System.Drawing.Point(373, 430)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(190, 35)
        Me.btnGuardar.TabIndex = 25
        Me.btnGuardar.Text = "Guardar"
        Me.btnGuardar.UseVisualStyleBackColor = False
        '
        'Etiqueta4
        '
        Me.Etiqueta4.AutoSize = True
        Me.Etiqueta4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta4.Location = New System.Drawing.Point(12, 224)
        Me.Etiqueta4.Name = "Etiqueta4"
        Me.Etiqueta4.Size = New System.Drawing.Size(47, 21)
        Me.Etiqueta4.TabIndex = 26
        Me.Etiqueta4.Text = "Tarifa"
        '
        'cboTarifas
        '
        Me.cboTarifas.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboTarifas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTarifas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboTarifas.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboTarifas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboTarifas.FormattingEnabled = True
        Me.cboTarifas.Location = New System.Drawing.Point(15, 251)
        Me.cboTarifas.Name = "cboTarifas"
        Me.cboTarifas.Size = New System.Drawing.Size(156, 33)
        Me.cboTarifas.TabIndex = 27
        '
        'lbPlanos
        '
        Me.lbPlanos.AutoSize = True
        Me.lbPlanos.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbPlanos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbPlanos.Location = New System.Drawing.Point(173, 224)
        Me.lbPlanos.Name = "lbPlanos"
        Me.lbPlanos.Size = New System.Drawing.Size(94, 21)
        Me.lbPlanos.TabIndex = 29
        Me.lbPlanos.Text = "Plano activo"
        '
        'btPlanos
        '
        Me.btPlanos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btPlanos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btPlanos.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btPlanos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btPlanos.Image = My.Resources.Resources.edit
        Me.btPlanos.Location = New System.Drawing.Point(528, 250)
        Me.btPlanos.Name = "btPlanos"
        Me.btPlanos.Size = New System.Drawing.Size(35, 35)
        Me.btPlanos.TabIndex = 31
        Me.btPlanos.UseVisualStyleBackColor = False
        '
        'Zona
        '
        Me.Zona.Aforo = 0
        Me.Zona.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Zona.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Zona.Location = New System.Drawing.Point(573, 163)
        Me.Zona.Name = "Zona"
        Me.Zona.Size = New System.Drawing.Size(439, 302)
        Me.Zona.TabIndex = 32
        '
        'lbComensales
        '
        Me.lbComensales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbComensales.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbComensales.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbComensales.Location = New System.Drawing.Point(472, 185)
        Me.lbComensales.Name = "lbComensales"
        Me.lbComensales.Size = New System.Drawing.Size(91, 33)
        Me.lbComensales.TabIndex = 33
        Me.lbComensales.Text = "0"
        Me.lbComensales.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbPlano
        '
        Me.lbPlano.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPlano.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lbPlano.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbPlano.Location = New System.Drawing.Point(177, 251)
        Me.lbPlano.Name = "lbPlano"
        Me.lbPlano.Size = New System.Drawing.Size(344, 33)
        Me.lbPlano.TabIndex = 34
        Me.lbPlano.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkCanon
        '
        Me.chkCanon.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkCanon.AutoSize = True
        Me.chkCanon.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.chkCanon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkCanon.Location = New System.Drawing.Point(16, 440)
        Me.chkCanon.Name = "chkCanon"
        Me.chkCanon.Size = New System.Drawing.Size(223, 25)
        Me.chkCanon.TabIndex = 35
        Me.chkCanon.Text = "En esta zona se cobra canon"
        Me.chkCanon.UseVisualStyleBackColor = True
        '
        'frmZona
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.chkCanon)
        Me.Controls.Add(Me.lbPlano)
        Me.Controls.Add(Me.lbComensales)
        Me.Controls.Add(Me.Zona)
        Me.Controls.Add(Me.btPlanos)
        Me.Controls.Add(Me.lbPlanos)
        Me.Controls.Add(Me.cboTarifas)
        Me.Controls.Add(Me.Etiqueta4)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.Etiqueta3)
        Me.Controls.Add(Me.Etiqueta2)
        Me.Controls.Add(Me.chkTPVs)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.Etiqueta1)
        Me.Controls.Add(Me.Teclado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmZona"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Zona"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Teclado As Teclado.Teclado
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents txtNombre As MisControles.CajaTexto
    Friend WithEvents chkTPVs As MisControles.CheckList
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents Etiqueta3 As MisControles.Etiqueta
    Friend WithEvents btnGuardar As MisControles.BotonAzul
    Friend WithEvents Etiqueta4 As MisControles.Etiqueta
    Friend WithEvents cboTarifas As MisControles.Combo
    Friend WithEvents lbPlanos As MisControles.Etiqueta
    Friend WithEvents btPlanos As MisControles.BotonAzul
    Friend WithEvents Zona As MisControles.PanelContenedor
    Friend WithEvents lbComensales As MisControles.Etiqueta
    Friend WithEvents lbPlano As MisControles.Etiqueta
    Friend WithEvents chkCanon As MisControles.Tick
End Class
