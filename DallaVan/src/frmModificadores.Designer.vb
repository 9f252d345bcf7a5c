<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModificadores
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
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.txtModificador = New MisControles.CajaTexto()
        Me.btAnadir = New MisControles.BotonAzul()
        Me.dgvModificadores = New MisControles.Tabla()
        Me.btBorrar = New MisControles.BotonAzul()
        Me.Teclado = New Teclado.Teclado()
        CType(Me.dgvModificadores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Etiqueta1
        '
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(8, 136)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(99, 21)
        Me.Etiqueta1.TabIndex = 0
        Me.Etiqueta1.Text = "Modificador"
        '
        'txtModificador
        '
        Me.txtModificador.BackColor = System.Drawing.Color.LightCoral
        Me.txtModificador.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtModificador.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtModificador.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtModificador.Location = New System.Drawing.Point(12, 160)
        Me.txtModificador.Margin = New System.Windows.Forms.Padding(6)
        Me.txtModificador.Name = "txtModificador"
        Me.txtModificador.Size = New System.Drawing.Size(790, 33)
        Me.txtModificador.TabIndex = 1
        Me.txtModificador.Tag = "Empty"
        '
        'btAnadir
        '
        Me.btAnadir.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btAnadir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btAnadir.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btAnadir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btAnadir.Location = New System.Drawing.Point(812, 159)
        Me.btAnadir.Name = "btAnadir"
        Me.btAnadir.Size = New System.Drawing.Size(200, 35)
        Me.btAnadir.TabIndex = 2
        Me.btAnadir.Text = "Añadir"
        Me.btAnadir.UseVisualStyleBackColor = False
        '
        'dgvModificadores
        '
        Me.dgvModificadores.AllowUserToAddRows = False
        Me.dgvModificadores.AllowUserToDeleteRows = False
        Me.dgvModificadores.AllowUserToResizeColumns = False
        Me.dgvModificadores.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvModificadores.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvModificadores.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvModificadores.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(5)
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvModificadores.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvModificadores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvModificadores.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvModificadores.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvModificadores.Location = New System.Drawing.Point(12, 203)
        Me.dgvModificadores.MultiSelect = False
        Me.dgvModificadores.Name = "dgvModificadores"
        Me.dgvModificadores.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvModificadores.RowHeadersVisible = False
        Me.dgvModificadores.RowTemplate.Height = 35
        Me.dgvModificadores.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvModificadores.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvModificadores.Size = New System.Drawing.Size(1000, 225)
        Me.dgvModificadores.TabIndex = 3
        '
        'btBorrar
        '
        Me.btBorrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btBorrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btBorrar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btBorrar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btBorrar.Location = New System.Drawing.Point(812, 437)
        Me.btBorrar.Name = "btBorrar"
        Me.btBorrar.Size = New System.Drawing.Size(200, 35)
        Me.btBorrar.TabIndex = 4
        Me.btBorrar.Text = "Borrar"
        Me.btBorrar.UseVisualStyleBackColor = False
        '
        'Teclado
        '
        Me.Teclado.BackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(8, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.Teclado.Location = New System.Drawing.Point(0, 482)
        Me.Teclado.Name = "Teclado"
        Me.Teclado.Size = New System.Drawing.Size(1024, 246)
        Me.Teclado.TabIndex = 5
        '
        'frmModificadores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.Etiqueta1)
        Me.Controls.Add(Me.txtModificador)
        Me.Controls.Add(Me.btAnadir)
        Me.Controls.Add(Me.dgvModificadores)
        Me.Controls.Add(Me.btBorrar)
        Me.Controls.Add(Me.Teclado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 728)
        Me.Name = "frmModificadores"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmModificadores"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        CType(Me.dgvModificadores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents txtModificador As MisControles.CajaTexto
    Friend WithEvents btAnadir As MisControles.BotonAzul
    Friend WithEvents dgvModificadores As MisControles.Tabla
    Friend WithEvents btBorrar As MisControles.BotonAzul
    Friend WithEvents Teclado As Teclado.Teclado
End Class
