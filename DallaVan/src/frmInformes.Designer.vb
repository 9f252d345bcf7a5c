<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInformes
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.btInformeMibelor = New MisControles.BotonAzul()
        Me.btInformeCanon = New MisControles.BotonAzul()
        Me.btMibelorPorSocio = New MisControles.BotonAzul()
        Me.btZ = New MisControles.BotonAzul()
        Me.btX = New MisControles.BotonAzul()
        Me.Teclado = New Teclado.Teclado()
        Me.btTicketsPendientes = New MisControles.BotonAzul()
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
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.btZ)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btX)
        Me.SplitContainer1.Size = New System.Drawing.Size(1024, 354)
        Me.SplitContainer1.SplitterDistance = 682
        Me.SplitContainer1.TabIndex = 7
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer2.IsSplitterFixed = True
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.btTicketsPendientes)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btInformeMibelor)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btInformeCanon)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.btMibelorPorSocio)
        Me.SplitContainer2.Size = New System.Drawing.Size(682, 354)
        Me.SplitContainer2.SplitterDistance = 341
        Me.SplitContainer2.TabIndex = 8
        '
        'btInformeMibelor
        '
        Me.btInformeMibelor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btInformeMibelor.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btInformeMibelor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btInformeMibelor.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btInformeMibelor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btInformeMibelor.Location = New System.Drawing.Point(27, 78)
        Me.btInformeMibelor.Name = "btInformeMibelor"
        Me.btInformeMibelor.Size = New System.Drawing.Size(285, 35)
        Me.btInformeMibelor.TabIndex = 9
        Me.btInformeMibelor.Text = "Informe general de Mibelor"
        Me.btInformeMibelor.UseVisualStyleBackColor = False
        '
        'btInformeCanon
        '
        Me.btInformeCanon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btInformeCanon.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btInformeCanon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btInformeCanon.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btInformeCanon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btInformeCanon.Location = New System.Drawing.Point(27, 37)
        Me.btInformeCanon.Name = "btInformeCanon"
        Me.btInformeCanon.Size = New System.Drawing.Size(285, 35)
        Me.btInformeCanon.TabIndex = 8
        Me.btInformeCanon.Text = "Informe general de Canon"
        Me.btInformeCanon.UseVisualStyleBackColor = False
        '
        'btMibelorPorSocio
        '
        Me.btMibelorPorSocio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btMibelorPorSocio.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btMibelorPorSocio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btMibelorPorSocio.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btMibelorPorSocio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btMibelorPorSocio.Location = New System.Drawing.Point(25, 37)
        Me.btMibelorPorSocio.Name = "btMibelorPorSocio"
        Me.btMibelorPorSocio.Size = New System.Drawing.Size(285, 35)
        Me.btMibelorPorSocio.TabIndex = 20
        Me.btMibelorPorSocio.Text = "Mibelor por socio"
        Me.btMibelorPorSocio.UseVisualStyleBackColor = False
        '
        'btZ
        '
        Me.btZ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btZ.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btZ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btZ.Location = New System.Drawing.Point(27, 78)
        Me.btZ.Name = "btZ"
        Me.btZ.Size = New System.Drawing.Size(285, 35)
        Me.btZ.TabIndex = 11
        Me.btZ.Text = "Informe Z"
        Me.btZ.UseVisualStyleBackColor = False
        '
        'btX
        '
        Me.btX.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btX.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btX.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btX.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btX.Location = New System.Drawing.Point(27, 37)
        Me.btX.Name = "btX"
        Me.btX.Size = New System.Drawing.Size(285, 35)
        Me.btX.TabIndex = 10
        Me.btX.Text = "Informe X"
        Me.btX.UseVisualStyleBackColor = False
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
        'btTicketsPendientes
        '
        Me.btTicketsPendientes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btTicketsPendientes.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btTicketsPendientes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btTicketsPendientes.Font = New System.Drawing.Font("Segoe UI", 13.5!)
        Me.btTicketsPendientes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btTicketsPendientes.Location = New System.Drawing.Point(27, 119)
        Me.btTicketsPendientes.Name = "btTicketsPendientes"
        Me.btTicketsPendientes.Size = New System.Drawing.Size(285, 35)
        Me.btTicketsPendientes.TabIndex = 10
        Me.btTicketsPendientes.Text = "Tickets Pendientes"
        Me.btTicketsPendientes.UseVisualStyleBackColor = False
        '
        'frmInformes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.Teclado)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmInformes"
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
    Friend WithEvents btInformeCanon As MisControles.BotonAzul
    Friend WithEvents btMibelorPorSocio As MisControles.BotonAzul
    Friend WithEvents btInformeMibelor As MisControles.BotonAzul
    Friend WithEvents btZ As MisControles.BotonAzul
    Friend WithEvents btX As MisControles.BotonAzul
    Friend WithEvents btTicketsPendientes As MisControles.BotonAzul
End Class
