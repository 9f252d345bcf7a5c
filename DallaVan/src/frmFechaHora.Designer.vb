<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFechaHora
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
        Me.dtCalendar = New System.Windows.Forms.DateTimePicker()
        Me.dtHour = New System.Windows.Forms.DateTimePicker()
        Me.btGuardar = New MisControles.BotonAzul()
        Me.Teclado = New Teclado.Teclado()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.cboFormato = New MisControles.Combo()
        Me.Etiqueta3 = New MisControles.Etiqueta()
        Me.SuspendLayout()
        '
        'dtCalendar
        '
        Me.dtCalendar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtCalendar.CalendarFont = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtCalendar.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dtCalendar.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dtCalendar.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dtCalendar.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtCalendar.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtCalendar.Location = New System.Drawing.Point(411, 186)
        Me.dtCalendar.Name = "dtCalendar"
        Me.dtCalendar.Size = New System.Drawing.Size(200, 31)
        Me.dtCalendar.TabIndex = 11
        '
        'dtHour
        '
        Me.dtHour.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtHour.CalendarFont = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtHour.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dtHour.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dtHour.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dtHour.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.dtHour.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtHour.Location = New System.Drawing.Point(411, 242)
        Me.dtHour.Name = "dtHour"
        Me.dtHour.Size = New System.Drawing.Size(200, 31)
        Me.dtHour.TabIndex = 12
        '
        'btGuardar
        '
        Me.btGuardar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btGuardar.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btGuardar.Location = New System.Drawing.Point(411, 352)
        Me.btGuardar.Name = "btGuardar"
        Me.btGuardar.Size = New System.Drawing.Size(200, 35)
        Me.btGuardar.TabIndex = 14
        Me.btGuardar.Text = "Guardar"
        Me.btGuardar.UseVisualStyleBackColor = False
        '
        'Teclado
        '
        Me.Teclado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Teclado.BackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(8, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.Teclado.Location = New System.Drawing.Point(0, 482)
        Me.Teclado.Name = "Teclado"
        Me.Teclado.Size = New System.Drawing.Size(1024, 246)
        Me.Teclado.TabIndex = 13
        '
        'Etiqueta1
        '
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(407, 162)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(50, 21)
        Me.Etiqueta1.TabIndex = 15
        Me.Etiqueta1.Text = "Fecha"
        '
        'Etiqueta2
        '
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(407, 220)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(44, 21)
        Me.Etiqueta2.TabIndex = 16
        Me.Etiqueta2.Text = "Hora"
        '
        'cboFormato
        '
        Me.cboFormato.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboFormato.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboFormato.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFormato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboFormato.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboFormato.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboFormato.FormattingEnabled = True
        Me.cboFormato.Items.AddRange(New Object() {"HH:MM", "HH:MM AM/PM"})
        Me.cboFormato.Location = New System.Drawing.Point(411, 300)
        Me.cboFormato.Name = "cboFormato"
        Me.cboFormato.Size = New System.Drawing.Size(200, 33)
        Me.cboFormato.TabIndex = 17
        '
        'Etiqueta3
        '
        Me.Etiqueta3.AutoSize = True
        Me.Etiqueta3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta3.Location = New System.Drawing.Point(407, 276)
        Me.Etiqueta3.Name = "Etiqueta3"
        Me.Etiqueta3.Size = New System.Drawing.Size(126, 21)
        Me.Etiqueta3.TabIndex = 18
        Me.Etiqueta3.Text = "Formato de hora"
        '
        'frmFechaHora
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.Etiqueta3)
        Me.Controls.Add(Me.cboFormato)
        Me.Controls.Add(Me.Etiqueta2)
        Me.Controls.Add(Me.Etiqueta1)
        Me.Controls.Add(Me.btGuardar)
        Me.Controls.Add(Me.Teclado)
        Me.Controls.Add(Me.dtHour)
        Me.Controls.Add(Me.dtCalendar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 728)
        Me.Name = "frmFechaHora"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmFechaHora"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtCalendar As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtHour As System.Windows.Forms.DateTimePicker
    Friend WithEvents Teclado As Teclado.Teclado
    Friend WithEvents btGuardar As MisControles.BotonAzul
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents cboFormato As MisControles.Combo
    Friend WithEvents Etiqueta3 As MisControles.Etiqueta
End Class
