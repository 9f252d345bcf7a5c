<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSocioHistorialInforme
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
        Me.lbResumen = New MisControles.Etiqueta()
        Me.dgvMibelor = New MisControles.Tabla()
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
        Me.cboLista.Size = New System.Drawing.Size(300, 33)
        Me.cboLista.TabIndex = 0
        '
        'lbResumen
        '
        Me.lbResumen.AutoSize = True
        Me.lbResumen.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbResumen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbResumen.Location = New System.Drawing.Point(330, 141)
        Me.lbResumen.Name = "lbResumen"
        Me.lbResumen.Size = New System.Drawing.Size(200, 21)
        Me.lbResumen.TabIndex = 1
        Me.lbResumen.Text = ""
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
        Me.dgvMibelor.TabIndex = 2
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
        Me.btGuardar.TabIndex = 3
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
        Me.btImprimir.TabIndex = 4
        Me.btImprimir.Text = "Imprimir"
        Me.btImprimir.UseVisualStyleBackColor = False
        '
        'wb
        '
        Me.wb.Location = New System.Drawing.Point(762, 12)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.Size = New System.Drawing.Size(250, 93)
        Me.wb.TabIndex = 5
        Me.wb.Visible = False
        '
        'frmSocioHistorialInforme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.wb)
        Me.Controls.Add(Me.btImprimir)
        Me.Controls.Add(Me.btGuardar)
        Me.Controls.Add(Me.dgvMibelor)
        Me.Controls.Add(Me.lbResumen)
        Me.Controls.Add(Me.cboLista)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSocioHistorialInforme"
        Me.Text = "Historial Mibelor"
        CType(Me.dgvMibelor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboLista As MisControles.Combo
    Friend WithEvents lbResumen As MisControles.Etiqueta
    Friend WithEvents dgvMibelor As MisControles.Tabla
    Friend WithEvents btGuardar As MisControles.BotonAzul
    Friend WithEvents btImprimir As MisControles.BotonAzul
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
End Class
