<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMibelorConfig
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Teclado = New Teclado.Teclado()
        Me.dgvTiposSocio = New MisControles.Tabla()
        Me.Agrupador1 = New MisControles.Agrupador()
        Me.btGuardar = New MisControles.BotonAzul()
        Me.txtCaducidad = New MisControles.CajaTexto()
        Me.Etiqueta3 = New MisControles.Etiqueta()
        Me.txtAsignacion = New MisControles.CajaTexto()
        Me.txtValor = New MisControles.CajaTexto()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.Canon = New MisControles.Agrupador()
        Me.btGuardarCanon = New MisControles.BotonAzul()
        Me.txtValorCanon = New MisControles.CajaTexto()
        Me.Etiqueta4 = New MisControles.Etiqueta()
        Me.dgvCanon = New MisControles.Tabla()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        CType(Me.dgvTiposSocio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Agrupador1.SuspendLayout()
        Me.Canon.SuspendLayout()
        CType(Me.dgvCanon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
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
        'dgvTiposSocio
        '
        Me.dgvTiposSocio.AllowUserToAddRows = False
        Me.dgvTiposSocio.AllowUserToDeleteRows = False
        Me.dgvTiposSocio.AllowUserToResizeColumns = False
        Me.dgvTiposSocio.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTiposSocio.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvTiposSocio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvTiposSocio.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvTiposSocio.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(5)
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTiposSocio.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvTiposSocio.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTiposSocio.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvTiposSocio.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvTiposSocio.Location = New System.Drawing.Point(16, 31)
        Me.dgvTiposSocio.MultiSelect = False
        Me.dgvTiposSocio.Name = "dgvTiposSocio"
        Me.dgvTiposSocio.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvTiposSocio.RowHeadersVisible = False
        Me.dgvTiposSocio.RowTemplate.Height = 35
        Me.dgvTiposSocio.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTiposSocio.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTiposSocio.Size = New System.Drawing.Size(462, 172)
        Me.dgvTiposSocio.TabIndex = 50
        '
        'Agrupador1
        '
        Me.Agrupador1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Agrupador1.Controls.Add(Me.btGuardar)
        Me.Agrupador1.Controls.Add(Me.txtCaducidad)
        Me.Agrupador1.Controls.Add(Me.Etiqueta3)
        Me.Agrupador1.Controls.Add(Me.txtAsignacion)
        Me.Agrupador1.Controls.Add(Me.txtValor)
        Me.Agrupador1.Controls.Add(Me.Etiqueta2)
        Me.Agrupador1.Controls.Add(Me.Etiqueta1)
        Me.Agrupador1.Controls.Add(Me.dgvTiposSocio)
        Me.Agrupador1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Agrupador1.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.Agrupador1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Agrupador1.Location = New System.Drawing.Point(3, 3)
        Me.Agrupador1.Name = "Agrupador1"
        Me.Agrupador1.Size = New System.Drawing.Size(494, 329)
        Me.Agrupador1.TabIndex = 51
        Me.Agrupador1.TabStop = False
        Me.Agrupador1.Text = "Tipos de socio:"
        '
        'btGuardar
        '
        Me.btGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btGuardar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btGuardar.Location = New System.Drawing.Point(291, 286)
        Me.btGuardar.Name = "btGuardar"
        Me.btGuardar.Size = New System.Drawing.Size(187, 35)
        Me.btGuardar.TabIndex = 57
        Me.btGuardar.Text = "Guardar"
        Me.btGuardar.UseVisualStyleBackColor = False
        '
        'txtCaducidad
        '
        Me.txtCaducidad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCaducidad.BackColor = System.Drawing.Color.LightCoral
        Me.txtCaducidad.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCaducidad.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtCaducidad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtCaducidad.Location = New System.Drawing.Point(92, 287)
        Me.txtCaducidad.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCaducidad.Name = "txtCaducidad"
        Me.txtCaducidad.Size = New System.Drawing.Size(187, 33)
        Me.txtCaducidad.TabIndex = 56
        Me.txtCaducidad.Tag = "NUMBERS EMPTY"
        Me.txtCaducidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Etiqueta3
        '
        Me.Etiqueta3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta3.AutoSize = True
        Me.Etiqueta3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta3.Location = New System.Drawing.Point(88, 264)
        Me.Etiqueta3.Name = "Etiqueta3"
        Me.Etiqueta3.Size = New System.Drawing.Size(125, 21)
        Me.Etiqueta3.TabIndex = 55
        Me.Etiqueta3.Text = "Caducidad (días)"
        '
        'txtAsignacion
        '
        Me.txtAsignacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAsignacion.BackColor = System.Drawing.Color.LightCoral
        Me.txtAsignacion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAsignacion.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtAsignacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtAsignacion.Location = New System.Drawing.Point(291, 231)
        Me.txtAsignacion.Margin = New System.Windows.Forms.Padding(6)
        Me.txtAsignacion.Name = "txtAsignacion"
        Me.txtAsignacion.Size = New System.Drawing.Size(187, 33)
        Me.txtAsignacion.TabIndex = 54
        Me.txtAsignacion.Tag = "NUMBERS EMPTY"
        Me.txtAsignacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtValor
        '
        Me.txtValor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValor.BackColor = System.Drawing.Color.LightCoral
        Me.txtValor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtValor.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtValor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtValor.Location = New System.Drawing.Point(92, 231)
        Me.txtValor.Margin = New System.Windows.Forms.Padding(6)
        Me.txtValor.Name = "txtValor"
        Me.txtValor.Size = New System.Drawing.Size(187, 33)
        Me.txtValor.TabIndex = 53
        Me.txtValor.Tag = "NUMBERS EMPTY"
        Me.txtValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Etiqueta2
        '
        Me.Etiqueta2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(287, 208)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(142, 21)
        Me.Etiqueta2.TabIndex = 52
        Me.Etiqueta2.Text = "Mibelor a asignar:"
        '
        'Etiqueta1
        '
        Me.Etiqueta1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(88, 208)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(156, 21)
        Me.Etiqueta1.TabIndex = 51
        Me.Etiqueta1.Text = "Valor del Oliveiro (€):"
        '
        'Canon
        '
        Me.Canon.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Canon.Controls.Add(Me.btGuardarCanon)
        Me.Canon.Controls.Add(Me.txtValorCanon)
        Me.Canon.Controls.Add(Me.Etiqueta4)
        Me.Canon.Controls.Add(Me.dgvCanon)
        Me.Canon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Canon.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.Canon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Canon.Location = New System.Drawing.Point(3, 3)
        Me.Canon.Name = "Canon"
        Me.Canon.Size = New System.Drawing.Size(493, 329)
        Me.Canon.TabIndex = 52
        Me.Canon.TabStop = False
        Me.Canon.Text = "Cánon"
        '
        'btGuardarCanon
        '
        Me.btGuardarCanon.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btGuardarCanon.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btGuardarCanon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btGuardarCanon.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btGuardarCanon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btGuardarCanon.Location = New System.Drawing.Point(290, 285)
        Me.btGuardarCanon.Name = "btGuardarCanon"
        Me.btGuardarCanon.Size = New System.Drawing.Size(187, 35)
        Me.btGuardarCanon.TabIndex = 61
        Me.btGuardarCanon.Text = "Guardar"
        Me.btGuardarCanon.UseVisualStyleBackColor = False
        '
        'txtValorCanon
        '
        Me.txtValorCanon.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValorCanon.BackColor = System.Drawing.Color.LightCoral
        Me.txtValorCanon.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtValorCanon.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtValorCanon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtValorCanon.Location = New System.Drawing.Point(94, 286)
        Me.txtValorCanon.Margin = New System.Windows.Forms.Padding(6)
        Me.txtValorCanon.Name = "txtValorCanon"
        Me.txtValorCanon.Size = New System.Drawing.Size(187, 33)
        Me.txtValorCanon.TabIndex = 60
        Me.txtValorCanon.Tag = "NUMBERS EMPTY"
        Me.txtValorCanon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Etiqueta4
        '
        Me.Etiqueta4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta4.AutoSize = True
        Me.Etiqueta4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta4.Location = New System.Drawing.Point(90, 264)
        Me.Etiqueta4.Name = "Etiqueta4"
        Me.Etiqueta4.Size = New System.Drawing.Size(114, 21)
        Me.Etiqueta4.TabIndex = 59
        Me.Etiqueta4.Text = "Importe cánon:"
        '
        'dgvCanon
        '
        Me.dgvCanon.AllowUserToAddRows = False
        Me.dgvCanon.AllowUserToDeleteRows = False
        Me.dgvCanon.AllowUserToResizeColumns = False
        Me.dgvCanon.AllowUserToResizeRows = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCanon.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvCanon.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvCanon.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvCanon.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle5.Padding = New System.Windows.Forms.Padding(5)
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCanon.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvCanon.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCanon.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvCanon.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvCanon.Location = New System.Drawing.Point(16, 26)
        Me.dgvCanon.MultiSelect = False
        Me.dgvCanon.Name = "dgvCanon"
        Me.dgvCanon.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvCanon.RowHeadersVisible = False
        Me.dgvCanon.RowTemplate.Height = 35
        Me.dgvCanon.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCanon.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCanon.Size = New System.Drawing.Size(461, 238)
        Me.dgvCanon.TabIndex = 58
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(12, 136)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Agrupador1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Canon)
        Me.SplitContainer1.Size = New System.Drawing.Size(1000, 340)
        Me.SplitContainer1.SplitterDistance = 500
        Me.SplitContainer1.SplitterWidth = 1
        Me.SplitContainer1.TabIndex = 53
        '
        'frmMibelorConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Teclado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmMibelorConfig"
        Me.Text = "LanreTec"
        CType(Me.dgvTiposSocio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Agrupador1.ResumeLayout(False)
        Me.Agrupador1.PerformLayout()
        Me.Canon.ResumeLayout(False)
        Me.Canon.PerformLayout()
        CType(Me.dgvCanon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Teclado As Teclado.Teclado
    Friend WithEvents dgvTiposSocio As MisControles.Tabla
    Friend WithEvents Agrupador1 As MisControles.Agrupador
    Friend WithEvents btGuardar As MisControles.BotonAzul
    Friend WithEvents txtCaducidad As MisControles.CajaTexto
    Friend WithEvents Etiqueta3 As MisControles.Etiqueta
    Friend WithEvents txtAsignacion As MisControles.CajaTexto
    Friend WithEvents txtValor As MisControles.CajaTexto
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents Canon As MisControles.Agrupador
    Friend WithEvents btGuardarCanon As MisControles.BotonAzul
    Friend WithEvents txtValorCanon As MisControles.CajaTexto
    Friend WithEvents Etiqueta4 As MisControles.Etiqueta
    Friend WithEvents dgvCanon As MisControles.Tabla
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
End Class
