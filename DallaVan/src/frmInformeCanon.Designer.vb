<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInformeCanon
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Teclado = New Teclado.Teclado()
        Me.dgvCanon = New MisControles.Tabla()
        Me.btImprimir = New MisControles.BotonAzul()
        Me.wb = New System.Windows.Forms.WebBrowser()
        Me.Etiqueta4 = New MisControles.Etiqueta()
        Me.Etiqueta3 = New MisControles.Etiqueta()
        Me.dtTo = New System.Windows.Forms.DateTimePicker()
        Me.dtFrom = New System.Windows.Forms.DateTimePicker()
        Me.lbZonas = New MisControles.Etiqueta()
        Me.cboZonas = New MisControles.Combo()
        Me.BotonAzul1 = New MisControles.BotonAzul()
        Me.txtCanon = New MisControles.CajaTexto()
        Me.txtComensales = New MisControles.CajaTexto()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        CType(Me.dgvCanon, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'dgvCanon
        '
        Me.dgvCanon.AllowUserToAddRows = False
        Me.dgvCanon.AllowUserToDeleteRows = False
        Me.dgvCanon.AllowUserToResizeColumns = False
        Me.dgvCanon.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCanon.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvCanon.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvCanon.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvCanon.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(5)
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCanon.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvCanon.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCanon.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvCanon.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvCanon.Location = New System.Drawing.Point(12, 136)
        Me.dgvCanon.MultiSelect = False
        Me.dgvCanon.Name = "dgvCanon"
        Me.dgvCanon.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvCanon.RowHeadersVisible = False
        Me.dgvCanon.RowTemplate.Height = 35
        Me.dgvCanon.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCanon.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCanon.Size = New System.Drawing.Size(1000, 244)
        Me.dgvCanon.TabIndex = 50
        '
        'btImprimir
        '
        Me.btImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btImprimir.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btImprimir.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btImprimir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btImprimir.Location = New System.Drawing.Point(894, 442)
        Me.btImprimir.Name = "btImprimir"
        Me.btImprimir.Size = New System.Drawing.Size(118, 35)
        Me.btImprimir.TabIndex = 51
        Me.btImprimir.Text = "Imprimir"
        Me.btImprimir.UseVisualStyleBackColor = False
        '
        'wb
        '
        Me.wb.Location = New System.Drawing.Point(762, 12)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.Size = New System.Drawing.Size(250, 93)
        Me.wb.TabIndex = 52
        Me.wb.Visible = False
        '
        'Etiqueta4
        '
        Me.Etiqueta4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta4.AutoSize = True
        Me.Etiqueta4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta4.Location = New System.Drawing.Point(174, 419)
        Me.Etiqueta4.Name = "Etiqueta4"
        Me.Etiqueta4.Size = New System.Drawing.Size(52, 21)
        Me.Etiqueta4.TabIndex = 66
        Me.Etiqueta4.Text = "Hasta:"
        '
        'Etiqueta3
        '
        Me.Etiqueta3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta3.AutoSize = True
        Me.Etiqueta3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta3.Location = New System.Drawing.Point(8, 419)
        Me.Etiqueta3.Name = "Etiqueta3"
        Me.Etiqueta3.Size = New System.Drawing.Size(56, 21)
        Me.Etiqueta3.TabIndex = 65
        Me.Etiqueta3.Text = "Desde:"
        '
        'dtTo
        '
        Me.dtTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dtTo.CalendarFont = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtTo.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dtTo.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dtTo.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dtTo.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtTo.Location = New System.Drawing.Point(178, 443)
        Me.dtTo.Name = "dtTo"
        Me.dtTo.Size = New System.Drawing.Size(160, 31)
        Me.dtTo.TabIndex = 64
        '
        'dtFrom
        '
        Me.dtFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dtFrom.CalendarFont = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtFrom.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dtFrom.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dtFrom.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dtFrom.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFrom.Location = New System.Drawing.Point(12, 443)
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.Size = New System.Drawing.Size(160, 31)
        Me.dtFrom.TabIndex = 63
        '
        'lbZonas
        '
        Me.lbZonas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbZonas.AutoSize = True
        Me.lbZonas.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbZonas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbZonas.Location = New System.Drawing.Point(344, 419)
        Me.lbZonas.Name = "lbZonas"
        Me.lbZonas.Size = New System.Drawing.Size(48, 21)
        Me.lbZonas.TabIndex = 62
        Me.lbZonas.Text = "Zona:"
        '
        'cboZonas
        '
        Me.cboZonas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboZonas.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboZonas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZonas.DropDownWidth = 600
        Me.cboZonas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboZonas.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboZonas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboZonas.FormattingEnabled = True
        Me.cboZonas.Location = New System.Drawing.Point(348, 443)
        Me.cboZonas.Name = "cboZonas"
        Me.cboZonas.Size = New System.Drawing.Size(416, 33)
        Me.cboZonas.TabIndex = 61
        '
        'BotonAzul1
        '
        Me.BotonAzul1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonAzul1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.BotonAzul1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BotonAzul1.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.BotonAzul1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.BotonAzul1.Location = New System.Drawing.Point(770, 442)
        Me.BotonAzul1.Name = "BotonAzul1"
        Me.BotonAzul1.Size = New System.Drawing.Size(118, 35)
        Me.BotonAzul1.TabIndex = 67
        Me.BotonAzul1.Text = "Guardar"
        Me.BotonAzul1.UseVisualStyleBackColor = False
        '
        'txtCanon
        '
        Me.txtCanon.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCanon.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtCanon.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCanon.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtCanon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtCanon.Location = New System.Drawing.Point(664, 403)
        Me.txtCanon.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCanon.Name = "txtCanon"
        Me.txtCanon.ReadOnly = True
        Me.txtCanon.Size = New System.Drawing.Size(100, 33)
        Me.txtCanon.TabIndex = 71
        Me.txtCanon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtComensales
        '
        Me.txtComensales.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtComensales.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtComensales.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtComensales.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtComensales.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtComensales.Location = New System.Drawing.Point(557, 403)
        Me.txtComensales.Margin = New System.Windows.Forms.Padding(6)
        Me.txtComensales.Name = "txtComensales"
        Me.txtComensales.ReadOnly = True
        Me.txtComensales.Size = New System.Drawing.Size(100, 33)
        Me.txtComensales.TabIndex = 70
        Me.txtComensales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Etiqueta2
        '
        Me.Etiqueta2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(660, 381)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(55, 21)
        Me.Etiqueta2.TabIndex = 69
        Me.Etiqueta2.Text = "Canon"
        '
        'Etiqueta1
        '
        Me.Etiqueta1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(553, 381)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(94, 21)
        Me.Etiqueta1.TabIndex = 68
        Me.Etiqueta1.Text = "Comensales"
        '
        'frmInformeCanon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.txtCanon)
        Me.Controls.Add(Me.txtComensales)
        Me.Controls.Add(Me.Etiqueta2)
        Me.Controls.Add(Me.Etiqueta1)
        Me.Controls.Add(Me.BotonAzul1)
        Me.Controls.Add(Me.Etiqueta4)
        Me.Controls.Add(Me.Etiqueta3)
        Me.Controls.Add(Me.dtTo)
        Me.Controls.Add(Me.dtFrom)
        Me.Controls.Add(Me.lbZonas)
        Me.Controls.Add(Me.cboZonas)
        Me.Controls.Add(Me.wb)
        Me.Controls.Add(Me.btImprimir)
        Me.Controls.Add(Me.dgvCanon)
        Me.Controls.Add(Me.Teclado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmInformeCanon"
        Me.Text = "LanreTec"
        CType(Me.dgvCanon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Teclado As Teclado.Teclado
    Friend WithEvents dgvCanon As MisControles.Tabla
    Friend WithEvents btImprimir As MisControles.BotonAzul
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
    Friend WithEvents Etiqueta4 As MisControles.Etiqueta
    Friend WithEvents Etiqueta3 As MisControles.Etiqueta
    Friend WithEvents dtTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbZonas As MisControles.Etiqueta
    Friend WithEvents cboZonas As MisControles.Combo
    Friend WithEvents BotonAzul1 As MisControles.BotonAzul
    Friend WithEvents txtCanon As MisControles.CajaTexto
    Friend WithEvents txtComensales As MisControles.CajaTexto
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
End Class
