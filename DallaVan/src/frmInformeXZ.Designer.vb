<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInformeXZ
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
        Me.dgvXZ = New MisControles.Tabla()
        Me.btDetalles = New MisControles.BotonAzul()
        Me.BotonAzul1 = New MisControles.BotonAzul()
        Me.BotonAzul2 = New MisControles.BotonAzul()
        Me.wb = New System.Windows.Forms.WebBrowser()
        CType(Me.dgvXZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvXZ
        '
        Me.dgvXZ.AllowUserToAddRows = False
        Me.dgvXZ.AllowUserToDeleteRows = False
        Me.dgvXZ.AllowUserToResizeColumns = False
        Me.dgvXZ.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvXZ.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvXZ.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvXZ.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvXZ.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(5)
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvXZ.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvXZ.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvXZ.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvXZ.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvXZ.Location = New System.Drawing.Point(12, 136)
        Me.dgvXZ.MultiSelect = False
        Me.dgvXZ.Name = "dgvXZ"
        Me.dgvXZ.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvXZ.RowHeadersVisible = False
        Me.dgvXZ.RowTemplate.Height = 35
        Me.dgvXZ.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvXZ.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvXZ.Size = New System.Drawing.Size(1000, 532)
        Me.dgvXZ.TabIndex = 0
        '
        'btDetalles
        '
        Me.btDetalles.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btDetalles.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btDetalles.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btDetalles.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btDetalles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btDetalles.Location = New System.Drawing.Point(12, 681)
        Me.btDetalles.Name = "btDetalles"
        Me.btDetalles.Size = New System.Drawing.Size(195, 35)
        Me.btDetalles.TabIndex = 1
        Me.btDetalles.Text = "Ver detalles"
        Me.btDetalles.UseVisualStyleBackColor = False
        '
        'BotonAzul1
        '
        Me.BotonAzul1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonAzul1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.BotonAzul1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BotonAzul1.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.BotonAzul1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.BotonAzul1.Location = New System.Drawing.Point(817, 681)
        Me.BotonAzul1.Name = "BotonAzul1"
        Me.BotonAzul1.Size = New System.Drawing.Size(195, 35)
        Me.BotonAzul1.TabIndex = 2
        Me.BotonAzul1.Text = "Guardar"
        Me.BotonAzul1.UseVisualStyleBackColor = False
        '
        'BotonAzul2
        '
        Me.BotonAzul2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonAzul2.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.BotonAzul2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BotonAzul2.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.BotonAzul2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.BotonAzul2.Location = New System.Drawing.Point(616, 681)
        Me.BotonAzul2.Name = "BotonAzul2"
        Me.BotonAzul2.Size = New System.Drawing.Size(195, 35)
        Me.BotonAzul2.TabIndex = 3
        Me.BotonAzul2.Text = "Imprimir"
        Me.BotonAzul2.UseVisualStyleBackColor = False
        '
        'wb
        '
        Me.wb.Location = New System.Drawing.Point(394, 381)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.Size = New System.Drawing.Size(250, 250)
        Me.wb.TabIndex = 4
        Me.wb.Visible = False
        '
        'frmInformeXZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.wb)
        Me.Controls.Add(Me.BotonAzul2)
        Me.Controls.Add(Me.BotonAzul1)
        Me.Controls.Add(Me.btDetalles)
        Me.Controls.Add(Me.dgvXZ)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmInformeXZ"
        Me.Text = "LanreTec"
        CType(Me.dgvXZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvXZ As MisControles.Tabla
    Friend WithEvents btDetalles As MisControles.BotonAzul
    Friend WithEvents BotonAzul1 As MisControles.BotonAzul
    Friend WithEvents BotonAzul2 As MisControles.BotonAzul
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
End Class
