<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCategoriasShow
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
        Me.lvSelector = New MisControles.SelectorVisual()
        Me.btnSeleccionar = New MisControles.BotonAzul()
        Me.btnEditar = New MisControles.BotonAzul()
        Me.lblUbicacion = New MisControles.Etiqueta()
        Me.SuspendLayout()
        '
        'lvSelector
        '
        Me.lvSelector.Activation = System.Windows.Forms.ItemActivation.TwoClick
        Me.lvSelector.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvSelector.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lvSelector.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvSelector.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lvSelector.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.lvSelector.HideSelection = False
        Me.lvSelector.Location = New System.Drawing.Point(12, 78)
        Me.lvSelector.Name = "lvSelector"
        Me.lvSelector.Size = New System.Drawing.Size(1000, 591)
        Me.lvSelector.TabIndex = 0
        Me.lvSelector.TileSize = New System.Drawing.Size(200, 100)
        Me.lvSelector.UseCompatibleStateImageBehavior = False
        '
        'btnSeleccionar
        '
        Me.btnSeleccionar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSeleccionar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnSeleccionar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSeleccionar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnSeleccionar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnSeleccionar.Location = New System.Drawing.Point(809, 681)
        Me.btnSeleccionar.Name = "btnSeleccionar"
        Me.btnSeleccionar.Size = New System.Drawing.Size(203, 35)
        Me.btnSeleccionar.TabIndex = 1
        Me.btnSeleccionar.Text = "Seleccionar categoría"
        Me.btnSeleccionar.UseVisualStyleBackColor = False
        '
        'btnEditar
        '
        Me.btnEditar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEditar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnEditar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEditar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnEditar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btnEditar.Location = New System.Drawing.Point(12, 681)
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.Size = New System.Drawing.Size(203, 35)
        Me.btnEditar.TabIndex = 2
        Me.btnEditar.Text = "Editar categorías"
        Me.btnEditar.UseVisualStyleBackColor = False
        '
        'lblUbicacion
        '
        Me.lblUbicacion.AutoSize = True
        Me.lblUbicacion.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lblUbicacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblUbicacion.Location = New System.Drawing.Point(8, 54)
        Me.lblUbicacion.Name = "lblUbicacion"
        Me.lblUbicacion.Size = New System.Drawing.Size(81, 21)
        Me.lblUbicacion.TabIndex = 3
        Me.lblUbicacion.Text = "Ubicacion:"
        '
        'frmCategoriasShow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.lblUbicacion)
        Me.Controls.Add(Me.btnEditar)
        Me.Controls.Add(Me.btnSeleccionar)
        Me.Controls.Add(Me.lvSelector)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 728)
        Me.Name = "frmCategoriasShow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Selector de categorías"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lvSelector As MisControles.SelectorVisual
    Friend WithEvents btnSeleccionar As MisControles.BotonAzul
    Friend WithEvents btnEditar As MisControles.BotonAzul
    Friend WithEvents lblUbicacion As MisControles.Etiqueta
End Class
