<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOtroMotivo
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
        Me.Cabecera = New MisControles.CabeceraTPV()
        Me.btGuardar = New MisControles.BotonAzul()
        Me.txtComentarios = New MisControles.CajaTextoGrande()
        Me.Etiqueta5 = New MisControles.Etiqueta()
        Me.txtImporteEntrada = New MisControles.CajaTexto()
        Me.Etiqueta4 = New MisControles.Etiqueta()
        Me.Etiqueta3 = New MisControles.Etiqueta()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.txtImporteSalida = New MisControles.CajaTexto()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.Agrupador1 = New MisControles.Agrupador()
        Me.Agrupador2 = New MisControles.Agrupador()
        Me.Agrupador1.SuspendLayout()
        Me.Agrupador2.SuspendLayout()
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
        Me.Cabecera.Sesion = ""
        Me.Cabecera.Size = New System.Drawing.Size(1024, 133)
        Me.Cabecera.TabIndex = 51
        '
        'btGuardar
        '
        Me.btGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btGuardar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btGuardar.Location = New System.Drawing.Point(853, 411)
        Me.btGuardar.Name = "btGuardar"
        Me.btGuardar.Size = New System.Drawing.Size(160, 62)
        Me.btGuardar.TabIndex = 72
        Me.btGuardar.Text = "Registrar"
        Me.btGuardar.UseVisualStyleBackColor = False
        '
        'txtComentarios
        '
        Me.txtComentarios.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtComentarios.BackColor = System.Drawing.Color.LightCoral
        Me.txtComentarios.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtComentarios.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtComentarios.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtComentarios.Location = New System.Drawing.Point(330, 162)
        Me.txtComentarios.Name = "txtComentarios"
        Me.txtComentarios.Size = New System.Drawing.Size(682, 239)
        Me.txtComentarios.TabIndex = 71
        Me.txtComentarios.Tag = "EMPTY"
        Me.txtComentarios.Text = ""
        '
        'Etiqueta5
        '
        Me.Etiqueta5.AutoSize = True
        Me.Etiqueta5.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.Etiqueta5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta5.Location = New System.Drawing.Point(215, 120)
        Me.Etiqueta5.Name = "Etiqueta5"
        Me.Etiqueta5.Size = New System.Drawing.Size(28, 32)
        Me.Etiqueta5.TabIndex = 70
        Me.Etiqueta5.Text = "€"
        '
        'txtImporteEntrada
        '
        Me.txtImporteEntrada.BackColor = System.Drawing.Color.LightCoral
        Me.txtImporteEntrada.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtImporteEntrada.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtImporteEntrada.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtImporteEntrada.Location = New System.Drawing.Point(52, 119)
        Me.txtImporteEntrada.Margin = New System.Windows.Forms.Padding(6)
        Me.txtImporteEntrada.Name = "txtImporteEntrada"
        Me.txtImporteEntrada.Size = New System.Drawing.Size(164, 33)
        Me.txtImporteEntrada.TabIndex = 69
        Me.txtImporteEntrada.Tag = "NUMBERS EMPTY"
        '
        'Etiqueta4
        '
        Me.Etiqueta4.AutoSize = True
        Me.Etiqueta4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta4.Location = New System.Drawing.Point(49, 92)
        Me.Etiqueta4.Name = "Etiqueta4"
        Me.Etiqueta4.Size = New System.Drawing.Size(128, 21)
        Me.Etiqueta4.TabIndex = 68
        Me.Etiqueta4.Text = "Importe añadido:"
        '
        'Etiqueta3
        '
        Me.Etiqueta3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta3.AutoSize = True
        Me.Etiqueta3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta3.Location = New System.Drawing.Point(326, 136)
        Me.Etiqueta3.Name = "Etiqueta3"
        Me.Etiqueta3.Size = New System.Drawing.Size(102, 21)
        Me.Etiqueta3.TabIndex = 67
        Me.Etiqueta3.Text = "Comentarios:"
        '
        'Etiqueta1
        '
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(215, 120)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(28, 32)
        Me.Etiqueta1.TabIndex = 75
        Me.Etiqueta1.Text = "€"
        '
        'txtImporteSalida
        '
        Me.txtImporteSalida.BackColor = System.Drawing.Color.LightCoral
        Me.txtImporteSalida.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtImporteSalida.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtImporteSalida.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtImporteSalida.Location = New System.Drawing.Point(53, 119)
        Me.txtImporteSalida.Margin = New System.Windows.Forms.Padding(6)
        Me.txtImporteSalida.Name = "txtImporteSalida"
        Me.txtImporteSalida.Size = New System.Drawing.Size(164, 33)
        Me.txtImporteSalida.TabIndex = 74
        Me.txtImporteSalida.Tag = "NUMBERS EMPTY"
        '
        'Etiqueta2
        '
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(49, 92)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(127, 21)
        Me.Etiqueta2.TabIndex = 73
        Me.Etiqueta2.Text = "Importe retirado:"
        '
        'Agrupador1
        '
        Me.Agrupador1.Controls.Add(Me.Etiqueta4)
        Me.Agrupador1.Controls.Add(Me.txtImporteEntrada)
        Me.Agrupador1.Controls.Add(Me.Etiqueta5)
        Me.Agrupador1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Agrupador1.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.Agrupador1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Agrupador1.Location = New System.Drawing.Point(28, 411)
        Me.Agrupador1.Name = "Agrupador1"
        Me.Agrupador1.Size = New System.Drawing.Size(292, 234)
        Me.Agrupador1.TabIndex = 76
        Me.Agrupador1.TabStop = False
        Me.Agrupador1.Text = "Entrada"
        Me.Agrupador1.Visible = False
        '
        'Agrupador2
        '
        Me.Agrupador2.Controls.Add(Me.txtImporteSalida)
        Me.Agrupador2.Controls.Add(Me.Etiqueta1)
        Me.Agrupador2.Controls.Add(Me.Etiqueta2)
        Me.Agrupador2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Agrupador2.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.Agrupador2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Agrupador2.Location = New System.Drawing.Point(28, 149)
        Me.Agrupador2.Name = "Agrupador2"
        Me.Agrupador2.Size = New System.Drawing.Size(292, 234)
        Me.Agrupador2.TabIndex = 77
        Me.Agrupador2.TabStop = False
        Me.Agrupador2.Text = "Salida"
        '
        'frmOtroMotivo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.Agrupador2)
        Me.Controls.Add(Me.Agrupador1)
        Me.Controls.Add(Me.btGuardar)
        Me.Controls.Add(Me.txtComentarios)
        Me.Controls.Add(Me.Etiqueta3)
        Me.Controls.Add(Me.Cabecera)
        Me.Controls.Add(Me.Teclado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmOtroMotivo"
        Me.Text = "Otros motivos de apertura de cajón"
        Me.Agrupador1.ResumeLayout(False)
        Me.Agrupador1.PerformLayout()
        Me.Agrupador2.ResumeLayout(False)
        Me.Agrupador2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Teclado As Teclado.Teclado
    Friend WithEvents Cabecera As MisControles.CabeceraTPV
    Friend WithEvents btGuardar As MisControles.BotonAzul
    Friend WithEvents txtComentarios As MisControles.CajaTextoGrande
    Friend WithEvents Etiqueta5 As MisControles.Etiqueta
    Friend WithEvents txtImporteEntrada As MisControles.CajaTexto
    Friend WithEvents Etiqueta4 As MisControles.Etiqueta
    Friend WithEvents Etiqueta3 As MisControles.Etiqueta
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents txtImporteSalida As MisControles.CajaTexto
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents Agrupador1 As MisControles.Agrupador
    Friend WithEvents Agrupador2 As MisControles.Agrupador
End Class
