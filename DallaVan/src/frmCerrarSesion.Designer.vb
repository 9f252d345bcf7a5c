<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCerrarSesion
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
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Cabecera = New MisControles.CabeceraTPV()
        Me.txtTotal = New MisControles.CajaTexto()
        Me.Etiqueta1 = New MisControles.Etiqueta()
        Me.Teclado1 = New Teclado.Teclado()
        Me.Etiqueta2 = New MisControles.Etiqueta()
        Me.txtIncidencias = New MisControles.CajaTextoGrande()
        Me.Imagen1 = New MisControles.Imagen()
        Me.Imagen2 = New MisControles.Imagen()
        Me.Imagen3 = New MisControles.Imagen()
        Me.Imagen4 = New MisControles.Imagen()
        Me.Imagen5 = New MisControles.Imagen()
        Me.Imagen6 = New MisControles.Imagen()
        Me.Imagen7 = New MisControles.Imagen()
        Me.Imagen8 = New MisControles.Imagen()
        Me.Imagen9 = New MisControles.Imagen()
        Me.Imagen10 = New MisControles.Imagen()
        Me.Imagen11 = New MisControles.Imagen()
        Me.Imagen12 = New MisControles.Imagen()
        Me.Imagen13 = New MisControles.Imagen()
        Me.Imagen14 = New MisControles.Imagen()
        Me.Imagen15 = New MisControles.Imagen()
        Me.txt01 = New MisControles.CajaTexto()
        Me.txt02 = New MisControles.CajaTexto()
        Me.txt05 = New MisControles.CajaTexto()
        Me.txt010 = New MisControles.CajaTexto()
        Me.txt020 = New MisControles.CajaTexto()
        Me.txt050 = New MisControles.CajaTexto()
        Me.txt1 = New MisControles.CajaTexto()
        Me.txt2 = New MisControles.CajaTexto()
        Me.txt5 = New MisControles.CajaTexto()
        Me.txt10 = New MisControles.CajaTexto()
        Me.txt20 = New MisControles.CajaTexto()
        Me.txt50 = New MisControles.CajaTexto()
        Me.txt100 = New MisControles.CajaTexto()
        Me.txt200 = New MisControles.CajaTexto()
        Me.txt500 = New MisControles.CajaTexto()
        Me.btGuardar = New MisControles.BotonAzul()
        Me.lbTarjetasRegalo = New MisControles.Etiqueta()
        Me.Etiqueta11 = New MisControles.Etiqueta()
        Me.lbCheque = New MisControles.Etiqueta()
        Me.Etiqueta14 = New MisControles.Etiqueta()
        Me.lbTotalEnCaja = New MisControles.Etiqueta()
        Me.Etiqueta22 = New MisControles.Etiqueta()
        Me.lbCambio = New MisControles.Etiqueta()
        Me.Etiqueta20 = New MisControles.Etiqueta()
        Me.lbInicial = New MisControles.Etiqueta()
        Me.Etiqueta18 = New MisControles.Etiqueta()
        Me.lbOtrosMovimientos = New MisControles.Etiqueta()
        Me.lbPagado = New MisControles.Etiqueta()
        Me.lbPendiente = New MisControles.Etiqueta()
        Me.lbCuponesDescuento = New MisControles.Etiqueta()
        Me.lbTarjeta = New MisControles.Etiqueta()
        Me.lbEfectivo = New MisControles.Etiqueta()
        Me.lbTotalVendido = New MisControles.Etiqueta()
        Me.Etiqueta8 = New MisControles.Etiqueta()
        Me.Etiqueta7 = New MisControles.Etiqueta()
        Me.Etiqueta5 = New MisControles.Etiqueta()
        Me.Etiqueta4 = New MisControles.Etiqueta()
        Me.Etiqueta3 = New MisControles.Etiqueta()
        Me.Etiqueta9 = New MisControles.Etiqueta()
        Me.Etiqueta13 = New MisControles.Etiqueta()
        Me.dgvZ = New MisControles.Tabla()
        CType(Me.Imagen1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvZ, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'txtTotal
        '
        Me.txtTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotal.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtTotal.Location = New System.Drawing.Point(809, 350)
        Me.txtTotal.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(191, 33)
        Me.txtTotal.TabIndex = 1
        Me.txtTotal.TabStop = False
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Etiqueta1
        '
        Me.Etiqueta1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(893, 323)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(107, 21)
        Me.Etiqueta1.TabIndex = 2
        Me.Etiqueta1.Text = "Total recuento"
        '
        'Teclado1
        '
        Me.Teclado1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Teclado1.BackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(8, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.Teclado1.Location = New System.Drawing.Point(0, 482)
        Me.Teclado1.Name = "Teclado1"
        Me.Teclado1.Size = New System.Drawing.Size(1024, 246)
        Me.Teclado1.TabIndex = 3
        '
        'Etiqueta2
        '
        Me.Etiqueta2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta2.AutoSize = True
        Me.Etiqueta2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta2.Location = New System.Drawing.Point(624, 138)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(86, 21)
        Me.Etiqueta2.TabIndex = 4
        Me.Etiqueta2.Text = "Incidencias"
        '
        'txtIncidencias
        '
        Me.txtIncidencias.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIncidencias.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtIncidencias.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIncidencias.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtIncidencias.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtIncidencias.Location = New System.Drawing.Point(628, 162)
        Me.txtIncidencias.Name = "txtIncidencias"
        Me.txtIncidencias.Size = New System.Drawing.Size(372, 147)
        Me.txtIncidencias.TabIndex = 16
        Me.txtIncidencias.Text = ""
        '
        'Imagen1
        '
        Me.Imagen1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Imagen1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen1.Image = My.Resources.Resources._1cent
        Me.Imagen1.Location = New System.Drawing.Point(361, 148)
        Me.Imagen1.Name = "Imagen1"
        Me.Imagen1.Size = New System.Drawing.Size(29, 29)
        Me.Imagen1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen1.TabIndex = 6
        Me.Imagen1.TabStop = False
        '
        'Imagen2
        '
        Me.Imagen2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Imagen2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen2.Image = My.Resources.Resources._2cent
        Me.Imagen2.Location = New System.Drawing.Point(359, 178)
        Me.Imagen2.Name = "Imagen2"
        Me.Imagen2.Size = New System.Drawing.Size(31, 31)
        Me.Imagen2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen2.TabIndex = 7
        Me.Imagen2.TabStop = False
        '
        'Imagen3
        '
        Me.Imagen3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Imagen3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen3.Image = My.Resources.Resources._5cent
        Me.Imagen3.Location = New System.Drawing.Point(357, 211)
        Me.Imagen3.Name = "Imagen3"
        Me.Imagen3.Size = New System.Drawing.Size(33, 33)
        Me.Imagen3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen3.TabIndex = 8
        Me.Imagen3.TabStop = False
        '
        'Imagen4
        '
        Me.Imagen4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Imagen4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen4.Image = My.Resources.Resources._10cent
        Me.Imagen4.Location = New System.Drawing.Point(357, 246)
        Me.Imagen4.Name = "Imagen4"
        Me.Imagen4.Size = New System.Drawing.Size(33, 33)
        Me.Imagen4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen4.TabIndex = 9
        Me.Imagen4.TabStop = False
        '
        'Imagen5
        '
        Me.Imagen5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Imagen5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen5.Image = My.Resources.Resources._20cent
        Me.Imagen5.Location = New System.Drawing.Point(355, 280)
        Me.Imagen5.Name = "Imagen5"
        Me.Imagen5.Size = New System.Drawing.Size(35, 35)
        Me.Imagen5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen5.TabIndex = 10
        Me.Imagen5.TabStop = False
        '
        'Imagen6
        '
        Me.Imagen6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Imagen6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen6.Image = My.Resources.Resources._50cent
        Me.Imagen6.Location = New System.Drawing.Point(353, 317)
        Me.Imagen6.Name = "Imagen6"
        Me.Imagen6.Size = New System.Drawing.Size(37, 37)
        Me.Imagen6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen6.TabIndex = 11
        Me.Imagen6.TabStop = False
        '
        'Imagen7
        '
        Me.Imagen7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Imagen7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen7.Image = My.Resources.Resources._1euro
        Me.Imagen7.Location = New System.Drawing.Point(353, 356)
        Me.Imagen7.Name = "Imagen7"
        Me.Imagen7.Size = New System.Drawing.Size(37, 37)
        Me.Imagen7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen7.TabIndex = 12
        Me.Imagen7.TabStop = False
        '
        'Imagen8
        '
        Me.Imagen8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Imagen8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen8.Image = My.Resources.Resources._2euros
        Me.Imagen8.Location = New System.Drawing.Point(350, 394)
        Me.Imagen8.Name = "Imagen8"
        Me.Imagen8.Size = New System.Drawing.Size(40, 40)
        Me.Imagen8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen8.TabIndex = 13
        Me.Imagen8.TabStop = False
        '
        'Imagen9
        '
        Me.Imagen9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Imagen9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen9.Image = My.Resources.Resources._5euros
        Me.Imagen9.Location = New System.Drawing.Point(472, 150)
        Me.Imagen9.Name = "Imagen9"
        Me.Imagen9.Size = New System.Drawing.Size(52, 29)
        Me.Imagen9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen9.TabIndex = 14
        Me.Imagen9.TabStop = False
        '
        'Imagen10
        '
        Me.Imagen10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Imagen10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen10.Image = My.Resources.Resources._10euros
        Me.Imagen10.Location = New System.Drawing.Point(468, 189)
        Me.Imagen10.Name = "Imagen10"
        Me.Imagen10.Size = New System.Drawing.Size(56, 33)
        Me.Imagen10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen10.TabIndex = 15
        Me.Imagen10.TabStop = False
        '
        'Imagen11
        '
        Me.Imagen11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Imagen11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen11.Image = My.Resources.Resources._20euros
        Me.Imagen11.Location = New System.Drawing.Point(466, 229)
        Me.Imagen11.Name = "Imagen11"
        Me.Imagen11.Size = New System.Drawing.Size(58, 35)
        Me.Imagen11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen11.TabIndex = 16
        Me.Imagen11.TabStop = False
        '
        'Imagen12
        '
        Me.Imagen12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Imagen12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen12.Image = My.Resources.Resources._50euros
        Me.Imagen12.Location = New System.Drawing.Point(464, 272)
        Me.Imagen12.Name = "Imagen12"
        Me.Imagen12.Size = New System.Drawing.Size(61, 33)
        Me.Imagen12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen12.TabIndex = 17
        Me.Imagen12.TabStop = False
        '
        'Imagen13
        '
        Me.Imagen13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Imagen13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen13.Image = My.Resources.Resources._200euros
        Me.Imagen13.Location = New System.Drawing.Point(460, 357)
        Me.Imagen13.Name = "Imagen13"
        Me.Imagen13.Size = New System.Drawing.Size(64, 37)
        Me.Imagen13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen13.TabIndex = 18
        Me.Imagen13.TabStop = False
        '
        'Imagen14
        '
        Me.Imagen14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Imagen14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen14.Image = My.Resources.Resources._100euros
        Me.Imagen14.Location = New System.Drawing.Point(462, 313)
        Me.Imagen14.Name = "Imagen14"
        Me.Imagen14.Size = New System.Drawing.Size(62, 37)
        Me.Imagen14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen14.TabIndex = 19
        Me.Imagen14.TabStop = False
        '
        'Imagen15
        '
        Me.Imagen15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Imagen15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen15.Image = My.Resources.Resources._500euros
        Me.Imagen15.Location = New System.Drawing.Point(458, 400)
        Me.Imagen15.Name = "Imagen15"
        Me.Imagen15.Size = New System.Drawing.Size(66, 35)
        Me.Imagen15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen15.TabIndex = 20
        Me.Imagen15.TabStop = False
        '
        'txt01
        '
        Me.txt01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt01.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt01.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.txt01.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt01.Location = New System.Drawing.Point(396, 152)
        Me.txt01.Margin = New System.Windows.Forms.Padding(6)
        Me.txt01.Name = "txt01"
        Me.txt01.Size = New System.Drawing.Size(51, 23)
        Me.txt01.TabIndex = 1
        Me.txt01.Tag = "NUMBERS"
        Me.txt01.Text = "0"
        Me.txt01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt02
        '
        Me.txt02.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt02.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt02.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.txt02.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt02.Location = New System.Drawing.Point(396, 183)
        Me.txt02.Margin = New System.Windows.Forms.Padding(6)
        Me.txt02.Name = "txt02"
        Me.txt02.Size = New System.Drawing.Size(51, 23)
        Me.txt02.TabIndex = 2
        Me.txt02.Tag = "NUMBERS"
        Me.txt02.Text = "0"
        Me.txt02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt05
        '
        Me.txt05.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt05.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt05.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.txt05.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt05.Location = New System.Drawing.Point(396, 217)
        Me.txt05.Margin = New System.Windows.Forms.Padding(6)
        Me.txt05.Name = "txt05"
        Me.txt05.Size = New System.Drawing.Size(51, 23)
        Me.txt05.TabIndex = 3
        Me.txt05.Tag = "NUMBERS"
        Me.txt05.Text = "0"
        Me.txt05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt010
        '
        Me.txt010.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt010.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt010.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt010.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.txt010.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt010.Location = New System.Drawing.Point(396, 251)
        Me.txt010.Margin = New System.Windows.Forms.Padding(6)
        Me.txt010.Name = "txt010"
        Me.txt010.Size = New System.Drawing.Size(51, 23)
        Me.txt010.TabIndex = 4
        Me.txt010.Tag = "NUMBERS"
        Me.txt010.Text = "0"
        Me.txt010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt020
        '
        Me.txt020.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt020.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt020.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt020.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.txt020.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt020.Location = New System.Drawing.Point(396, 286)
        Me.txt020.Margin = New System.Windows.Forms.Padding(6)
        Me.txt020.Name = "txt020"
        Me.txt020.Size = New System.Drawing.Size(51, 23)
        Me.txt020.TabIndex = 5
        Me.txt020.Tag = "NUMBERS"
        Me.txt020.Text = "0"
        Me.txt020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt050
        '
        Me.txt050.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt050.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt050.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt050.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.txt050.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt050.Location = New System.Drawing.Point(396, 323)
        Me.txt050.Margin = New System.Windows.Forms.Padding(6)
        Me.txt050.Name = "txt050"
        Me.txt050.Size = New System.Drawing.Size(51, 23)
        Me.txt050.TabIndex = 6
        Me.txt050.Tag = "NUMBERS"
        Me.txt050.Text = "0"
        Me.txt050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt1
        '
        Me.txt1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.txt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt1.Location = New System.Drawing.Point(396, 363)
        Me.txt1.Margin = New System.Windows.Forms.Padding(6)
        Me.txt1.Name = "txt1"
        Me.txt1.Size = New System.Drawing.Size(51, 23)
        Me.txt1.TabIndex = 7
        Me.txt1.Tag = "NUMBERS"
        Me.txt1.Text = "0"
        Me.txt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt2
        '
        Me.txt2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt2.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.txt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt2.Location = New System.Drawing.Point(396, 403)
        Me.txt2.Margin = New System.Windows.Forms.Padding(6)
        Me.txt2.Name = "txt2"
        Me.txt2.Size = New System.Drawing.Size(51, 23)
        Me.txt2.TabIndex = 8
        Me.txt2.Tag = "NUMBERS"
        Me.txt2.Text = "0"
        Me.txt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt5
        '
        Me.txt5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt5.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt5.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.txt5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt5.Location = New System.Drawing.Point(531, 154)
        Me.txt5.Margin = New System.Windows.Forms.Padding(6)
        Me.txt5.Name = "txt5"
        Me.txt5.Size = New System.Drawing.Size(51, 23)
        Me.txt5.TabIndex = 9
        Me.txt5.Tag = "NUMBERS"
        Me.txt5.Text = "0"
        Me.txt5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt10
        '
        Me.txt10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt10.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt10.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.txt10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt10.Location = New System.Drawing.Point(531, 195)
        Me.txt10.Margin = New System.Windows.Forms.Padding(6)
        Me.txt10.Name = "txt10"
        Me.txt10.Size = New System.Drawing.Size(51, 23)
        Me.txt10.TabIndex = 10
        Me.txt10.Tag = "NUMBERS"
        Me.txt10.Text = "0"
        Me.txt10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt20
        '
        Me.txt20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt20.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt20.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.txt20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt20.Location = New System.Drawing.Point(531, 236)
        Me.txt20.Margin = New System.Windows.Forms.Padding(6)
        Me.txt20.Name = "txt20"
        Me.txt20.Size = New System.Drawing.Size(51, 23)
        Me.txt20.TabIndex = 11
        Me.txt20.Tag = "NUMBERS"
        Me.txt20.Text = "0"
        Me.txt20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt50
        '
        Me.txt50.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt50.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt50.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt50.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.txt50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt50.Location = New System.Drawing.Point(531, 277)
        Me.txt50.Margin = New System.Windows.Forms.Padding(6)
        Me.txt50.Name = "txt50"
        Me.txt50.Size = New System.Drawing.Size(51, 23)
        Me.txt50.TabIndex = 12
        Me.txt50.Tag = "NUMBERS"
        Me.txt50.Text = "0"
        Me.txt50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt100
        '
        Me.txt100.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt100.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt100.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt100.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.txt100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt100.Location = New System.Drawing.Point(531, 318)
        Me.txt100.Margin = New System.Windows.Forms.Padding(6)
        Me.txt100.Name = "txt100"
        Me.txt100.Size = New System.Drawing.Size(51, 23)
        Me.txt100.TabIndex = 13
        Me.txt100.Tag = "NUMBERS"
        Me.txt100.Text = "0"
        Me.txt100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt200
        '
        Me.txt200.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt200.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt200.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt200.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.txt200.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt200.Location = New System.Drawing.Point(531, 364)
        Me.txt200.Margin = New System.Windows.Forms.Padding(6)
        Me.txt200.Name = "txt200"
        Me.txt200.Size = New System.Drawing.Size(51, 23)
        Me.txt200.TabIndex = 14
        Me.txt200.Tag = "NUMBERS"
        Me.txt200.Text = "0"
        Me.txt200.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt500
        '
        Me.txt500.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt500.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt500.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt500.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.txt500.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt500.Location = New System.Drawing.Point(531, 405)
        Me.txt500.Margin = New System.Windows.Forms.Padding(6)
        Me.txt500.Name = "txt500"
        Me.txt500.Size = New System.Drawing.Size(51, 23)
        Me.txt500.TabIndex = 15
        Me.txt500.Tag = "NUMBERS"
        Me.txt500.Text = "0"
        Me.txt500.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btGuardar
        '
        Me.btGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btGuardar.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.btGuardar.Location = New System.Drawing.Point(628, 425)
        Me.btGuardar.Name = "btGuardar"
        Me.btGuardar.Size = New System.Drawing.Size(372, 35)
        Me.btGuardar.TabIndex = 17
        Me.btGuardar.Text = "Guardar y cerrar sesión"
        Me.btGuardar.UseVisualStyleBackColor = False
        '
        'lbTarjetasRegalo
        '
        Me.lbTarjetasRegalo.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbTarjetasRegalo.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbTarjetasRegalo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.lbTarjetasRegalo.Location = New System.Drawing.Point(187, 290)
        Me.lbTarjetasRegalo.Name = "lbTarjetasRegalo"
        Me.lbTarjetasRegalo.Size = New System.Drawing.Size(124, 21)
        Me.lbTarjetasRegalo.TabIndex = 122
        Me.lbTarjetasRegalo.Text = "0,00€"
        Me.lbTarjetasRegalo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Etiqueta11
        '
        Me.Etiqueta11.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.Etiqueta11.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta11.Location = New System.Drawing.Point(12, 290)
        Me.Etiqueta11.Name = "Etiqueta11"
        Me.Etiqueta11.Size = New System.Drawing.Size(169, 21)
        Me.Etiqueta11.TabIndex = 121
        Me.Etiqueta11.Text = "Tarjetas Regalo:"
        '
        'lbCheque
        '
        Me.lbCheque.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbCheque.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbCheque.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.lbCheque.Location = New System.Drawing.Point(187, 238)
        Me.lbCheque.Name = "lbCheque"
        Me.lbCheque.Size = New System.Drawing.Size(124, 21)
        Me.lbCheque.TabIndex = 116
        Me.lbCheque.Text = "0,00€"
        Me.lbCheque.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Etiqueta14
        '
        Me.Etiqueta14.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.Etiqueta14.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta14.Location = New System.Drawing.Point(12, 238)
        Me.Etiqueta14.Name = "Etiqueta14"
        Me.Etiqueta14.Size = New System.Drawing.Size(169, 21)
        Me.Etiqueta14.TabIndex = 115
        Me.Etiqueta14.Text = "Cheque:"
        '
        'lbTotalEnCaja
        '
        Me.lbTotalEnCaja.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbTotalEnCaja.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbTotalEnCaja.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.lbTotalEnCaja.Location = New System.Drawing.Point(187, 420)
        Me.lbTotalEnCaja.Name = "lbTotalEnCaja"
        Me.lbTotalEnCaja.Size = New System.Drawing.Size(124, 21)
        Me.lbTotalEnCaja.TabIndex = 114
        Me.lbTotalEnCaja.Text = "0,00€"
        Me.lbTotalEnCaja.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Etiqueta22
        '
        Me.Etiqueta22.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.Etiqueta22.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta22.Location = New System.Drawing.Point(12, 420)
        Me.Etiqueta22.Name = "Etiqueta22"
        Me.Etiqueta22.Size = New System.Drawing.Size(169, 21)
        Me.Etiqueta22.TabIndex = 113
        Me.Etiqueta22.Text = "Total esperado en caja:"
        '
        'lbCambio
        '
        Me.lbCambio.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbCambio.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbCambio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.lbCambio.Location = New System.Drawing.Point(187, 134)
        Me.lbCambio.Name = "lbCambio"
        Me.lbCambio.Size = New System.Drawing.Size(124, 21)
        Me.lbCambio.TabIndex = 112
        Me.lbCambio.Text = "0,00€"
        Me.lbCambio.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Etiqueta20
        '
        Me.Etiqueta20.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.Etiqueta20.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta20.Location = New System.Drawing.Point(12, 134)
        Me.Etiqueta20.Name = "Etiqueta20"
        Me.Etiqueta20.Size = New System.Drawing.Size(169, 21)
        Me.Etiqueta20.TabIndex = 111
        Me.Etiqueta20.Text = "Cambio añadido:"
        '
        'lbInicial
        '
        Me.lbInicial.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbInicial.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbInicial.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.lbInicial.Location = New System.Drawing.Point(187, 160)
        Me.lbInicial.Name = "lbInicial"
        Me.lbInicial.Size = New System.Drawing.Size(124, 21)
        Me.lbInicial.TabIndex = 110
        Me.lbInicial.Text = "0,00€"
        Me.lbInicial.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Etiqueta18
        '
        Me.Etiqueta18.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.Etiqueta18.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta18.Location = New System.Drawing.Point(12, 160)
        Me.Etiqueta18.Name = "Etiqueta18"
        Me.Etiqueta18.Size = New System.Drawing.Size(169, 21)
        Me.Etiqueta18.TabIndex = 109
        Me.Etiqueta18.Text = "Inicial en caja:"
        '
        'lbOtrosMovimientos
        '
        Me.lbOtrosMovimientos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbOtrosMovimientos.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbOtrosMovimientos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.lbOtrosMovimientos.Location = New System.Drawing.Point(187, 368)
        Me.lbOtrosMovimientos.Name = "lbOtrosMovimientos"
        Me.lbOtrosMovimientos.Size = New System.Drawing.Size(124, 21)
        Me.lbOtrosMovimientos.TabIndex = 108
        Me.lbOtrosMovimientos.Text = "0,00€"
        Me.lbOtrosMovimientos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbPagado
        '
        Me.lbPagado.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbPagado.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbPagado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.lbPagado.Location = New System.Drawing.Point(187, 342)
        Me.lbPagado.Name = "lbPagado"
        Me.lbPagado.Size = New System.Drawing.Size(124, 21)
        Me.lbPagado.TabIndex = 107
        Me.lbPagado.Text = "0,00€"
        Me.lbPagado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbPendiente
        '
        Me.lbPendiente.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbPendiente.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbPendiente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.lbPendiente.Location = New System.Drawing.Point(187, 316)
        Me.lbPendiente.Name = "lbPendiente"
        Me.lbPendiente.Size = New System.Drawing.Size(124, 21)
        Me.lbPendiente.TabIndex = 105
        Me.lbPendiente.Text = "0,00€"
        Me.lbPendiente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCuponesDescuento
        '
        Me.lbCuponesDescuento.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbCuponesDescuento.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbCuponesDescuento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.lbCuponesDescuento.Location = New System.Drawing.Point(187, 264)
        Me.lbCuponesDescuento.Name = "lbCuponesDescuento"
        Me.lbCuponesDescuento.Size = New System.Drawing.Size(124, 21)
        Me.lbCuponesDescuento.TabIndex = 104
        Me.lbCuponesDescuento.Text = "0,00€"
        Me.lbCuponesDescuento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTarjeta
        '
        Me.lbTarjeta.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbTarjeta.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbTarjeta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.lbTarjeta.Location = New System.Drawing.Point(187, 212)
        Me.lbTarjeta.Name = "lbTarjeta"
        Me.lbTarjeta.Size = New System.Drawing.Size(124, 21)
        Me.lbTarjeta.TabIndex = 103
        Me.lbTarjeta.Text = "0,00€"
        Me.lbTarjeta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbEfectivo
        '
        Me.lbEfectivo.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbEfectivo.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbEfectivo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.lbEfectivo.Location = New System.Drawing.Point(187, 186)
        Me.lbEfectivo.Name = "lbEfectivo"
        Me.lbEfectivo.Size = New System.Drawing.Size(124, 21)
        Me.lbEfectivo.TabIndex = 102
        Me.lbEfectivo.Text = "0,00€"
        Me.lbEfectivo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalVendido
        '
        Me.lbTotalVendido.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbTotalVendido.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbTotalVendido.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.lbTotalVendido.Location = New System.Drawing.Point(187, 394)
        Me.lbTotalVendido.Name = "lbTotalVendido"
        Me.lbTotalVendido.Size = New System.Drawing.Size(124, 21)
        Me.lbTotalVendido.TabIndex = 101
        Me.lbTotalVendido.Text = "0,00€"
        Me.lbTotalVendido.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Etiqueta8
        '
        Me.Etiqueta8.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.Etiqueta8.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta8.Location = New System.Drawing.Point(12, 368)
        Me.Etiqueta8.Name = "Etiqueta8"
        Me.Etiqueta8.Size = New System.Drawing.Size(169, 21)
        Me.Etiqueta8.TabIndex = 100
        Me.Etiqueta8.Text = "Otros mov. de caja"
        '
        'Etiqueta7
        '
        Me.Etiqueta7.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.Etiqueta7.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta7.Location = New System.Drawing.Point(12, 342)
        Me.Etiqueta7.Name = "Etiqueta7"
        Me.Etiqueta7.Size = New System.Drawing.Size(169, 21)
        Me.Etiqueta7.TabIndex = 99
        Me.Etiqueta7.Text = "Pagado a proveedores:"
        '
        'Etiqueta5
        '
        Me.Etiqueta5.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.Etiqueta5.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta5.Location = New System.Drawing.Point(12, 316)
        Me.Etiqueta5.Name = "Etiqueta5"
        Me.Etiqueta5.Size = New System.Drawing.Size(169, 21)
        Me.Etiqueta5.TabIndex = 97
        Me.Etiqueta5.Text = "Pendiente:"
        '
        'Etiqueta4
        '
        Me.Etiqueta4.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.Etiqueta4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta4.Location = New System.Drawing.Point(12, 264)
        Me.Etiqueta4.Name = "Etiqueta4"
        Me.Etiqueta4.Size = New System.Drawing.Size(169, 21)
        Me.Etiqueta4.TabIndex = 96
        Me.Etiqueta4.Text = "Cupones descuento:"
        '
        'Etiqueta3
        '
        Me.Etiqueta3.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.Etiqueta3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta3.Location = New System.Drawing.Point(12, 212)
        Me.Etiqueta3.Name = "Etiqueta3"
        Me.Etiqueta3.Size = New System.Drawing.Size(169, 21)
        Me.Etiqueta3.TabIndex = 95
        Me.Etiqueta3.Text = "Tarjeta:"
        '
        'Etiqueta9
        '
        Me.Etiqueta9.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.Etiqueta9.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta9.Location = New System.Drawing.Point(12, 186)
        Me.Etiqueta9.Name = "Etiqueta9"
        Me.Etiqueta9.Size = New System.Drawing.Size(169, 21)
        Me.Etiqueta9.TabIndex = 94
        Me.Etiqueta9.Text = "Efectivo:"
        '
        'Etiqueta13
        '
        Me.Etiqueta13.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.Etiqueta13.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta13.Location = New System.Drawing.Point(12, 394)
        Me.Etiqueta13.Name = "Etiqueta13"
        Me.Etiqueta13.Size = New System.Drawing.Size(169, 21)
        Me.Etiqueta13.TabIndex = 93
        Me.Etiqueta13.Text = "Total vendido:"
        '
        'dgvZ
        '
        Me.dgvZ.AllowUserToAddRows = False
        Me.dgvZ.AllowUserToDeleteRows = False
        Me.dgvZ.AllowUserToResizeColumns = False
        Me.dgvZ.AllowUserToResizeRows = False
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvZ.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvZ.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvZ.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvZ.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle11.Padding = New System.Windows.Forms.Padding(5)
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvZ.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvZ.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvZ.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgvZ.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvZ.Location = New System.Drawing.Point(647, 341)
        Me.dgvZ.MultiSelect = False
        Me.dgvZ.Name = "dgvZ"
        Me.dgvZ.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvZ.RowHeadersVisible = False
        Me.dgvZ.RowTemplate.Height = 35
        Me.dgvZ.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvZ.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvZ.Size = New System.Drawing.Size(42, 42)
        Me.dgvZ.TabIndex = 123
        Me.dgvZ.Visible = False
        '
        'frmCerrarSesion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
        Me.Controls.Add(Me.dgvZ)
        Me.Controls.Add(Me.lbTarjetasRegalo)
        Me.Controls.Add(Me.Etiqueta11)
        Me.Controls.Add(Me.lbCheque)
        Me.Controls.Add(Me.Etiqueta14)
        Me.Controls.Add(Me.lbTotalEnCaja)
        Me.Controls.Add(Me.Etiqueta22)
        Me.Controls.Add(Me.lbCambio)
        Me.Controls.Add(Me.Etiqueta20)
        Me.Controls.Add(Me.lbInicial)
        Me.Controls.Add(Me.Etiqueta18)
        Me.Controls.Add(Me.lbOtrosMovimientos)
        Me.Controls.Add(Me.lbPagado)
        Me.Controls.Add(Me.lbPendiente)
        Me.Controls.Add(Me.lbCuponesDescuento)
        Me.Controls.Add(Me.lbTarjeta)
        Me.Controls.Add(Me.lbEfectivo)
        Me.Controls.Add(Me.lbTotalVendido)
        Me.Controls.Add(Me.Etiqueta8)
        Me.Controls.Add(Me.Etiqueta7)
        Me.Controls.Add(Me.Etiqueta5)
        Me.Controls.Add(Me.Etiqueta4)
        Me.Controls.Add(Me.Etiqueta3)
        Me.Controls.Add(Me.Etiqueta9)
        Me.Controls.Add(Me.Etiqueta13)
        Me.Controls.Add(Me.btGuardar)
        Me.Controls.Add(Me.txt500)
        Me.Controls.Add(Me.txt200)
        Me.Controls.Add(Me.txt100)
        Me.Controls.Add(Me.txt50)
        Me.Controls.Add(Me.txt20)
        Me.Controls.Add(Me.txt10)
        Me.Controls.Add(Me.txt5)
        Me.Controls.Add(Me.txt2)
        Me.Controls.Add(Me.txt1)
        Me.Controls.Add(Me.txt050)
        Me.Controls.Add(Me.txt020)
        Me.Controls.Add(Me.txt010)
        Me.Controls.Add(Me.txt05)
        Me.Controls.Add(Me.txt02)
        Me.Controls.Add(Me.txt01)
        Me.Controls.Add(Me.Imagen15)
        Me.Controls.Add(Me.Imagen14)
        Me.Controls.Add(Me.Imagen13)
        Me.Controls.Add(Me.Imagen12)
        Me.Controls.Add(Me.Imagen11)
        Me.Controls.Add(Me.Imagen10)
        Me.Controls.Add(Me.Imagen9)
        Me.Controls.Add(Me.Imagen8)
        Me.Controls.Add(Me.Imagen7)
        Me.Controls.Add(Me.Imagen6)
        Me.Controls.Add(Me.Imagen5)
        Me.Controls.Add(Me.Imagen4)
        Me.Controls.Add(Me.Imagen3)
        Me.Controls.Add(Me.Imagen2)
        Me.Controls.Add(Me.Imagen1)
        Me.Controls.Add(Me.txtIncidencias)
        Me.Controls.Add(Me.Etiqueta2)
        Me.Controls.Add(Me.Teclado1)
        Me.Controls.Add(Me.Etiqueta1)
        Me.Controls.Add(Me.txtTotal)
        Me.Controls.Add(Me.Cabecera)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "frmCerrarSesion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Cerrar Sesión"
        CType(Me.Imagen1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Cabecera As MisControles.CabeceraTPV
    Friend WithEvents txtTotal As MisControles.CajaTexto
    Friend WithEvents Etiqueta1 As MisControles.Etiqueta
    Friend WithEvents Teclado1 As Teclado.Teclado
    Friend WithEvents Etiqueta2 As MisControles.Etiqueta
    Friend WithEvents txtIncidencias As MisControles.CajaTextoGrande
    Friend WithEvents Imagen1 As MisControles.Imagen
    Friend WithEvents Imagen2 As MisControles.Imagen
    Friend WithEvents Imagen3 As MisControles.Imagen
    Friend WithEvents Imagen4 As MisControles.Imagen
    Friend WithEvents Imagen5 As MisControles.Imagen
    Friend WithEvents Imagen6 As MisControles.Imagen
    Friend WithEvents Imagen7 As MisControles.Imagen
    Friend WithEvents Imagen8 As MisControles.Imagen
    Friend WithEvents Imagen9 As MisControles.Imagen
    Friend WithEvents Imagen10 As MisControles.Imagen
    Friend WithEvents Imagen11 As MisControles.Imagen
    Friend WithEvents Imagen12 As MisControles.Imagen
    Friend WithEvents Imagen13 As MisControles.Imagen
    Friend WithEvents Imagen14 As MisControles.Imagen
    Friend WithEvents Imagen15 As MisControles.Imagen
    Friend WithEvents txt01 As MisControles.CajaTexto
    Friend WithEvents txt02 As MisControles.CajaTexto
    Friend WithEvents txt05 As MisControles.CajaTexto
    Friend WithEvents txt010 As MisControles.CajaTexto
    Friend WithEvents txt020 As MisControles.CajaTexto
    Friend WithEvents txt050 As MisControles.CajaTexto
    Friend WithEvents txt1 As MisControles.CajaTexto
    Friend WithEvents txt2 As MisControles.CajaTexto
    Friend WithEvents txt5 As MisControles.CajaTexto
    Friend WithEvents txt10 As MisControles.CajaTexto
    Friend WithEvents txt20 As MisControles.CajaTexto
    Friend WithEvents txt50 As MisControles.CajaTexto
    Friend WithEvents txt100 As MisControles.CajaTexto
    Friend WithEvents txt200 As MisControles.CajaTexto
    Friend WithEvents txt500 As MisControles.CajaTexto
    Friend WithEvents btGuardar As MisControles.BotonAzul
    Friend WithEvents lbTarjetasRegalo As MisControles.Etiqueta
    Friend WithEvents Etiqueta11 As MisControles.Etiqueta
    Friend WithEvents lbCheque As MisControles.Etiqueta
    Friend WithEvents Etiqueta14 As MisControles.Etiqueta
    Friend WithEvents lbTotalEnCaja As MisControles.Etiqueta
    Friend WithEvents Etiqueta22 As MisControles.Etiqueta
    Friend WithEvents lbCambio As MisControles.Etiqueta
    Friend WithEvents Etiqueta20 As MisControles.Etiqueta
    Friend WithEvents lbInicial As MisControles.Etiqueta
    Friend WithEvents Etiqueta18 As MisControles.Etiqueta
    Friend WithEvents lbOtrosMovimientos As MisControles.Etiqueta
    Friend WithEvents lbPagado As MisControles.Etiqueta
    Friend WithEvents lbPendiente As MisControles.Etiqueta
    Friend WithEvents lbCuponesDescuento As MisControles.Etiqueta
    Friend WithEvents lbTarjeta As MisControles.Etiqueta
    Friend WithEvents lbEfectivo As MisControles.Etiqueta
    Friend WithEvents lbTotalVendido As MisControles.Etiqueta
    Friend WithEvents Etiqueta8 As MisControles.Etiqueta
    Friend WithEvents Etiqueta7 As MisControles.Etiqueta
    Friend WithEvents Etiqueta5 As MisControles.Etiqueta
    Friend WithEvents Etiqueta4 As MisControles.Etiqueta
    Friend WithEvents Etiqueta3 As MisControles.Etiqueta
    Friend WithEvents Etiqueta9 As MisControles.Etiqueta
    Friend WithEvents Etiqueta13 As MisControles.Etiqueta
    Friend WithEvents dgvZ As MisControles.Tabla
End Class
