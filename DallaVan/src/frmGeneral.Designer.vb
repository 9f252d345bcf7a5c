<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGeneral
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.btCopiasSeguridad = New MisControles.BotonAzul()
        Me.btInformesEstadisticas = New MisControles.BotonAzul()
        Me.btArticulos = New MisControles.BotonAzul()
        Me.btUsuarios = New MisControles.BotonAzul()
        Me.btConfiguracion = New MisControles.BotonAzul()
        Me.btAlmacenes = New MisControles.BotonAzul()
        Me.btClientes = New MisControles.BotonAzul()
        Me.btCompras = New MisControles.BotonAzul()
        Me.btVentas = New MisControles.BotonAzul()
        Me.btProveedores = New MisControles.BotonAzul()
        Me.btMibelor = New MisControles.BotonAzul()
        Me.btMenuTPV = New MisControles.BotonAzul()
        Me.btCategorias = New MisControles.BotonAzul()
        Me.btGaleria = New MisControles.BotonAzul()
        Me.btStockGeneral = New MisControles.BotonAzul()
        Me.btPedidos = New MisControles.BotonAzul()
        Me.Teclado = New Teclado.Teclado()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 132)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.btMibelor)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btMenuTPV)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btCategorias)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btGaleria)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btStockGeneral)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btPedidos)
        Me.SplitContainer1.Size = New System.Drawing.Size(1024, 354)
        Me.SplitContainer1.SplitterDistance = 682
        Me.SplitContainer1.TabIndex = 7
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SplitContainer2.IsSplitterFixed = True
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.btCopiasSeguridad)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btInformesEstadisticas)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btArticulos)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btUsuarios)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btConfiguracion)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.btAlmacenes)
        Me.SplitContainer2.Panel2.Controls.Add(Me.btClientes)
        Me.SplitContainer2.Panel2.Controls.Add(Me.btCompras)
        Me.SplitContainer2.Panel2.Controls.Add(Me.btVentas)
        Me.SplitContainer2.Panel2.Controls.Add(Me.btProveedores)
        Me.SplitContainer2.Size = New System.Drawing.Size(682, 354)
        Me.SplitContainer2.SplitterDistance = 341
        Me.SplitContainer2.TabIndex = 8
        '
        'btCopiasSeguridad
        '
        Me.btCopiasSeguridad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btCopiasSeguridad.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btCopiasSeguridad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btCopiasSeguridad.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btCopiasSeguridad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btCopiasSeguridad.Location = New System.Drawing.Point(27, 201)
        Me.btCopiasSeguridad.Name = "btCopiasSeguridad"
        Me.btCopiasSeguridad.Size = New System.Drawing.Size(285, 35)
        Me.btCopiasSeguridad.TabIndex = 15
        Me.btCopiasSeguridad.Text = "Copias de seguridad"
        Me.btCopiasSeguridad.UseVisualStyleBackColor = False
        '
        'btInformesEstadisticas
        '
        Me.btInformesEstadisticas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btInformesEstadisticas.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btInformesEstadisticas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btInformesEstadisticas.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btInformesEstadisticas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btInformesEstadisticas.Location = New System.Drawing.Point(27, 160)
        Me.btInformesEstadisticas.Name = "btInformesEstadisticas"
        Me.btInformesEstadisticas.Size = New System.Drawing.Size(285, 35)
        Me.btInformesEstadisticas.TabIndex = 16
        Me.btInformesEstadisticas.Text = "Informes/Estadísticas"
        Me.btInformesEstadisticas.UseVisualStyleBackColor = False
        '
        'btArticulos
        '
        Me.btArticulos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btArticulos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btArticulos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btArticulos.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btArticulos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btArticulos.Location = New System.Drawing.Point(27, 119)
        Me.btArticulos.Name = "btArticulos"
        Me.btArticulos.Size = New System.Drawing.Size(285, 35)
        Me.btArticulos.TabIndex = 10
        Me.btArticulos.Text = "Artículos"
        Me.btArticulos.UseVisualStyleBackColor = False
        '
        'btUsuarios
        '
        Me.btUsuarios.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btUsuarios.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btUsuarios.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btUsuarios.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btUsuarios.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btUsuarios.Location = New System.Drawing.Point(27, 78)
        Me.btUsuarios.Name = "btUsuarios"
        Me.btUsuarios.Size = New System.Drawing.Size(285, 35)
        Me.btUsuarios.TabIndex = 9
        Me.btUsuarios.Text = "Usuarios"
        Me.btUsuarios.UseVisualStyleBackColor = False
        '
        'btConfiguracion
        '
        Me.btConfiguracion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btConfiguracion.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btConfiguracion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btConfiguracion.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btConfiguracion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btConfiguracion.Location = New System.Drawing.Point(27, 37)
        Me.btConfiguracion.Name = "btConfiguracion"
        Me.btConfiguracion.Size = New System.Drawing.Size(285, 35)
        Me.btConfiguracion.TabIndex = 8
        Me.btConfiguracion.Text = "Configuración"
        Me.btConfiguracion.UseVisualStyleBackColor = False
        '
        'btAlmacenes
        '
        Me.btAlmacenes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btAlmacenes.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btAlmacenes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btAlmacenes.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btAlmacenes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btAlmacenes.Location = New System.Drawing.Point(25, 201)
        Me.btAlmacenes.Name = "btAlmacenes"
        Me.btAlmacenes.Size = New System.Drawing.Size(285, 35)
        Me.btAlmacenes.TabIndex = 19
        Me.btAlmacenes.Text = "Almacenes"
        Me.btAlmacenes.UseVisualStyleBackColor = False
        '
        'btClientes
        '
        Me.btClientes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btClientes.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btClientes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btClientes.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btClientes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btClientes.Location = New System.Drawing.Point(25, 37)
        Me.btClientes.Name = "btClientes"
        Me.btClientes.Size = New System.Drawing.Size(285, 35)
        Me.btClientes.TabIndex = 20
        Me.btClientes.Text = "Clientes"
        Me.btClientes.UseVisualStyleBackColor = False
        '
        'btCompras
        '
        Me.btCompras.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btCompras.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btCompras.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btCompras.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btCompras.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btCompras.Location = New System.Drawing.Point(25, 160)
        Me.btCompras.Name = "btCompras"
        Me.btCompras.Size = New System.Drawing.Size(285, 35)
        Me.btCompras.TabIndex = 18
        Me.btCompras.Text = "Compras"
        Me.btCompras.UseVisualStyleBackColor = False
        '
        'btVentas
        '
        Me.btVentas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btVentas.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btVentas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btVentas.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btVentas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btVentas.Location = New System.Drawing.Point(25, 78)
        Me.btVentas.Name = "btVentas"
        Me.btVentas.Size = New System.Drawing.Size(285, 35)
        Me.btVentas.TabIndex = 17
        Me.btVentas.Text = "Ventas"
        Me.btVentas.UseVisualStyleBackColor = False
        '
        'btProveedores
        '
        Me.btProveedores.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btProveedores.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btProveedores.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btProveedores.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btProveedores.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btProveedores.Location = New System.Drawing.Point(25, 119)
        Me.btProveedores.Name = "btProveedores"
        Me.btProveedores.Size = New System.Drawing.Size(285, 35)
        Me.btProveedores.TabIndex = 21
        Me.btProveedores.Text = "Proveedores"
        Me.btProveedores.UseVisualStyleBackColor = False
        '
        'btMibelor
        '
        Me.btMibelor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btMibelor.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btMibelor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btMibelor.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btMibelor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btMibelor.Location = New System.Drawing.Point(27, 304)
        Me.btMibelor.Name = "btMibelor"
        Me.btMibelor.Size = New System.Drawing.Size(285, 35)
        Me.btMibelor.TabIndex = 27
        Me.btMibelor.Text = "Socios / Mibelor"
        Me.btMibelor.UseVisualStyleBackColor = False
        '
        'btMenuTPV
        '
        Me.btMenuTPV.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btMenuTPV.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btMenuTPV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btMenuTPV.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btMenuTPV.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btMenuTPV.Location = New System.Drawing.Point(27, 201)
        Me.btMenuTPV.Name = "btMenuTPV"
        Me.btMenuTPV.Size = New System.Drawing.Size(285, 35)
        Me.btMenuTPV.TabIndex = 26
        Me.btMenuTPV.Text = "Menú General TPV"
        Me.btMenuTPV.UseVisualStyleBackColor = False
        '
        'btCategorias
        '
        Me.btCategorias.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btCategorias.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btCategorias.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btCategorias.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btCategorias.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btCategorias.Location = New System.Drawing.Point(27, 160)
        Me.btCategorias.Name = "btCategorias"
        Me.btCategorias.Size = New System.Drawing.Size(285, 35)
        Me.btCategorias.TabIndex = 25
        Me.btCategorias.Text = "Categorías de producto"
        Me.btCategorias.UseVisualStyleBackColor = False
        '
        'btGaleria
        '
        Me.btGaleria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btGaleria.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btGaleria.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btGaleria.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btGaleria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btGaleria.Location = New System.Drawing.Point(27, 119)
        Me.btGaleria.Name = "btGaleria"
        Me.btGaleria.Size = New System.Drawing.Size(285, 35)
        Me.btGaleria.TabIndex = 24
        Me.btGaleria.Text = "Galería de imágenes"
        Me.btGaleria.UseVisualStyleBackColor = False
        '
        'btStockGeneral
        '
        Me.btStockGeneral.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btStockGeneral.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btStockGeneral.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btStockGeneral.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btStockGeneral.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btStockGeneral.Location = New System.Drawing.Point(27, 78)
        Me.btStockGeneral.Name = "btStockGeneral"
        Me.btStockGeneral.Size = New System.Drawing.Size(285, 35)
        Me.btStockGeneral.TabIndex = 23
        Me.btStockGeneral.Text = "Stock General"
        Me.btStockGeneral.UseVisualStyleBackColor = False
        '
        'btPedidos
        '
        Me.btPedidos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btPedidos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btPedidos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btPedidos.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btPedidos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btPedidos.Location = New System.Drawing.Point(27, 37)
        Me.btPedidos.Name = "btPedidos"
        Me.btPedidos.Size = New System.Drawing.Size(285, 35)
        Me.btPedidos.TabIndex = 22
        Me.btPedidos.Text = "Pedidos"
        Me.btPedidos.UseVisualStyleBackColor = False
        '
        'Teclado
        '
        Me.Teclado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Teclado.BackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(8, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.Teclado.Location = New System.Drawing.Point(0, 482)
        Me.Teclado.Name = "Teclado"
        Me.Teclado.Size = New System.Drawing.Size(1024, 246)
        Me.Teclado.TabIndex = 9
        '
        'frmGeneral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.Teclado)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmGeneral"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmMenu"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Teclado As Teclado.Teclado
    Friend WithEvents btArticulos As MisControles.BotonAzul
    Friend WithEvents btUsuarios As MisControles.BotonAzul
    Friend WithEvents btConfiguracion As MisControles.BotonAzul
    Friend WithEvents btAlmacenes As MisControles.BotonAzul
    Friend WithEvents btCompras As MisControles.BotonAzul
    Friend WithEvents btCopiasSeguridad As MisControles.BotonAzul
    Friend WithEvents btVentas As MisControles.BotonAzul
    Friend WithEvents btInformesEstadisticas As MisControles.BotonAzul
    Friend WithEvents btClientes As MisControles.BotonAzul
    Friend WithEvents btProveedores As MisControles.BotonAzul
    Friend WithEvents btPedidos As MisControles.BotonAzul
    Friend WithEvents btStockGeneral As MisControles.BotonAzul
    Friend WithEvents btGaleria As MisControles.BotonAzul
    Friend WithEvents btCategorias As MisControles.BotonAzul
    Friend WithEvents btMenuTPV As MisControles.BotonAzul
    Friend WithEvents btMibelor As MisControles.BotonAzul
End Class
