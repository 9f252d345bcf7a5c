<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfiguracion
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
        Me.btEmpresa = New MisControles.BotonAzul
        Me.btFormasPago = New MisControles.BotonAzul
        Me.btImpuestos = New MisControles.BotonAzul
        Me.btFechaHora = New MisControles.BotonAzul
        Me.Teclado = New Teclado.Teclado
        Me.SuspendLayout()
        '
        'btEmpresa
        '
        Me.btEmpresa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btEmpresa.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btEmpresa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btEmpresa.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btEmpresa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btEmpresa.Location = New System.Drawing.Point(406, 300)
        Me.btEmpresa.Name = "btEmpresa"
        Me.btEmpresa.Size = New System.Drawing.Size(196, 35)
        Me.btEmpresa.TabIndex = 15
        Me.btEmpresa.Text = "Empresa"
        Me.btEmpresa.UseVisualStyleBackColor = False
        '
        'btFormasPago
        '
        Me.btFormasPago.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btFormasPago.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btFormasPago.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btFormasPago.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btFormasPago.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btFormasPago.Location = New System.Drawing.Point(406, 259)
        Me.btFormasPago.Name = "btFormasPago"
        Me.btFormasPago.Size = New System.Drawing.Size(196, 35)
        Me.btFormasPago.TabIndex = 14
        Me.btFormasPago.Text = "Formas de pago"
        Me.btFormasPago.UseVisualStyleBackColor = False
        '
        'btImpuestos
        '
        Me.btImpuestos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btImpuestos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btImpuestos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btImpuestos.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btImpuestos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btImpuestos.Location = New System.Drawing.Point(406, 218)
        Me.btImpuestos.Name = "btImpuestos"
        Me.btImpuestos.Size = New System.Drawing.Size(196, 35)
        Me.btImpuestos.TabIndex = 13
        Me.btImpuestos.Text = "Impuestos"
        Me.btImpuestos.UseVisualStyleBackColor = False
        '
        'btFechaHora
        '
        Me.btFechaHora.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btFechaHora.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btFechaHora.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btFechaHora.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btFechaHora.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btFechaHora.Location = New System.Drawing.Point(406, 177)
        Me.btFechaHora.Name = "btFechaHora"
        Me.btFechaHora.Size = New System.Drawing.Size(196, 35)
        Me.btFechaHora.TabIndex = 12
        Me.btFechaHora.Text = "Fecha y hora"
        Me.btFechaHora.UseVisualStyleBackColor = False
        Me.btFechaHora.Visible = False
        '
        'Teclado
        '
        Me.Teclado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Teclado.BackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(8, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.Teclado.Location = New System.Drawing.Point(0, 482)
        Me.Teclado.Name = "Teclado"
        Me.Teclado.Size = New System.Drawing.Size(1024, 246)
        Me.Teclado.TabIndex = 16
        '
        'frmConfiguracion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.Teclado)
        Me.Controls.Add(Me.btEmpresa)
        Me.Controls.Add(Me.btFormasPago)
        Me.Controls.Add(Me.btImpuestos)
        Me.Controls.Add(Me.btFechaHora)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmConfiguracion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmConfiguración"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btEmpresa As MisControles.BotonAzul
    Friend WithEvents btFormasPago As MisControles.BotonAzul
    Friend WithEvents btImpuestos As MisControles.BotonAzul
    Friend WithEvents btFechaHora As MisControles.BotonAzul
    Friend WithEvents Teclado As Teclado.Teclado
End Class
