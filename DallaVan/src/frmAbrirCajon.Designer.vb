<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbrirCajon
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
        Me.CabeceraTPV1 = New MisControles.CabeceraTPV
        Me.btCambio = New MisControles.BotonAzul
        Me.btProveedores = New MisControles.BotonAzul
        Me.btOtros = New MisControles.BotonAzul
        Me.SuspendLayout()
        '
        'CabeceraTPV1
        '
        Me.CabeceraTPV1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CabeceraTPV1.CambioAutomatico = False
        Me.CabeceraTPV1.EsMenuGeneral = False
        Me.CabeceraTPV1.EsMenuTPV = False
        Me.CabeceraTPV1.Location = New System.Drawing.Point(0, 0)
        Me.CabeceraTPV1.Name = "CabeceraTPV1"
        Me.CabeceraTPV1.NombreEmpresa = ""
        Me.CabeceraTPV1.NombreRestaurante = ""
        Me.CabeceraTPV1.NombreTPV = ""
        Me.CabeceraTPV1.Sesion = ""
        Me.CabeceraTPV1.Size = New System.Drawing.Size(1024, 133)
        Me.CabeceraTPV1.TabIndex = 50
        '
        'btCambio
        '
        Me.btCambio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btCambio.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btCambio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btCambio.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btCambio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btCambio.Location = New System.Drawing.Point(355, 277)
        Me.btCambio.Name = "btCambio"
        Me.btCambio.Size = New System.Drawing.Size(314, 67)
        Me.btCambio.TabIndex = 51
        Me.btCambio.Text = "AÑADIR CAMBIO"
        Me.btCambio.UseVisualStyleBackColor = False
        '
        'btProveedores
        '
        Me.btProveedores.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btProveedores.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btProveedores.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btProveedores.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btProveedores.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btProveedores.Location = New System.Drawing.Point(355, 365)
        Me.btProveedores.Name = "btProveedores"
        Me.btProveedores.Size = New System.Drawing.Size(314, 67)
        Me.btProveedores.TabIndex = 52
        Me.btProveedores.Text = "PAGAR A PROVEEDORES"
        Me.btProveedores.UseVisualStyleBackColor = False
        '
        'btOtros
        '
        Me.btOtros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btOtros.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btOtros.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btOtros.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btOtros.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btOtros.Location = New System.Drawing.Point(355, 454)
        Me.btOtros.Name = "btOtros"
        Me.btOtros.Size = New System.Drawing.Size(314, 67)
        Me.btOtros.TabIndex = 53
        Me.btOtros.Text = "OTRO MOTIVO"
        Me.btOtros.UseVisualStyleBackColor = False
        '
        'frmAbrirCajon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.btOtros)
        Me.Controls.Add(Me.btProveedores)
        Me.Controls.Add(Me.btCambio)
        Me.Controls.Add(Me.CabeceraTPV1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmAbrirCajon"
        Me.Text = "Abrir cajón"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CabeceraTPV1 As MisControles.CabeceraTPV
    Friend WithEvents btCambio As MisControles.BotonAzul
    Friend WithEvents btProveedores As MisControles.BotonAzul
    Friend WithEvents btOtros As MisControles.BotonAzul
End Class
