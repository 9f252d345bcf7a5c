<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmFormasPago
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Teclado = New Teclado.Teclado()
        Me.btConfig1 = New MisControles.BotonAzul()
        Me.btConfig2 = New MisControles.BotonAzul()
        Me.btConfig3 = New MisControles.BotonAzul()
        Me.btConfig4 = New MisControles.BotonAzul()
        Me.btConfig5 = New MisControles.BotonAzul()
        Me.btConfig6 = New MisControles.BotonAzul()
        Me.btnEfectivo = New MisControles.BotonGris()
        Me.btnTarjeta = New MisControles.BotonGris()
        Me.btnCheque = New MisControles.BotonGris()
        Me.btnPendiente = New MisControles.BotonGris()
        Me.btnTarjetaRegalo = New MisControles.BotonGris()
        Me.btnCupon = New MisControles.BotonGris()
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
        'btConfig1
        '
        Me.btConfig1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btConfig1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btConfig1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btConfig1.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btConfig1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btConfig1.Location = New System.Drawing.Point(336, 152)
        Me.btConfig1.Name = "btConfig1"
        Me.btConfig1.Size = New System.Drawing.Size(196, 35)
        Me.btConfig1.TabIndex = 18
        Me.btConfig1.Text = "Efectivo"
        Me.btConfig1.UseVisualStyleBackColor = False
        '
        'btConfig2
        '
        Me.btConfig2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btConfig2.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btConfig2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btConfig2.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btConfig2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btConfig2.Location = New System.Drawing.Point(336, 193)
        Me.btConfig2.Name = "btConfig2"
        Me.btConfig2.Size = New System.Drawing.Size(196, 35)
        Me.btConfig2.TabIndex = 19
        Me.btConfig2.Text = "Tarjeta"
        Me.btConfig2.UseVisualStyleBackColor = False
        '
        'btConfig3
        '
        Me.btConfig3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btConfig3.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btConfig3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btConfig3.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btConfig3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btConfig3.Location = New System.Drawing.Point(336, 234)
        Me.btConfig3.Name = "btConfig3"
        Me.btConfig3.Size = New System.Drawing.Size(196, 35)
        Me.btConfig3.TabIndex = 20
        Me.btConfig3.Text = "Cheque"
        Me.btConfig3.UseVisualStyleBackColor = False
        '
        'btConfig4
        '
        Me.btConfig4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btConfig4.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btConfig4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btConfig4.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btConfig4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btConfig4.Location = New System.Drawing.Point(336, 275)
        Me.btConfig4.Name = "btConfig4"
        Me.btConfig4.Size = New System.Drawing.Size(196, 35)
        Me.btConfig4.TabIndex = 21
        Me.btConfig4.Text = "Pendiente"
        Me.btConfig4.UseVisualStyleBackColor = False
        '
        'btConfig5
        '
        Me.btConfig5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btConfig5.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btConfig5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btConfig5.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btConfig5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btConfig5.Location = New System.Drawing.Point(336, 316)
        Me.btConfig5.Name = "btConfig5"
        Me.btConfig5.Size = New System.Drawing.Size(196, 35)
        Me.btConfig5.TabIndex = 22
        Me.btConfig5.Text = "Tarjeta regalo"
        Me.btConfig5.UseVisualStyleBackColor = False
        '
        'btConfig6
        '
        Me.btConfig6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btConfig6.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btConfig6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btConfig6.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btConfig6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btConfig6.Location = New System.Drawing.Point(336, 357)
        Me.btConfig6.Name = "btConfig6"
        Me.btConfig6.Size = New System.Drawing.Size(196, 35)
        Me.btConfig6.TabIndex = 23
        Me.btConfig6.Text = "Cupón descuento"
        Me.btConfig6.UseVisualStyleBackColor = False
        '
        'btnEfectivo
        '
        Me.btnEfectivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEfectivo.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.btnEfectivo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEfectivo.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnEfectivo.ForeColor = System.Drawing.Color.White
        Me.btnEfectivo.Location = New System.Drawing.Point(538, 152)
        Me.btnEfectivo.Name = "btnEfectivo"
        Me.btnEfectivo.Size = New System.Drawing.Size(150, 35)
        Me.btnEfectivo.TabIndex = 25
        Me.btnEfectivo.Text = "Activado"
        Me.btnEfectivo.UseVisualStyleBackColor = False
        '
        'btnTarjeta
        '
        Me.btnTarjeta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTarjeta.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.btnTarjeta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTarjeta.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnTarjeta.ForeColor = System.Drawing.Color.White
        Me.btnTarjeta.Location = New System.Drawing.Point(538, 193)
        Me.btnTarjeta.Name = "btnTarjeta"
        Me.btnTarjeta.Size = New System.Drawing.Size(150, 35)
        Me.btnTarjeta.TabIndex = 26
        Me.btnTarjeta.Text = "Activado"
        Me.btnTarjeta.UseVisualStyleBackColor = False
        '
        'btnCheque
        '
        Me.btnCheque.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCheque.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.btnCheque.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCheque.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnCheque.ForeColor = System.Drawing.Color.White
        Me.btnCheque.Location = New System.Drawing.Point(538, 234)
        Me.btnCheque.Name = "btnCheque"
        Me.btnCheque.Size = New System.Drawing.Size(150, 35)
        Me.btnCheque.TabIndex = 27
        Me.btnCheque.Text = "Activado"
        Me.btnCheque.UseVisualStyleBackColor = False
        '
        'btnPendiente
        '
        Me.btnPendiente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPendiente.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.btnPendiente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPendiente.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnPendiente.ForeColor = System.Drawing.Color.White
        Me.btnPendiente.Location = New System.Drawing.Point(538, 275)
        Me.btnPendiente.Name = "btnPendiente"
        Me.btnPendiente.Size = New System.Drawing.Size(150, 35)
        Me.btnPendiente.TabIndex = 28
        Me.btnPendiente.Text = "Activado"
        Me.btnPendiente.UseVisualStyleBackColor = False
        '
        'btnTarjetaRegalo
        '
        Me.btnTarjetaRegalo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTarjetaRegalo.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.btnTarjetaRegalo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTarjetaRegalo.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnTarjetaRegalo.ForeColor = System.Drawing.Color.White
        Me.btnTarjetaRegalo.Location = New System.Drawing.Point(538, 316)
        Me.btnTarjetaRegalo.Name = "btnTarjetaRegalo"
        Me.btnTarjetaRegalo.Size = New System.Drawing.Size(150, 35)
        Me.btnTarjetaRegalo.TabIndex = 29
        Me.btnTarjetaRegalo.Text = "Activado"
        Me.btnTarjetaRegalo.UseVisualStyleBackColor = False
        '
        'btnCupon
        '
        Me.btnCupon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCupon.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.btnCupon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCupon.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnCupon.ForeColor = System.Drawing.Color.White
        Me.btnCupon.Location = New System.Drawing.Point(538, 357)
        Me.btnCupon.Name = "btnCupon"
        Me.btnCupon.Size = New System.Drawing.Size(150, 35)
        Me.btnCupon.TabIndex = 30
        Me.btnCupon.Text = "Activado"
        Me.btnCupon.UseVisualStyleBackColor = False
        '
        'frmFormasPago
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.btnCupon)
        Me.Controls.Add(Me.btnTarjetaRegalo)
        Me.Controls.Add(Me.btnPendiente)
        Me.Controls.Add(Me.btnCheque)
        Me.Controls.Add(Me.btnTarjeta)
        Me.Controls.Add(Me.btnEfectivo)
        Me.Controls.Add(Me.btConfig6)
        Me.Controls.Add(Me.btConfig5)
        Me.Controls.Add(Me.btConfig4)
        Me.Controls.Add(Me.btConfig3)
        Me.Controls.Add(Me.btConfig2)
        Me.Controls.Add(Me.btConfig1)
        Me.Controls.Add(Me.Teclado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 728)
        Me.Name = "frmFormasPago"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmFormasPago"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Teclado As Teclado.Teclado
    Friend WithEvents btConfig1 As MisControles.BotonAzul
    Friend WithEvents btConfig2 As MisControles.BotonAzul
    Friend WithEvents btConfig3 As MisControles.BotonAzul
    Friend WithEvents btConfig4 As MisControles.BotonAzul
    Friend WithEvents btConfig5 As MisControles.BotonAzul
    Friend WithEvents btConfig6 As MisControles.BotonAzul
    Friend WithEvents btnEfectivo As MisControles.BotonGris
    Friend WithEvents btnTarjeta As MisControles.BotonGris
    Friend WithEvents btnCheque As MisControles.BotonGris
    Friend WithEvents btnPendiente As MisControles.BotonGris
    Friend WithEvents btnTarjetaRegalo As MisControles.BotonGris
    Friend WithEvents btnCupon As MisControles.BotonGris
End Class
