<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDividirPagoManual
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btCuenta = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btPagarSeleccionado = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TecladoNumerico1 = New TecladoNumerico.TecladoNumerico()
        Me.Cabecera = New MisControles.CabeceraTPV()
        Me.lbTipoEvento = New MisControles.Etiqueta()
        Me.cboCanon = New MisControles.Combo()
        Me.lbEurosDisponibles = New MisControles.Etiqueta()
        Me.lbMibelorDisponibles = New MisControles.Etiqueta()
        Me.txtEntregado = New MisControles.CajaTexto()
        Me.txtTotal = New MisControles.CajaTexto()
        Me.EtiquetaConFondo4 = New MisControles.EtiquetaConFondo()
        Me.EtiquetaConFondo3 = New MisControles.EtiquetaConFondo()
        Me.dgvPagadores = New MisControles.Tabla()
        Me.Panel2.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgvPagadores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btCuenta
        '
        Me.btCuenta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btCuenta.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btCuenta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btCuenta.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.btCuenta.ForeColor = System.Drawing.Color.Black
        Me.btCuenta.Location = New System.Drawing.Point(329, 386)
        Me.btCuenta.Name = "btCuenta"
        Me.btCuenta.Size = New System.Drawing.Size(136, 79)
        Me.btCuenta.TabIndex = 3
        Me.btCuenta.Text = "CUENTA"
        Me.btCuenta.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel2.Controls.Add(Me.lbTipoEvento)
        Me.Panel2.Controls.Add(Me.cboCanon)
        Me.Panel2.Controls.Add(Me.btPagarSeleccionado)
        Me.Panel2.Controls.Add(Me.lbEurosDisponibles)
        Me.Panel2.Controls.Add(Me.lbMibelorDisponibles)
        Me.Panel2.Controls.Add(Me.SplitContainer1)
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Panel2.Location = New System.Drawing.Point(12, 142)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1000, 574)
        Me.Panel2.TabIndex = 44
        '
        'btPagarSeleccionado
        '
        Me.btPagarSeleccionado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btPagarSeleccionado.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.btPagarSeleccionado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btPagarSeleccionado.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.btPagarSeleccionado.ForeColor = System.Drawing.Color.White
        Me.btPagarSeleccionado.Location = New System.Drawing.Point(778, 487)
        Me.btPagarSeleccionado.Name = "btPagarSeleccionado"
        Me.btPagarSeleccionado.Size = New System.Drawing.Size(210, 79)
        Me.btPagarSeleccionado.TabIndex = 66
        Me.btPagarSeleccionado.Text = "COBRAR SELECCIONADO"
        Me.btPagarSeleccionado.UseVisualStyleBackColor = False
        Me.btPagarSeleccionado.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(12, 14)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TecladoNumerico1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtEntregado)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtTotal)
        Me.SplitContainer1.Panel1.Controls.Add(Me.EtiquetaConFondo4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.EtiquetaConFondo3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btCuenta)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgvPagadores)
        Me.SplitContainer1.Size = New System.Drawing.Size(976, 465)
        Me.SplitContainer1.SplitterDistance = 485
        Me.SplitContainer1.TabIndex = 61
        '
        'TecladoNumerico1
        '
        Me.TecladoNumerico1.BackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(8, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.TecladoNumerico1.Location = New System.Drawing.Point(116, 128)
        Me.TecladoNumerico1.Name = "TecladoNumerico1"
        Me.TecladoNumerico1.Size = New System.Drawing.Size(252, 196)
        Me.TecladoNumerico1.TabIndex = 69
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
        Me.Cabecera.TabIndex = 45
        '
        'lbTipoEvento
        '
        Me.lbTipoEvento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbTipoEvento.AutoSize = True
        Me.lbTipoEvento.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lbTipoEvento.ForeColor = System.Drawing.Color.Black
        Me.lbTipoEvento.Location = New System.Drawing.Point(8, 509)
        Me.lbTipoEvento.Name = "lbTipoEvento"
        Me.lbTipoEvento.Size = New System.Drawing.Size(100, 19)
        Me.lbTipoEvento.TabIndex = 68
        Me.lbTipoEvento.Text = "Tipo de evento"
        Me.lbTipoEvento.Visible = False
        '
        'cboCanon
        '
        Me.cboCanon.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboCanon.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboCanon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCanon.Enabled = False
        Me.cboCanon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboCanon.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.cboCanon.ForeColor = System.Drawing.Color.White
        Me.cboCanon.FormattingEnabled = True
        Me.cboCanon.Items.AddRange(New Object() {"Evento familiar", "Evento empresarial"})
        Me.cboCanon.Location = New System.Drawing.Point(12, 528)
        Me.cboCanon.Name = "cboCanon"
        Me.cboCanon.Size = New System.Drawing.Size(212, 38)
        Me.cboCanon.TabIndex = 67
        Me.cboCanon.Visible = False
        '
        'lbEurosDisponibles
        '
        Me.lbEurosDisponibles.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbEurosDisponibles.AutoSize = True
        Me.lbEurosDisponibles.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lbEurosDisponibles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.lbEurosDisponibles.Location = New System.Drawing.Point(168, 487)
        Me.lbEurosDisponibles.Name = "lbEurosDisponibles"
        Me.lbEurosDisponibles.Size = New System.Drawing.Size(55, 19)
        Me.lbEurosDisponibles.TabIndex = 64
        Me.lbEurosDisponibles.Text = "EUROS:"
        '
        'lbMibelorDisponibles
        '
        Me.lbMibelorDisponibles.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbMibelorDisponibles.AutoSize = True
        Me.lbMibelorDisponibles.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lbMibelorDisponibles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.lbMibelorDisponibles.Location = New System.Drawing.Point(12, 486)
        Me.lbMibelorDisponibles.Name = "lbMibelorDisponibles"
        Me.lbMibelorDisponibles.Size = New System.Drawing.Size(80, 19)
        Me.lbMibelorDisponibles.TabIndex = 63
        Me.lbMibelorDisponibles.Text = "MIBELOR:"
        '
        'txtEntregado
        '
        Me.txtEntregado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEntregado.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtEntregado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEntregado.Font = New System.Drawing.Font("Segoe UI", 22.0!)
        Me.txtEntregado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtEntregado.Location = New System.Drawing.Point(228, 53)
        Me.txtEntregado.Margin = New System.Windows.Forms.Padding(6)
        Me.txtEntregado.Name = "txtEntregado"
        Me.txtEntregado.Size = New System.Drawing.Size(237, 44)
        Me.txtEntregado.TabIndex = 68
        Me.txtEntregado.Tag = "NUMBERS"
        Me.txtEntregado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTotal
        '
        Me.txtTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotal.Enabled = False
        Me.txtTotal.Font = New System.Drawing.Font("Segoe UI", 22.0!)
        Me.txtTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal.Location = New System.Drawing.Point(228, 0)
        Me.txtTotal.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(237, 44)
        Me.txtTotal.TabIndex = 67
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EtiquetaConFondo4
        '
        Me.EtiquetaConFondo4.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.EtiquetaConFondo4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiquetaConFondo4.Font = New System.Drawing.Font("Segoe UI", 15.0!)
        Me.EtiquetaConFondo4.ForeColor = System.Drawing.Color.White
        Me.EtiquetaConFondo4.Location = New System.Drawing.Point(19, 52)
        Me.EtiquetaConFondo4.Name = "EtiquetaConFondo4"
        Me.EtiquetaConFondo4.Size = New System.Drawing.Size(200, 45)
        Me.EtiquetaConFondo4.TabIndex = 66
        Me.EtiquetaConFondo4.Text = "PAGO PARCIAL"
        Me.EtiquetaConFondo4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiquetaConFondo3
        '
        Me.EtiquetaConFondo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.EtiquetaConFondo3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiquetaConFondo3.Font = New System.Drawing.Font("Segoe UI", 15.0!)
        Me.EtiquetaConFondo3.ForeColor = System.Drawing.Color.White
        Me.EtiquetaConFondo3.Location = New System.Drawing.Point(19, -1)
        Me.EtiquetaConFondo3.Name = "EtiquetaConFondo3"
        Me.EtiquetaConFondo3.Size = New System.Drawing.Size(200, 45)
        Me.EtiquetaConFondo3.TabIndex = 65
        Me.EtiquetaConFondo3.Text = "TOTAL"
        Me.EtiquetaConFondo3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgvPagadores
        '
        Me.dgvPagadores.AllowUserToAddRows = False
        Me.dgvPagadores.AllowUserToDeleteRows = False
        Me.dgvPagadores.AllowUserToResizeColumns = False
        Me.dgvPagadores.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPagadores.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvPagadores.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvPagadores.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(5)
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPagadores.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvPagadores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPagadores.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvPagadores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPagadores.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvPagadores.Location = New System.Drawing.Point(0, 0)
        Me.dgvPagadores.MultiSelect = False
        Me.dgvPagadores.Name = "dgvPagadores"
        Me.dgvPagadores.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvPagadores.RowHeadersVisible = False
        Me.dgvPagadores.RowTemplate.Height = 35
        Me.dgvPagadores.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPagadores.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPagadores.Size = New System.Drawing.Size(487, 465)
        Me.dgvPagadores.TabIndex = 1
        '
        'frmDividirPagoManual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.Cabecera)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmDividirPagoManual"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Dividir pago manualmente"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgvPagadores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btCuenta As System.Windows.Forms.Button
    Friend WithEvents Cabecera As MisControles.CabeceraTPV
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lbEurosDisponibles As MisControles.Etiqueta
    Friend WithEvents lbMibelorDisponibles As MisControles.Etiqueta
    Friend WithEvents dgvPagadores As MisControles.Tabla
    Friend WithEvents btPagarSeleccionado As System.Windows.Forms.Button
    Friend WithEvents lbTipoEvento As MisControles.Etiqueta
    Friend WithEvents cboCanon As MisControles.Combo
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtEntregado As MisControles.CajaTexto
    Friend WithEvents txtTotal As MisControles.CajaTexto
    Friend WithEvents EtiquetaConFondo4 As MisControles.EtiquetaConFondo
    Friend WithEvents EtiquetaConFondo3 As MisControles.EtiquetaConFondo
    Friend WithEvents TecladoNumerico1 As TecladoNumerico.TecladoNumerico
End Class
