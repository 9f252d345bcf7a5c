<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmX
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
        Me.Cabecera = New MisControles.CabeceraTPV()
        Me.lbTitulo = New MisControles.Etiqueta()
        Me.dgvZ = New MisControles.Tabla()
        Me.dgvTotales = New MisControles.Tabla()
        Me.btImprimir = New MisControles.BotonAzul()
        Me.btCerrarSesion = New MisControles.BotonAzul()
        Me.wb = New System.Windows.Forms.WebBrowser()
        CType(Me.dgvZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvTotales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.Cabecera.TabIndex = 0
        '
        'lbTitulo
        '
        Me.lbTitulo.AutoSize = True
        Me.lbTitulo.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.lbTitulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbTitulo.Location = New System.Drawing.Point(8, 140)
        Me.lbTitulo.Name = "lbTitulo"
        Me.lbTitulo.Size = New System.Drawing.Size(0, 25)
        Me.lbTitulo.TabIndex = 1
        '
        'dgvZ
        '
        Me.dgvZ.AllowUserToAddRows = False
        Me.dgvZ.AllowUserToDeleteRows = False
        Me.dgvZ.AllowUserToResizeRows = False
        Me.dgvZ.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvZ.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dgvZ.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvZ.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvZ.Location = New System.Drawing.Point(12, 175)
        Me.dgvZ.MultiSelect = False
        Me.dgvZ.Name = "dgvZ"
        Me.dgvZ.ReadOnly = True
        Me.dgvZ.RowHeadersVisible = False
        Me.dgvZ.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvZ.Size = New System.Drawing.Size(620, 465)
        Me.dgvZ.TabIndex = 2
        '
        'dgvTotales
        '
        Me.dgvTotales.AllowUserToAddRows = False
        Me.dgvTotales.AllowUserToDeleteRows = False
        Me.dgvTotales.AllowUserToResizeRows = False
        Me.dgvTotales.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvTotales.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvTotales.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.dgvTotales.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvTotales.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvTotales.Location = New System.Drawing.Point(644, 175)
        Me.dgvTotales.Name = "dgvTotales"
        Me.dgvTotales.ReadOnly = True
        Me.dgvTotales.RowHeadersVisible = False
        Me.dgvTotales.RowTemplate.Height = 30
        Me.dgvTotales.Size = New System.Drawing.Size(368, 465)
        Me.dgvTotales.TabIndex = 3
        '
        'btImprimir
        '
        Me.btImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btImprimir.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btImprimir.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btImprimir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btImprimir.Location = New System.Drawing.Point(12, 652)
        Me.btImprimir.Name = "btImprimir"
        Me.btImprimir.Size = New System.Drawing.Size(240, 64)
        Me.btImprimir.TabIndex = 4
        Me.btImprimir.Text = "Imprimir"
        Me.btImprimir.UseVisualStyleBackColor = False
        '
        'btCerrarSesion
        '
        Me.btCerrarSesion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btCerrarSesion.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btCerrarSesion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btCerrarSesion.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btCerrarSesion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btCerrarSesion.Location = New System.Drawing.Point(712, 652)
        Me.btCerrarSesion.Name = "btCerrarSesion"
        Me.btCerrarSesion.Size = New System.Drawing.Size(300, 64)
        Me.btCerrarSesion.TabIndex = 5
        Me.btCerrarSesion.Text = "Cerrar sesión"
        Me.btCerrarSesion.UseVisualStyleBackColor = False
        Me.btCerrarSesion.Visible = False
        '
        'wb
        '
        Me.wb.Location = New System.Drawing.Point(394, 381)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.Size = New System.Drawing.Size(250, 250)
        Me.wb.TabIndex = 6
        Me.wb.Visible = False
        '
        'frmX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.wb)
        Me.Controls.Add(Me.btCerrarSesion)
        Me.Controls.Add(Me.btImprimir)
        Me.Controls.Add(Me.dgvTotales)
        Me.Controls.Add(Me.dgvZ)
        Me.Controls.Add(Me.lbTitulo)
        Me.Controls.Add(Me.Cabecera)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 728)
        Me.Name = "frmX"
        Me.Text = "Informe X / Z"
        CType(Me.dgvZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvTotales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Cabecera As MisControles.CabeceraTPV
    Friend WithEvents lbTitulo As MisControles.Etiqueta
    Friend WithEvents dgvZ As MisControles.Tabla
    Friend WithEvents dgvTotales As MisControles.Tabla
    Friend WithEvents btImprimir As MisControles.BotonAzul
    Friend WithEvents btCerrarSesion As MisControles.BotonAzul
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
End Class
