<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGaleria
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ofdFileSelector = New System.Windows.Forms.OpenFileDialog()
        Me.btEliminar = New MisControles.BotonAzul()
        Me.BotonAzul1 = New MisControles.BotonAzul()
        Me.lblUbicacion = New MisControles.Etiqueta()
        Me.Agrupador1 = New MisControles.Agrupador()
        Me.btnGuardar = New MisControles.BotonAzul()
        Me.pbImagen = New MisControles.Imagen()
        Me.txtName = New MisControles.CajaTexto()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.Agrupador2 = New MisControles.Agrupador()
        Me.btnInsertar = New MisControles.BotonAzul()
        Me.pbImagenNew = New MisControles.Imagen()
        Me.txtNameNew = New MisControles.CajaTexto()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.lvSelector = New MisControles.SelectorVisual()
        Me.lbAclaracion = New MisControles.Etiqueta()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Agrupador1.SuspendLayout()
        CType(Me.pbImagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Agrupador2.SuspendLayout()
        CType(Me.pbImagenNew, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Teclado.TabIndex = 18
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(535, 145)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Agrupador1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Agrupador2)
        Me.SplitContainer1.Size = New System.Drawing.Size(477, 323)
        Me.SplitContainer1.SplitterDistance = 161
        Me.SplitContainer1.TabIndex = 81
        '
        'ofdFileSelector
        '
        Me.ofdFileSelector.Filter = "Archivos de imagen|*.jpg;*.jpeg;*.gif;*.bmp;*.png"
        Me.ofdFileSelector.Title = "Seleccione una imagen..."
        '
        'btEliminar
        '
        Me.btEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btEliminar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btEliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btEliminar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btEliminar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btEliminar.Location = New System.Drawing.Point(12, 433)
        Me.btEliminar.Name = "btEliminar"
        Me.btEliminar.Size = New System.Drawing.Size(178, 35)
        Me.btEliminar.TabIndex = 85
        Me.btEliminar.Text = "Eliminar elemento"
        Me.btEliminar.UseVisualStyleBackColor = False
        '
        'BotonAzul1
        '
        Me.BotonAzul1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonAzul1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.BotonAzul1.Enabled = False
        Me.BotonAzul1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BotonAzul1.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.BotonAzul1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.BotonAzul1.Location = New System.Drawing.Point(454, 433)
        Me.BotonAzul1.Name = "BotonAzul1"
        Me.BotonAzul1.Size = New System.Drawing.Size(75, 35)
        Me.BotonAzul1.TabIndex = 84
        Me.BotonAzul1.Text = "BULK"
        Me.BotonAzul1.UseVisualStyleBackColor = False
        Me.BotonAzul1.Visible = False
        '
        'lblUbicacion
        '
        Me.lblUbicacion.AutoSize = True
        Me.lblUbicacion.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lblUbicacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblUbicacion.Location = New System.Drawing.Point(8, 136)
        Me.lblUbicacion.Name = "lblUbicacion"
        Me.lblUbicacion.Size = New System.Drawing.Size(81, 21)
        Me.lblUbicacion.TabIndex = 82
        Me.lblUbicacion.Text = "Ubicación:"
        '
        'Agrupador1
        '
        Me.Agrupador1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Agrupador1.Controls.Add(Me.btnGuardar)
        Me.Agrupador1.Controls.Add(Me.pbImagen)
        Me.Agrupador1.Controls.Add(Me.txtName)
        Me.Agrupador1.Controls.Add(Me.Etiqueta1)
        Me.Agrupador1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Agrupador1.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.Agrupador1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Agrupador1.Location = New System.Drawing.Point(0, 3)
        Me.Agrupador1.Name = "Agrupador1"
        Me.Agrupador1.Size = New System.Drawing.Size(477, 158)
        Me.Agrupador1.TabIndex = 0
        Me.Agrupador1.TabStop = False
        Me.Agrupador1.Text = "Elemento seleccionado"
        '
        'btnGuardar
        '
        Me.btnGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGuardar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnGuardar.Location = New System.Drawing.Point(38, 102)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(182, 35)
        Me.btnGuardar.TabIndex = 3
        Me.btnGuardar.Text = "Guardar cambios"
        Me.btnGuardar.UseVisualStyleBackColor = False
        '
        'pbImagen
        '
        Me.pbImagen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbImagen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbImagen.Image = My.Resources.Resources.Empty
        Me.pbImagen.Location = New System.Drawing.Point(350, 31)
        Me.pbImagen.Name = "pbImagen"
        Me.pbImagen.Size = New System.Drawing.Size(106, 106)
        Me.pbImagen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbImagen.TabIndex = 2
        Me.pbImagen.TabStop = False
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtName.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtName.Location = New System.Drawing.Point(38, 59)
        Me.txtName.Margin = New System.Windows.Forms.Padding(6)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(257, 33)
        Me.txtName.TabIndex = 1
        '
        'Etiqueta1
        '
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(34, 32)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(68, 21)
        Me.Etiqueta1.TabIndex = 0
        Me.Etiqueta1.Text = "Nombre"
        '
        'Agrupador2
        '
        Me.Agrupador2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Agrupador2.Controls.Add(Me.btnInsertar)
        Me.Agrupador2.Controls.Add(Me.pbImagenNew)
        Me.Agrupador2.Controls.Add(Me.txtNameNew)
        Me.Agrupador2.Controls.Add(Me.Etiqueta2)
        Me.Agrupador2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Agrupador2.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.Agrupador2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Agrupador2.Location = New System.Drawing.Point(0, 3)
        Me.Agrupador2.Name = "Agrupador2"
        Me.Agrupador2.Size = New System.Drawing.Size(477, 155)
        Me.Agrupador2.TabIndex = 1
        Me.Agrupador2.TabStop = False
        Me.Agrupador2.Text = "Crear elemento en esta ubicación"
        '
        'btnInsertar
        '
        Me.btnInsertar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnInsertar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsertar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnInsertar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnInsertar.Location = New System.Drawing.Point(38, 103)
        Me.btnInsertar.Name = "btnInsertar"
        Me.btnInsertar.Size = New System.Drawing.Size(182, 35)
        Me.btnInsertar.TabIndex = 7
        Me.btnInsertar.Text = "Insertar"
        Me.btnInsertar.UseVisualStyleBackColor = False
        '
        'pbImagenNew
        '
        Me.pbImagenNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbImagenNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbImagenNew.Image = My.Resources.Resources.Empty
        Me.pbImagenNew.Location = New System.Drawing.Point(350, 32)
        Me.pbImagenNew.Name = "pbImagenNew"
        Me.pbImagenNew.Size = New System.Drawing.Size(106, 106)
        Me.pbImagenNew.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbImagenNew.TabIndex = 6
        Me.pbImagenNew.TabStop = False
        '
        'txtNameNew
        '
        Me.txtNameNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtNameNew.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNameNew.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtNameNew.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtNameNew.Location = New System.Drawing.Point(38, 60)
        Me.txtNameNew.Margin = New System.Windows.Forms.Padding(6)
        Me.txtNameNew.Name = "txtNameNew"
        Me.txtNameNew.Size = New System.Drawing.Size(257, 33)
        Me.txtNameNew.TabIndex = 5
        '
        'Etiqueta2
        '
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(34, 33)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(68, 21)
        Me.Etiqueta2.TabIndex = 4
        Me.Etiqueta2.Text = "Nombre"
        '
        'lvSelector
        '
        Me.lvSelector.Activation = System.Windows.Forms.ItemActivation.TwoClick
        Me.lvSelector.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvSelector.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lvSelector.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvSelector.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lvSelector.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.lvSelector.HideSelection = False
        Me.lvSelector.Location = New System.Drawing.Point(12, 160)
        Me.lvSelector.Name = "lvSelector"
        Me.lvSelector.Size = New System.Drawing.Size(517, 267)
        Me.lvSelector.TabIndex = 19
        Me.lvSelector.TileSize = New System.Drawing.Size(200, 100)
        Me.lvSelector.UseCompatibleStateImageBehavior = False
        '
        'lbAclaracion
        '
        Me.lbAclaracion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbAclaracion.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.lbAclaracion.ForeColor = System.Drawing.Color.Yellow
        Me.lbAclaracion.Location = New System.Drawing.Point(196, 431)
        Me.lbAclaracion.Name = "lbAclaracion"
        Me.lbAclaracion.Size = New System.Drawing.Size(333, 46)
        Me.lbAclaracion.TabIndex = 86
        Me.lbAclaracion.Text = "Este es un elemento base del sistema y no puede ser modificado ni eliminado"
        Me.lbAclaracion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbAclaracion.Visible = False
        '
        'frmGaleria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.lbAclaracion)
        Me.Controls.Add(Me.btEliminar)
        Me.Controls.Add(Me.BotonAzul1)
        Me.Controls.Add(Me.lblUbicacion)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.lvSelector)
        Me.Controls.Add(Me.Teclado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 728)
        Me.Name = "frmGaleria"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmCategorias"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Agrupador1.ResumeLayout(False)
        Me.Agrupador1.PerformLayout()
        CType(Me.pbImagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Agrupador2.ResumeLayout(False)
        Me.Agrupador2.PerformLayout()
        CType(Me.pbImagenNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Teclado As Teclado.Teclado
    Friend WithEvents lvSelector As MisControles.SelectorVisual
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Agrupador1 As MisControles.Agrupador
    Friend WithEvents Agrupador2 As MisControles.Agrupador
    Friend WithEvents lblUbicacion As MisControles.Etiqueta
    Friend WithEvents pbImagen As MisControles.Imagen
    Friend WithEvents txtName As MisControles.CajaTexto
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents pbImagenNew As MisControles.Imagen
    Friend WithEvents txtNameNew As MisControles.CajaTexto
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents ofdFileSelector As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BotonAzul1 As MisControles.BotonAzul
    Friend WithEvents btEliminar As MisControles.BotonAzul
    Friend WithEvents btnGuardar As MisControles.BotonAzul
    Friend WithEvents btnInsertar As MisControles.BotonAzul
    Friend WithEvents lbAclaracion As MisControles.Etiqueta
End Class
