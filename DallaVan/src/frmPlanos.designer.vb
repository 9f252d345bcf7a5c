<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPlanos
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
        Me.BotonAzul1 = New MisControles.BotonAzul()
        Me.chkActivo = New MisControles.Tick()
        Me.Etiqueta3 = New MisControles.Etiqueta()
        Me.lbOcupacion = New MisControles.Etiqueta()
        Me.txtPersonas = New MisControles.CajaTexto()
        Me.txtComensales = New MisControles.CajaTexto()
        Me.lbOcupacionr = New MisControles.Etiqueta()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.btMesa = New MisControles.BotonAzul()
        Me.btTaburete = New MisControles.BotonAzul()
        Me.btMuro = New MisControles.BotonAzul()
        Me.txtPlano = New MisControles.CajaTexto()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.btnBorrar = New MisControles.BotonAzul()
        Me.btnNuevo = New MisControles.BotonAzul()
        Me.btnGuardar = New MisControles.BotonAzul()
        Me.cboPlanos = New MisControles.Combo()
        Me.Zona = New MisControles.PanelContenedor()
        Me.Etiqueta4 = New MisControles.Etiqueta()
        Me.Agrupador1 = New MisControles.Agrupador()
        Me.Agrupador1.SuspendLayout()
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
        'BotonAzul1
        '
        Me.BotonAzul1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonAzul1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.BotonAzul1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BotonAzul1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.BotonAzul1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.BotonAzul1.Location = New System.Drawing.Point(643, 403)
        Me.BotonAzul1.Name = "BotonAzul1"
        Me.BotonAzul1.Size = New System.Drawing.Size(369, 33)
        Me.BotonAzul1.TabIndex = 65
        Me.BotonAzul1.Text = "Activar plano automáticamente por fecha/hora"
        Me.BotonAzul1.UseVisualStyleBackColor = False
        '
        'chkActivo
        '
        Me.chkActivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkActivo.AutoSize = True
        Me.chkActivo.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.chkActivo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkActivo.Location = New System.Drawing.Point(454, 447)
        Me.chkActivo.Name = "chkActivo"
        Me.chkActivo.Size = New System.Drawing.Size(187, 25)
        Me.chkActivo.TabIndex = 64
        Me.chkActivo.Text = "Plano activo de la zona"
        Me.chkActivo.UseVisualStyleBackColor = True
        '
        'Etiqueta3
        '
        Me.Etiqueta3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta3.AutoSize = True
        Me.Etiqueta3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta3.Location = New System.Drawing.Point(640, 74)
        Me.Etiqueta3.Name = "Etiqueta3"
        Me.Etiqueta3.Size = New System.Drawing.Size(97, 21)
        Me.Etiqueta3.TabIndex = 63
        Me.Etiqueta3.Text = "Comensales:"
        '
        'lbOcupacion
        '
        Me.lbOcupacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbOcupacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbOcupacion.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbOcupacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbOcupacion.Location = New System.Drawing.Point(757, 99)
        Me.lbOcupacion.Name = "lbOcupacion"
        Me.lbOcupacion.Size = New System.Drawing.Size(94, 33)
        Me.lbOcupacion.TabIndex = 62
        Me.lbOcupacion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPersonas
        '
        Me.txtPersonas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPersonas.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtPersonas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPersonas.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtPersonas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtPersonas.Location = New System.Drawing.Point(214, 129)
        Me.txtPersonas.Margin = New System.Windows.Forms.Padding(6)
        Me.txtPersonas.Name = "txtPersonas"
        Me.txtPersonas.Size = New System.Drawing.Size(52, 33)
        Me.txtPersonas.TabIndex = 61
        Me.txtPersonas.Tag = "NUMBERS"
        Me.txtPersonas.Text = "4"
        Me.txtPersonas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtComensales
        '
        Me.txtComensales.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtComensales.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtComensales.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtComensales.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtComensales.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtComensales.Location = New System.Drawing.Point(643, 99)
        Me.txtComensales.Margin = New System.Windows.Forms.Padding(6)
        Me.txtComensales.Name = "txtComensales"
        Me.txtComensales.Size = New System.Drawing.Size(76, 33)
        Me.txtComensales.TabIndex = 60
        '
        'lbOcupacionr
        '
        Me.lbOcupacionr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbOcupacionr.AutoSize = True
        Me.lbOcupacionr.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbOcupacionr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbOcupacionr.Location = New System.Drawing.Point(753, 74)
        Me.lbOcupacionr.Name = "lbOcupacionr"
        Me.lbOcupacionr.Size = New System.Drawing.Size(59, 21)
        Me.lbOcupacionr.TabIndex = 59
        Me.lbOcupacionr.Text = "Estado:"
        '
        'Etiqueta2
        '
        Me.Etiqueta2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(275, 132)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(73, 21)
        Me.Etiqueta2.TabIndex = 58
        Me.Etiqueta2.Text = "personas"
        '
        'btMesa
        '
        Me.btMesa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btMesa.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btMesa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btMesa.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btMesa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btMesa.Location = New System.Drawing.Point(20, 129)
        Me.btMesa.Name = "btMesa"
        Me.btMesa.Size = New System.Drawing.Size(133, 35)
        Me.btMesa.TabIndex = 57
        Me.btMesa.Text = "+MESA"
        Me.btMesa.UseVisualStyleBackColor = False
        '
        'btTaburete
        '
        Me.btTaburete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btTaburete.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btTaburete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btTaburete.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btTaburete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btTaburete.Location = New System.Drawing.Point(20, 88)
        Me.btTaburete.Name = "btTaburete"
        Me.btTaburete.Size = New System.Drawing.Size(133, 35)
        Me.btTaburete.TabIndex = 56
        Me.btTaburete.Text = "+ TABURETE"
        Me.btTaburete.UseVisualStyleBackColor = False
        '
        'btMuro
        '
        Me.btMuro.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btMuro.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btMuro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btMuro.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btMuro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btMuro.Location = New System.Drawing.Point(20, 47)
        Me.btMuro.Name = "btMuro"
        Me.btMuro.Size = New System.Drawing.Size(133, 35)
        Me.btMuro.TabIndex = 55
        Me.btMuro.Text = "+ MURO"
        Me.btMuro.UseVisualStyleBackColor = False
        '
        'txtPlano
        '
        Me.txtPlano.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPlano.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtPlano.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPlano.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtPlano.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtPlano.Location = New System.Drawing.Point(643, 35)
        Me.txtPlano.Margin = New System.Windows.Forms.Padding(6)
        Me.txtPlano.Name = "txtPlano"
        Me.txtPlano.Size = New System.Drawing.Size(370, 33)
        Me.txtPlano.TabIndex = 53
        '
        'Etiqueta1
        '
        Me.Etiqueta1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(640, 8)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(52, 21)
        Me.Etiqueta1.TabIndex = 52
        Me.Etiqueta1.Text = "Plano:"
        '
        'btnBorrar
        '
        Me.btnBorrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBorrar.BackColor = System.Drawing.Color.Crimson
        Me.btnBorrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBorrar.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btnBorrar.ForeColor = System.Drawing.Color.White
        Me.btnBorrar.Location = New System.Drawing.Point(643, 442)
        Me.btnBorrar.Name = "btnBorrar"
        Me.btnBorrar.Size = New System.Drawing.Size(111, 33)
        Me.btnBorrar.TabIndex = 0
        Me.btnBorrar.Text = "Borrar plano"
        Me.btnBorrar.UseVisualStyleBackColor = False
        '
        'btnNuevo
        '
        Me.btnNuevo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNuevo.BackColor = System.Drawing.Color.DarkBlue
        Me.btnNuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuevo.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btnNuevo.ForeColor = System.Drawing.Color.White
        Me.btnNuevo.Location = New System.Drawing.Point(760, 442)
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(111, 33)
        Me.btnNuevo.TabIndex = 0
        Me.btnNuevo.Text = "Nuevo plano"
        Me.btnNuevo.UseVisualStyleBackColor = False
        '
        'btnGuardar
        '
        Me.btnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGuardar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnGuardar.Location = New System.Drawing.Point(880, 441)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(133, 35)
        Me.btnGuardar.TabIndex = 0
        Me.btnGuardar.Text = "Guardar"
        Me.btnGuardar.UseVisualStyleBackColor = False
        '
        'cboPlanos
        '
        Me.cboPlanos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboPlanos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboPlanos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPlanos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPlanos.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboPlanos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboPlanos.FormattingEnabled = True
        Me.cboPlanos.Location = New System.Drawing.Point(12, 442)
        Me.cboPlanos.Name = "cboPlanos"
        Me.cboPlanos.Size = New System.Drawing.Size(433, 33)
        Me.cboPlanos.TabIndex = 51
        '
        'Zona
        '
        Me.Zona.Aforo = 0
        Me.Zona.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Zona.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Zona.Location = New System.Drawing.Point(12, 12)
        Me.Zona.MaximumSize = New System.Drawing.Size(623, 424)
        Me.Zona.Name = "Zona"
        Me.Zona.Size = New System.Drawing.Size(623, 424)
        Me.Zona.TabIndex = 50
        '
        'Etiqueta4
        '
        Me.Etiqueta4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta4.AutoSize = True
        Me.Etiqueta4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta4.Location = New System.Drawing.Point(164, 132)
        Me.Etiqueta4.Name = "Etiqueta4"
        Me.Etiqueta4.Size = New System.Drawing.Size(41, 21)
        Me.Etiqueta4.TabIndex = 66
        Me.Etiqueta4.Text = "para"
        '
        'Agrupador1
        '
        Me.Agrupador1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Agrupador1.Controls.Add(Me.btMuro)
        Me.Agrupador1.Controls.Add(Me.Etiqueta4)
        Me.Agrupador1.Controls.Add(Me.btTaburete)
        Me.Agrupador1.Controls.Add(Me.btMesa)
        Me.Agrupador1.Controls.Add(Me.Etiqueta2)
        Me.Agrupador1.Controls.Add(Me.txtPersonas)
        Me.Agrupador1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Agrupador1.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.Agrupador1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Agrupador1.Location = New System.Drawing.Point(645, 146)
        Me.Agrupador1.Name = "Agrupador1"
        Me.Agrupador1.Size = New System.Drawing.Size(368, 190)
        Me.Agrupador1.TabIndex = 67
        Me.Agrupador1.TabStop = False
        Me.Agrupador1.Text = "Añadir elementos al plano"
        '
        'frmPlanos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.Agrupador1)
        Me.Controls.Add(Me.BotonAzul1)
        Me.Controls.Add(Me.chkActivo)
        Me.Controls.Add(Me.Etiqueta3)
        Me.Controls.Add(Me.lbOcupacion)
        Me.Controls.Add(Me.txtComensales)
        Me.Controls.Add(Me.lbOcupacionr)
        Me.Controls.Add(Me.txtPlano)
        Me.Controls.Add(Me.Etiqueta1)
        Me.Controls.Add(Me.btnBorrar)
        Me.Controls.Add(Me.btnNuevo)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.cboPlanos)
        Me.Controls.Add(Me.Zona)
        Me.Controls.Add(Me.Teclado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmPlanos"
        Me.Text = "Planos"
        Me.Agrupador1.ResumeLayout(False)
        Me.Agrupador1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Teclado As Teclado.Teclado
    Friend WithEvents cboPlanos As MisControles.Combo
    Friend WithEvents btnGuardar As MisControles.BotonAzul
    Friend WithEvents btnBorrar As MisControles.BotonAzul
    Friend WithEvents btnNuevo As MisControles.BotonAzul
    Friend WithEvents Zona As MisControles.PanelContenedor
    Friend WithEvents txtPlano As MisControles.CajaTexto
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents btMuro As MisControles.BotonAzul
    Friend WithEvents btTaburete As MisControles.BotonAzul
    Friend WithEvents btMesa As MisControles.BotonAzul
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents lbOcupacionr As MisControles.Etiqueta
    Friend WithEvents txtComensales As MisControles.CajaTexto
    Friend WithEvents txtPersonas As MisControles.CajaTexto
    Friend WithEvents lbOcupacion As MisControles.Etiqueta
    Friend WithEvents Etiqueta3 As MisControles.Etiqueta
    Friend WithEvents chkActivo As MisControles.Tick
    Friend WithEvents BotonAzul1 As MisControles.BotonAzul
    Friend WithEvents Etiqueta4 As MisControles.Etiqueta
    Friend WithEvents Agrupador1 As MisControles.Agrupador
End Class
