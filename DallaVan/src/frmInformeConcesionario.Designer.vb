<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInformeConcesionario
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
        Me.cboLista = New MisControles.Combo()
        Me.lbDesde = New MisControles.Etiqueta()
        Me.dtDesde = New System.Windows.Forms.DateTimePicker()
        Me.lbHasta = New MisControles.Etiqueta()
        Me.dtHasta = New System.Windows.Forms.DateTimePicker()
        Me.lbZona = New MisControles.Etiqueta()
        Me.cboZonas = New MisControles.Combo()
        Me.dgvMibelor = New MisControles.Tabla()
        Me.lbTotal = New MisControles.Etiqueta()
        Me.btGuardar = New MisControles.BotonAzul()
        Me.btImprimir = New MisControles.BotonAzul()
        Me.wb = New System.Windows.Forms.WebBrowser()
        CType(Me.dgvMibelor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboLista
        '
        Me.cboLista.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboLista.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLista.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboLista.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboLista.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboLista.FormattingEnabled = True
        Me.cboLista.Location = New System.Drawing.Point(12, 136)
        Me.cboLista.Name = "cboLista"
        Me.cboLista.Size = New System.Drawing.Size(250, 33)
        Me.cboLista.TabIndex = 0
        '
        'lbDesde
        '
        Me.lbDesde.AutoSize = True
        Me.lbDesde.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbDesde.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbDesde.Location = New System.Drawing.Point(276, 141)
        Me.lbDesde.Name = "lbDesde"
        Me.lbDesde.Size = New System.Drawing.Size(56, 21)
        Me.lbDesde.TabIndex = 1
        Me.lbDesde.Text = "Desde:"
        '
        'dtDesde
        '
        Me.dtDesde.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde.Location = New System.Drawing.Point(336, 137)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(160, 31)
        Me.dtDesde.TabIndex = 2
        '
        'lbHasta
        '
        Me.lbHasta.AutoSize = True
        Me.lbHasta.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbHasta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbHasta.Location = New System.Drawing.Point(508, 141)
        Me.lbHasta.Name = "lbHasta"
        Me.lbHasta.Size = New System.Drawing.Size(52, 21)
        Me.lbHasta.TabIndex = 3
        Me.lbHasta.Text = "Hasta:"
        '
        'dtHasta
        '
        Me.dtHasta.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta.Location = New System.Drawing.Point(564, 137)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(160, 31)
        Me.dtHasta.TabIndex = 4
        '
        'lbZona
        '
        Me.lbZona.AutoSize = True
        Me.lbZona.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbZona.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbZona.Location = New System.Drawing.Point(738, 141)
        Me.lbZona.Name = "lbZona"
        Me.lbZona.Size = New System.Drawing.Size(48, 21)
        Me.lbZona.TabIndex = 5
        Me.lbZona.Text = "Zona:"
        '
        'cboZonas
        '
        Me.cboZonas.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboZonas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZonas.DropDownWidth = 600
        Me.cboZonas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboZonas.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboZonas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboZonas.FormattingEnabled = True
        Me.cboZonas.Location = New System.Drawing.Point(790, 136)
        Me.cboZonas.Name = "cboZonas"
        Me.cboZonas.Size = New System.Drawing.Size(222, 33)
        Me.cboZonas.TabIndex = 6
        '
        'dgvMibelor
        '
        Me.dgvMibelor.AllowUserToAddRows = False
        Me.dgvMibelor.AllowUserToDeleteRows = False
        Me.dgvMibelor.AllowUserToResizeRows = False
        Me.dgvMibelor.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvMibelor.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dgvMibelor.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dgvMibelor.DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dgvMibelor.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dgvMibelor.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dgvMibelor.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvMibelor.Location = New System.Drawing.Point(12, 178)
        Me.dgvMibelor.MultiSelect = False
        Me.dgvMibelor.Name = "dgvMibelor"
        Me.dgvMibelor.ReadOnly = True
        Me.dgvMibelor.RowHeadersVisible = False
        Me.dgvMibelor.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMibelor.Size = New System.Drawing.Size(1000, 490)
        Me.dgvMibelor.TabIndex = 7
        '
        'lbTotal
        '
        Me.lbTotal.AutoSize = True
        Me.lbTotal.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbTotal.Location = New System.Drawing.Point(12, 687)
        Me.lbTotal.Name = "lbTotal"
        Me.lbTotal.Size = New System.Drawing.Size(60, 21)
        Me.lbTotal.TabIndex = 8
        Me.lbTotal.Text = "Total:"
        '
        'btGuardar
        '
        Me.btGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btGuardar.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btGuardar.Location = New System.Drawing.Point(770, 680)
        Me.btGuardar.Name = "btGuardar"
        Me.btGuardar.Size = New System.Drawing.Size(118, 35)
        Me.btGuardar.TabIndex = 9
        Me.btGuardar.Text = "Guardar"
        Me.btGuardar.UseVisualStyleBackColor = False
        '
        'btImprimir
        '
        Me.btImprimir.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btImprimir.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btImprimir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btImprimir.Location = New System.Drawing.Point(894, 680)
        Me.btImprimir.Name = "btImprimir"
        Me.btImprimir.Size = New System.Drawing.Size(118, 35)
        Me.btImprimir.TabIndex = 10
        Me.btImprimir.Text = "Imprimir"
        Me.btImprimir.UseVisualStyleBackColor = False
        '
        'wb
        '
        Me.wb.Location = New System.Drawing.Point(762, 12)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.Size = New System.Drawing.Size(250, 93)
        Me.wb.TabIndex = 11
        Me.wb.Visible = False
        '
        'frmInformeConcesionario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.wb)
        Me.Controls.Add(Me.btImprimir)
        Me.Controls.Add(Me.btGuardar)
        Me.Controls.Add(Me.lbTotal)
        Me.Controls.Add(Me.dgvMibelor)
        Me.Controls.Add(Me.cboZonas)
        Me.Controls.Add(Me.lbZona)
        Me.Controls.Add(Me.dtHasta)
        Me.Controls.Add(Me.lbHasta)
        Me.Controls.Add(Me.dtDesde)
        Me.Controls.Add(Me.lbDesde)
        Me.Controls.Add(Me.cboLista)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmInformeConcesionario"
        Me.Text = "Informe general de Mibelor"
        CType(Me.dgvMibelor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboLista As MisControles.Combo
    Friend WithEvents lbDesde As MisControles.Etiqueta
    Friend WithEvents dtDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbHasta As MisControles.Etiqueta
    Friend WithEvents dtHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbZona As MisControles.Etiqueta
    Friend WithEvents cboZonas As MisControles.Combo
    Friend WithEvents dgvMibelor As MisControles.Tabla
    Friend WithEvents lbTotal As MisControles.Etiqueta
    Friend WithEvents btGuardar As MisControles.BotonAzul
    Friend WithEvents btImprimir As MisControles.BotonAzul
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
End Class
