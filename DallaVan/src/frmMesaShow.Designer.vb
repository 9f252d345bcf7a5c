<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMesaShow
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
        Me.lbInfoExtra = New MisControles.Etiqueta()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.lbZonaTarifa = New MisControles.Etiqueta()
        Me.Zona = New MisControles.PanelContenedor()
        Me.cboZonas = New MisControles.Combo()
        Me.Cabecera = New MisControles.CabeceraTPV()
        Me.SuspendLayout()
        '
        'lbInfoExtra
        '
        Me.lbInfoExtra.AutoSize = True
        Me.lbInfoExtra.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbInfoExtra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbInfoExtra.Location = New System.Drawing.Point(12, 172)
        Me.lbInfoExtra.Name = "lbInfoExtra"
        Me.lbInfoExtra.Size = New System.Drawing.Size(533, 21)
        Me.lbInfoExtra.TabIndex = 10
        Me.lbInfoExtra.Text = "Tarifa: 1    Comensales: 160    Franja Horaria: (desactivado para esta versión" & _
            ")"
        '
        'Etiqueta2
        '
        Me.Etiqueta2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(612, 136)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(48, 21)
        Me.Etiqueta2.TabIndex = 9
        Me.Etiqueta2.Text = "Zona:"
        '
        'lbZonaTarifa
        '
        Me.lbZonaTarifa.AutoSize = True
        Me.lbZonaTarifa.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbZonaTarifa.ForeColor = System.Drawing.Color.White
        Me.lbZonaTarifa.Location = New System.Drawing.Point(12, 151)
        Me.lbZonaTarifa.Name = "lbZonaTarifa"
        Me.lbZonaTarifa.Size = New System.Drawing.Size(217, 21)
        Me.lbZonaTarifa.TabIndex = 6
        Me.lbZonaTarifa.Text = "Zona: Terraza    Plano: General"
        '
        'Zona
        '
        Me.Zona.Aforo = 0
        Me.Zona.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Zona.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Zona.Location = New System.Drawing.Point(12, 204)
        Me.Zona.Name = "Zona"
        Me.Zona.Size = New System.Drawing.Size(1000, 512)
        Me.Zona.TabIndex = 5
        '
        'cboZonas
        '
        Me.cboZonas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboZonas.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboZonas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZonas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboZonas.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboZonas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboZonas.FormattingEnabled = True
        Me.cboZonas.Location = New System.Drawing.Point(616, 160)
        Me.cboZonas.Name = "cboZonas"
        Me.cboZonas.Size = New System.Drawing.Size(396, 33)
        Me.cboZonas.TabIndex = 3
        '
        'Cabecera
        '
        Me.Cabecera.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cabecera.CambioAutomatico = False
        Me.Cabecera.EsMenuGeneral = False
        Me.Cabecera.EsMenuTPV = False
        Me.Cabecera.Location = New System.Drawing.Point(0, 0)
        Me.Cabecera.Name = "Cabecera"
        Me.Cabecera.NombreEmpresa = ""
        Me.Cabecera.NombreRestaurante = ""
        Me.Cabecera.NombreTPV = ""
        Me.Cabecera.Size = New System.Drawing.Size(1024, 133)
        Me.Cabecera.TabIndex = 0
        '
        'frmMesaShow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.lbInfoExtra)
        Me.Controls.Add(Me.Etiqueta2)
        Me.Controls.Add(Me.lbZonaTarifa)
        Me.Controls.Add(Me.Zona)
        Me.Controls.Add(Me.cboZonas)
        Me.Controls.Add(Me.Cabecera)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(3, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 728)
        Me.Name = "frmMesaShow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Menú TPV"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Cabecera As MisControles.CabeceraTPV
    Friend WithEvents cboZonas As MisControles.Combo
    Friend WithEvents Zona As MisControles.PanelContenedor
    Friend WithEvents lbZonaTarifa As MisControles.Etiqueta
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents lbInfoExtra As MisControles.Etiqueta
End Class
