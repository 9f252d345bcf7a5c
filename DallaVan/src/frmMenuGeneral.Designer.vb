<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuGeneral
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
        Me.Cabecera = New MisControles.CabeceraTPV()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.btVentasLocal = New MisControles.BotonAzul()
        Me.btX = New MisControles.BotonAzul()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.btVentasTelefono = New MisControles.BotonAzul()
        Me.btZ = New MisControles.BotonAzul()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.btVentasEncargo = New MisControles.BotonAzul()
        Me.btAbrirSesion = New MisControles.BotonAzul()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.btVentasOnline = New MisControles.BotonAzul()
        Me.btConfiguracion = New MisControles.BotonAzul()
        Me.btAbrirCajon = New MisControles.BotonAzul()
        Me.btReservas = New MisControles.BotonAzul()
        Me.btTicketsPendientes = New MisControles.BotonAzul()
        Me.btComandas = New MisControles.BotonAzul()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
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
        'Etiqueta1
        '
        Me.Etiqueta1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(0, 185)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(1024, 21)
        Me.Etiqueta1.TabIndex = 1
        Me.Etiqueta1.Text = "MENÚ GENERAL TPV"
        Me.Etiqueta1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 267)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.btVentasLocal)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btX)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1024, 460)
        Me.SplitContainer1.SplitterDistance = 201
        Me.SplitContainer1.TabIndex = 2
        '
        'btVentasLocal
        '
        Me.btVentasLocal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btVentasLocal.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btVentasLocal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btVentasLocal.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btVentasLocal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btVentasLocal.Location = New System.Drawing.Point(12, 93)
        Me.btVentasLocal.Name = "btVentasLocal"
        Me.btVentasLocal.Size = New System.Drawing.Size(175, 35)
        Me.btVentasLocal.TabIndex = 1
        Me.btVentasLocal.Text = "Ventas local"
        Me.btVentasLocal.UseVisualStyleBackColor = False
        '
        'btX
        '
        Me.btX.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btX.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btX.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btX.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btX.Location = New System.Drawing.Point(12, 37)
        Me.btX.Name = "btX"
        Me.btX.Size = New System.Drawing.Size(175, 35)
        Me.btX.TabIndex = 0
        Me.btX.Text = "Sacar X"
        Me.btX.UseVisualStyleBackColor = False
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.btVentasTelefono)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btZ)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(819, 460)
        Me.SplitContainer2.SplitterDistance = 200
        Me.SplitContainer2.TabIndex = 0
        '
        'btVentasTelefono
        '
        Me.btVentasTelefono.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btVentasTelefono.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btVentasTelefono.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btVentasTelefono.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btVentasTelefono.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btVentasTelefono.Location = New System.Drawing.Point(14, 93)
        Me.btVentasTelefono.Name = "btVentasTelefono"
        Me.btVentasTelefono.Size = New System.Drawing.Size(174, 35)
        Me.btVentasTelefono.TabIndex = 8
        Me.btVentasTelefono.Text = "Ventas teléfono"
        Me.btVentasTelefono.UseVisualStyleBackColor = False
        '
        'btZ
        '
        Me.btZ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btZ.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btZ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btZ.Location = New System.Drawing.Point(14, 37)
        Me.btZ.Name = "btZ"
        Me.btZ.Size = New System.Drawing.Size(174, 35)
        Me.btZ.TabIndex = 3
        Me.btZ.Text = "Sacar Z"
        Me.btZ.UseVisualStyleBackColor = False
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.btVentasEncargo)
        Me.SplitContainer3.Panel1.Controls.Add(Me.btAbrirSesion)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer3.Size = New System.Drawing.Size(615, 460)
        Me.SplitContainer3.SplitterDistance = 201
        Me.SplitContainer3.TabIndex = 0
        '
        'btVentasEncargo
        '
        Me.btVentasEncargo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btVentasEncargo.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btVentasEncargo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btVentasEncargo.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btVentasEncargo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btVentasEncargo.Location = New System.Drawing.Point(14, 93)
        Me.btVentasEncargo.Name = "btVentasEncargo"
        Me.btVentasEncargo.Size = New System.Drawing.Size(175, 35)
        Me.btVentasEncargo.TabIndex = 10
        Me.btVentasEncargo.Text = "Ventas encargo"
        Me.btVentasEncargo.UseVisualStyleBackColor = False
        '
        'btAbrirSesion
        '
        Me.btAbrirSesion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btAbrirSesion.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btAbrirSesion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btAbrirSesion.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btAbrirSesion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btAbrirSesion.Location = New System.Drawing.Point(14, 37)
        Me.btAbrirSesion.Name = "btAbrirSesion"
        Me.btAbrirSesion.Size = New System.Drawing.Size(175, 35)
        Me.btAbrirSesion.TabIndex = 5
        Me.btAbrirSesion.Text = "Abrir sesión"
        Me.btAbrirSesion.UseVisualStyleBackColor = False
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.btVentasOnline)
        Me.SplitContainer4.Panel1.Controls.Add(Me.btConfiguracion)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.btComandas)
        Me.SplitContainer4.Panel2.Controls.Add(Me.btTicketsPendientes)
        Me.SplitContainer4.Panel2.Controls.Add(Me.btAbrirCajon)
        Me.SplitContainer4.Panel2.Controls.Add(Me.btReservas)
        Me.SplitContainer4.Size = New System.Drawing.Size(410, 460)
        Me.SplitContainer4.SplitterDistance = 199
        Me.SplitContainer4.TabIndex = 0
        '
        'btVentasOnline
        '
        Me.btVentasOnline.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btVentasOnline.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btVentasOnline.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btVentasOnline.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btVentasOnline.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btVentasOnline.Location = New System.Drawing.Point(14, 93)
        Me.btVentasOnline.Name = "btVentasOnline"
        Me.btVentasOnline.Size = New System.Drawing.Size(173, 35)
        Me.btVentasOnline.TabIndex = 2
        Me.btVentasOnline.Text = "Ventas online"
        Me.btVentasOnline.UseVisualStyleBackColor = False
        '
        'btConfiguracion
        '
        Me.btConfiguracion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btConfiguracion.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btConfiguracion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btConfiguracion.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btConfiguracion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btConfiguracion.Location = New System.Drawing.Point(14, 37)
        Me.btConfiguracion.Name = "btConfiguracion"
        Me.btConfiguracion.Size = New System.Drawing.Size(174, 35)
        Me.btConfiguracion.TabIndex = 6
        Me.btConfiguracion.Text = "Configuración"
        Me.btConfiguracion.UseVisualStyleBackColor = False
        '
        'btAbrirCajon
        '
        Me.btAbrirCajon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btAbrirCajon.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btAbrirCajon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btAbrirCajon.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btAbrirCajon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btAbrirCajon.Location = New System.Drawing.Point(15, 375)
        Me.btAbrirCajon.Name = "btAbrirCajon"
        Me.btAbrirCajon.Size = New System.Drawing.Size(178, 74)
        Me.btAbrirCajon.TabIndex = 8
        Me.btAbrirCajon.Text = "Abrir cajón"
        Me.btAbrirCajon.UseVisualStyleBackColor = False
        '
        'btReservas
        '
        Me.btReservas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btReservas.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btReservas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btReservas.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btReservas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btReservas.Location = New System.Drawing.Point(17, 37)
        Me.btReservas.Name = "btReservas"
        Me.btReservas.Size = New System.Drawing.Size(178, 35)
        Me.btReservas.TabIndex = 7
        Me.btReservas.Text = "Reservas"
        Me.btReservas.UseVisualStyleBackColor = False
        '
        'btTicketsPendientes
        '
        Me.btTicketsPendientes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btTicketsPendientes.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btTicketsPendientes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btTicketsPendientes.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btTicketsPendientes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btTicketsPendientes.Location = New System.Drawing.Point(17, 93)
        Me.btTicketsPendientes.Name = "btTicketsPendientes"
        Me.btTicketsPendientes.Size = New System.Drawing.Size(178, 35)
        Me.btTicketsPendientes.TabIndex = 11
        Me.btTicketsPendientes.Text = "Tickets Pendientes"
        Me.btTicketsPendientes.UseVisualStyleBackColor = False
        '
        'btComandas
        '
        Me.btComandas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btComandas.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btComandas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btComandas.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btComandas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btComandas.Location = New System.Drawing.Point(16, 150)
        Me.btComandas.Name = "btComandas"
        Me.btComandas.Size = New System.Drawing.Size(180, 34)
        Me.btComandas.TabIndex = 12
        Me.btComandas.Text = "Histórico comandas"
        Me.btComandas.UseVisualStyleBackColor = False
        '
        'frmMenuGeneral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Etiqueta1)
        Me.Controls.Add(Me.Cabecera)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmMenuGeneral"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Menú General"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cabecera As MisControles.CabeceraTPV
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents btVentasOnline As MisControles.BotonAzul
    Friend WithEvents btVentasLocal As MisControles.BotonAzul
    Friend WithEvents btX As MisControles.BotonAzul
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents btVentasTelefono As MisControles.BotonAzul
    Friend WithEvents btZ As MisControles.BotonAzul
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents btVentasEncargo As MisControles.BotonAzul
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents btAbrirSesion As MisControles.BotonAzul
    Friend WithEvents btReservas As MisControles.BotonAzul
    Friend WithEvents btConfiguracion As MisControles.BotonAzul
    Friend WithEvents btAbrirCajon As MisControles.BotonAzul
    Friend WithEvents btTicketsPendientes As MisControles.BotonAzul
    Friend WithEvents btComandas As MisControles.BotonAzul
End Class
