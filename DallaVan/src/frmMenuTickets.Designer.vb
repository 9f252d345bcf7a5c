<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuTickets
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
        Me.lvTickets = New MisControles.SelectorVisual()
        Me.btAddTicket = New MisControles.BotonAzul()
        Me.btTicketMesa = New MisControles.BotonAzul()
        Me.btTPVMesas = New MisControles.BotonAzul()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.cboZonas = New MisControles.Combo()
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
        'lvTickets
        '
        Me.lvTickets.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvTickets.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvTickets.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lvTickets.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvTickets.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lvTickets.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.lvTickets.HideSelection = False
        Me.lvTickets.Location = New System.Drawing.Point(12, 210)
        Me.lvTickets.Name = "lvTickets"
        Me.lvTickets.Size = New System.Drawing.Size(1000, 506)
        Me.lvTickets.TabIndex = 3
        Me.lvTickets.TileSize = New System.Drawing.Size(200, 100)
        Me.lvTickets.UseCompatibleStateImageBehavior = False
        '
        'btAddTicket
        '
        Me.btAddTicket.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btAddTicket.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btAddTicket.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btAddTicket.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btAddTicket.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btAddTicket.Location = New System.Drawing.Point(738, 155)
        Me.btAddTicket.Name = "btAddTicket"
        Me.btAddTicket.Size = New System.Drawing.Size(118, 35)
        Me.btAddTicket.TabIndex = 4
        Me.btAddTicket.Text = "+TICKET"
        Me.btAddTicket.UseVisualStyleBackColor = False
        '
        'btTicketMesa
        '
        Me.btTicketMesa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btTicketMesa.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btTicketMesa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btTicketMesa.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btTicketMesa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btTicketMesa.Location = New System.Drawing.Point(862, 155)
        Me.btTicketMesa.Name = "btTicketMesa"
        Me.btTicketMesa.Size = New System.Drawing.Size(150, 35)
        Me.btTicketMesa.TabIndex = 5
        Me.btTicketMesa.Text = "TICKET MESA"
        Me.btTicketMesa.UseVisualStyleBackColor = False
        '
        'btTPVMesas
        '
        Me.btTPVMesas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btTPVMesas.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btTPVMesas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btTPVMesas.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btTPVMesas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btTPVMesas.Location = New System.Drawing.Point(603, 155)
        Me.btTPVMesas.Name = "btTPVMesas"
        Me.btTPVMesas.Size = New System.Drawing.Size(129, 35)
        Me.btTPVMesas.TabIndex = 9
        Me.btTPVMesas.Text = "TPV Mesas"
        Me.btTPVMesas.UseVisualStyleBackColor = False
        '
        'Etiqueta2
        '
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(9, 139)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(48, 21)
        Me.Etiqueta2.TabIndex = 11
        Me.Etiqueta2.Text = "Zona:"
        '
        'cboZonas
        '
        Me.cboZonas.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboZonas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZonas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboZonas.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cboZonas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.cboZonas.FormattingEnabled = True
        Me.cboZonas.Location = New System.Drawing.Point(13, 163)
        Me.cboZonas.Name = "cboZonas"
        Me.cboZonas.Size = New System.Drawing.Size(211, 33)
        Me.cboZonas.TabIndex = 10
        '
        'frmMenuTickets
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.Etiqueta2)
        Me.Controls.Add(Me.cboZonas)
        Me.Controls.Add(Me.btTPVMesas)
        Me.Controls.Add(Me.btTicketMesa)
        Me.Controls.Add(Me.btAddTicket)
        Me.Controls.Add(Me.lvTickets)
        Me.Controls.Add(Me.Cabecera)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmMenuTickets"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Menú Tickets"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Cabecera As MisControles.CabeceraTPV
    Friend WithEvents lvTickets As MisControles.SelectorVisual
    Friend WithEvents btAddTicket As MisControles.BotonAzul
    Friend WithEvents btTicketMesa As MisControles.BotonAzul
    Friend WithEvents btTPVMesas As MisControles.BotonAzul
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents cboZonas As MisControles.Combo
End Class
