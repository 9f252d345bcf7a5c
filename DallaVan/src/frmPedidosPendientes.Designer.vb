<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPedidosPendientes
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
        Me.btVentaDirecta = New MisControles.BotonAzul()
        Me.btConsumo = New MisControles.BotonAzul()
        Me.btKitStock = New MisControles.BotonAzul()
        Me.btElaboraciones = New MisControles.BotonAzul()
        Me.btHistorial = New MisControles.BotonAzul()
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
        'btVentaDirecta
        '
        Me.btVentaDirecta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btVentaDirecta.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btVentaDirecta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btVentaDirecta.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btVentaDirecta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btVentaDirecta.Location = New System.Drawing.Point(357, 203)
        Me.btVentaDirecta.Name = "btVentaDirecta"
        Me.btVentaDirecta.Size = New System.Drawing.Size(310, 35)
        Me.btVentaDirecta.TabIndex = 50
        Me.btVentaDirecta.Text = "Artículos venta directa"
        Me.btVentaDirecta.UseVisualStyleBackColor = False
        '
        'btConsumo
        '
        Me.btConsumo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btConsumo.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btConsumo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btConsumo.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btConsumo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btConsumo.Location = New System.Drawing.Point(357, 244)
        Me.btConsumo.Name = "btConsumo"
        Me.btConsumo.Size = New System.Drawing.Size(310, 35)
        Me.btConsumo.TabIndex = 51
        Me.btConsumo.Text = "Artículos de consumo"
        Me.btConsumo.UseVisualStyleBackColor = False
        '
        'btKitStock
        '
        Me.btKitStock.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btKitStock.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btKitStock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btKitStock.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btKitStock.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btKitStock.Location = New System.Drawing.Point(357, 285)
        Me.btKitStock.Name = "btKitStock"
        Me.btKitStock.Size = New System.Drawing.Size(310, 35)
        Me.btKitStock.TabIndex = 52
        Me.btKitStock.Text = "Artículos kit con/sin stock"
        Me.btKitStock.UseVisualStyleBackColor = False
        '
        'btElaboraciones
        '
        Me.btElaboraciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btElaboraciones.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btElaboraciones.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btElaboraciones.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btElaboraciones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btElaboraciones.Location = New System.Drawing.Point(357, 326)
        Me.btElaboraciones.Name = "btElaboraciones"
        Me.btElaboraciones.Size = New System.Drawing.Size(310, 35)
        Me.btElaboraciones.TabIndex = 53
        Me.btElaboraciones.Text = "Artículos elaboraciones"
        Me.btElaboraciones.UseVisualStyleBackColor = False
        '
        'btHistorial
        '
        Me.btHistorial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btHistorial.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btHistorial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btHistorial.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btHistorial.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btHistorial.Location = New System.Drawing.Point(357, 387)
        Me.btHistorial.Name = "btHistorial"
        Me.btHistorial.Size = New System.Drawing.Size(310, 35)
        Me.btHistorial.TabIndex = 54
        Me.btHistorial.Text = "Historial de pedidos"
        Me.btHistorial.UseVisualStyleBackColor = False
        '
        'frmPedidosPendientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.btHistorial)
        Me.Controls.Add(Me.btElaboraciones)
        Me.Controls.Add(Me.btKitStock)
        Me.Controls.Add(Me.btConsumo)
        Me.Controls.Add(Me.btVentaDirecta)
        Me.Controls.Add(Me.Teclado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmPedidosPendientes"
        Me.Text = "Pedidos Pendientes"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Teclado As Teclado.Teclado
    Friend WithEvents btVentaDirecta As MisControles.BotonAzul
    Friend WithEvents btConsumo As MisControles.BotonAzul
    Friend WithEvents btKitStock As MisControles.BotonAzul
    Friend WithEvents btElaboraciones As MisControles.BotonAzul
    Friend WithEvents btHistorial As MisControles.BotonAzul
End Class
