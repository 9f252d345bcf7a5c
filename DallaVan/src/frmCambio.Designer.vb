<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCambio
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
        Me.Cabecera.Size = New System.Drawing.Size(1024, 133)
        Me.Cabecera.TabIndex = 0
        '
        'txtTotal
        '
        Me.txtTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotal.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtTotal.Location = New System.Drawing.Point(607, 321)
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
        Me.Etiqueta1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Etiqueta1.AutoSize = True
        Me.Etiqueta1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Etiqueta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Etiqueta1.Location = New System.Drawing.Point(691, 294)
        Me.Etiqueta1.Name = "Etiqueta1"
        Me.Etiqueta1.Size = New System.Drawing.Size(107, 21)
        Me.Etiqueta1.TabIndex = 2
        Me.Etiqueta1.Text = "Total cambio"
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
        Me.Etiqueta2.Location = New System.Drawing.Point(603, 138)
        Me.Etiqueta2.Name = "Etiqueta2"
        Me.Etiqueta2.Size = New System.Drawing.Size(86, 21)
        Me.Etiqueta2.TabIndex = 4
        Me.Etiqueta2.Text = "Incidencias"
        '
        'txtIncidencias
        '
        Me.txtIncidencias.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIncidencias.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtIncidencias.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIncidencias.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtIncidencias.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txtIncidencias.Location = New System.Drawing.Point(607, 162)
        Me.txtIncidencias.Name = "txtIncidencias"
        Me.txtIncidencias.Size = New System.Drawing.Size(393, 120)
        Me.txtIncidencias.TabIndex = 16
        Me.txtIncidencias.Text = ""
        '
        'Imagen1
        '
        Me.Imagen1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen1.Image = My.Resources.Resources._1cent
        Me.Imagen1.Location = New System.Drawing.Point(52, 148)
        Me.Imagen1.Name = "Imagen1"
        Me.Imagen1.Size = New System.Drawing.Size(50, 50)
        Me.Imagen1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen1.TabIndex = 6
        Me.Imagen1.TabStop = False
        '
        'Imagen2
        '
        Me.Imagen2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen2.Image = My.Resources.Resources._2cent
        Me.Imagen2.Location = New System.Drawing.Point(163, 146)
        Me.Imagen2.Name = "Imagen2"
        Me.Imagen2.Size = New System.Drawing.Size(52, 52)
        Me.Imagen2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen2.TabIndex = 7
        Me.Imagen2.TabStop = False
        '
        'Imagen3
        '
        Me.Imagen3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen3.Image = My.Resources.Resources._5cent
        Me.Imagen3.Location = New System.Drawing.Point(274, 143)
        Me.Imagen3.Name = "Imagen3"
        Me.Imagen3.Size = New System.Drawing.Size(55, 55)
        Me.Imagen3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen3.TabIndex = 8
        Me.Imagen3.TabStop = False
        '
        'Imagen4
        '
        Me.Imagen4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen4.Image = My.Resources.Resources._10cent
        Me.Imagen4.Location = New System.Drawing.Point(385, 143)
        Me.Imagen4.Name = "Imagen4"
        Me.Imagen4.Size = New System.Drawing.Size(54, 54)
        Me.Imagen4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen4.TabIndex = 9
        Me.Imagen4.TabStop = False
        '
        'Imagen5
        '
        Me.Imagen5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen5.Image = My.Resources.Resources._20cent
        Me.Imagen5.Location = New System.Drawing.Point(495, 138)
        Me.Imagen5.Name = "Imagen5"
        Me.Imagen5.Size = New System.Drawing.Size(60, 60)
        Me.Imagen5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen5.TabIndex = 10
        Me.Imagen5.TabStop = False
        '
        'Imagen6
        '
        Me.Imagen6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen6.Image = My.Resources.Resources._50cent
        Me.Imagen6.Location = New System.Drawing.Point(45, 236)
        Me.Imagen6.Name = "Imagen6"
        Me.Imagen6.Size = New System.Drawing.Size(65, 65)
        Me.Imagen6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen6.TabIndex = 11
        Me.Imagen6.TabStop = False
        '
        'Imagen7
        '
        Me.Imagen7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen7.Image = My.Resources.Resources._1euro
        Me.Imagen7.Location = New System.Drawing.Point(157, 237)
        Me.Imagen7.Name = "Imagen7"
        Me.Imagen7.Size = New System.Drawing.Size(65, 65)
        Me.Imagen7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen7.TabIndex = 12
        Me.Imagen7.TabStop = False
        '
        'Imagen8
        '
        Me.Imagen8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen8.Image = My.Resources.Resources._2euros
        Me.Imagen8.Location = New System.Drawing.Point(266, 232)
        Me.Imagen8.Name = "Imagen8"
        Me.Imagen8.Size = New System.Drawing.Size(70, 70)
        Me.Imagen8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen8.TabIndex = 13
        Me.Imagen8.TabStop = False
        '
        'Imagen9
        '
        Me.Imagen9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen9.Image = My.Resources.Resources._5euros
        Me.Imagen9.Location = New System.Drawing.Point(368, 247)
        Me.Imagen9.Name = "Imagen9"
        Me.Imagen9.Size = New System.Drawing.Size(90, 50)
        Me.Imagen9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen9.TabIndex = 14
        Me.Imagen9.TabStop = False
        '
        'Imagen10
        '
        Me.Imagen10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen10.Image = My.Resources.Resources._10euros
        Me.Imagen10.Location = New System.Drawing.Point(480, 247)
        Me.Imagen10.Name = "Imagen10"
        Me.Imagen10.Size = New System.Drawing.Size(90, 50)
        Me.Imagen10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen10.TabIndex = 15
        Me.Imagen10.TabStop = False
        '
        'Imagen11
        '
        Me.Imagen11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen11.Image = My.Resources.Resources._20euros
        Me.Imagen11.Location = New System.Drawing.Point(32, 337)
        Me.Imagen11.Name = "Imagen11"
        Me.Imagen11.Size = New System.Drawing.Size(90, 50)
        Me.Imagen11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen11.TabIndex = 16
        Me.Imagen11.TabStop = False
        '
        'Imagen12
        '
        Me.Imagen12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen12.Image = My.Resources.Resources._50euros
        Me.Imagen12.Location = New System.Drawing.Point(144, 337)
        Me.Imagen12.Name = "Imagen12"
        Me.Imagen12.Size = New System.Drawing.Size(90, 50)
        Me.Imagen12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen12.TabIndex = 17
        Me.Imagen12.TabStop = False
        '
        'Imagen13
        '
        Me.Imagen13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen13.Image = My.Resources.Resources._200euros
        Me.Imagen13.Location = New System.Drawing.Point(368, 337)
        Me.Imagen13.Name = "Imagen13"
        Me.Imagen13.Size = New System.Drawing.Size(90, 50)
        Me.Imagen13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen13.TabIndex = 18
        Me.Imagen13.TabStop = False
        '
        'Imagen14
        '
        Me.Imagen14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen14.Image = My.Resources.Resources._100euros
        Me.Imagen14.Location = New System.Drawing.Point(256, 337)
        Me.Imagen14.Name = "Imagen14"
        Me.Imagen14.Size = New System.Drawing.Size(90, 50)
        Me.Imagen14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen14.TabIndex = 19
        Me.Imagen14.TabStop = False
        '
        'Imagen15
        '
        Me.Imagen15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagen15.Image = My.Resources.Resources._500euros
        Me.Imagen15.Location = New System.Drawing.Point(480, 337)
        Me.Imagen15.Name = "Imagen15"
        Me.Imagen15.Size = New System.Drawing.Size(90, 50)
        Me.Imagen15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen15.TabIndex = 20
        Me.Imagen15.TabStop = False
        '
        'txt01
        '
        Me.txt01.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt01.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txt01.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt01.Location = New System.Drawing.Point(27, 201)
        Me.txt01.Margin = New System.Windows.Forms.Padding(6)
        Me.txt01.Name = "txt01"
        Me.txt01.Size = New System.Drawing.Size(100, 27)
        Me.txt01.TabIndex = 1
        Me.txt01.Tag = "NUMBERS"
        Me.txt01.Text = "0"
        Me.txt01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt02
        '
        Me.txt02.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt02.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txt02.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt02.Location = New System.Drawing.Point(139, 201)
        Me.txt02.Margin = New System.Windows.Forms.Padding(6)
        Me.txt02.Name = "txt02"
        Me.txt02.Size = New System.Drawing.Size(100, 27)
        Me.txt02.TabIndex = 2
        Me.txt02.Tag = "NUMBERS"
        Me.txt02.Text = "0"
        Me.txt02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt05
        '
        Me.txt05.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt05.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txt05.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt05.Location = New System.Drawing.Point(251, 201)
        Me.txt05.Margin = New System.Windows.Forms.Padding(6)
        Me.txt05.Name = "txt05"
        Me.txt05.Size = New System.Drawing.Size(100, 27)
        Me.txt05.TabIndex = 3
        Me.txt05.Tag = "NUMBERS"
        Me.txt05.Text = "0"
        Me.txt05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt010
        '
        Me.txt010.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt010.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt010.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txt010.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt010.Location = New System.Drawing.Point(363, 201)
        Me.txt010.Margin = New System.Windows.Forms.Padding(6)
        Me.txt010.Name = "txt010"
        Me.txt010.Size = New System.Drawing.Size(100, 27)
        Me.txt010.TabIndex = 4
        Me.txt010.Tag = "NUMBERS"
        Me.txt010.Text = "0"
        Me.txt010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt020
        '
        Me.txt020.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt020.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt020.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txt020.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt020.Location = New System.Drawing.Point(475, 201)
        Me.txt020.Margin = New System.Windows.Forms.Padding(6)
        Me.txt020.Name = "txt020"
        Me.txt020.Size = New System.Drawing.Size(100, 27)
        Me.txt020.TabIndex = 5
        Me.txt020.Tag = "NUMBERS"
        Me.txt020.Text = "0"
        Me.txt020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt050
        '
        Me.txt050.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt050.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt050.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txt050.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt050.Location = New System.Drawing.Point(27, 303)
        Me.txt050.Margin = New System.Windows.Forms.Padding(6)
        Me.txt050.Name = "txt050"
        Me.txt050.Size = New System.Drawing.Size(100, 27)
        Me.txt050.TabIndex = 6
        Me.txt050.Tag = "NUMBERS"
        Me.txt050.Text = "0"
        Me.txt050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt1
        '
        Me.txt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt1.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt1.Location = New System.Drawing.Point(139, 304)
        Me.txt1.Margin = New System.Windows.Forms.Padding(6)
        Me.txt1.Name = "txt1"
        Me.txt1.Size = New System.Drawing.Size(100, 27)
        Me.txt1.TabIndex = 7
        Me.txt1.Tag = "NUMBERS"
        Me.txt1.Text = "0"
        Me.txt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt2
        '
        Me.txt2.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt2.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt2.Location = New System.Drawing.Point(251, 304)
        Me.txt2.Margin = New System.Windows.Forms.Padding(6)
        Me.txt2.Name = "txt2"
        Me.txt2.Size = New System.Drawing.Size(100, 27)
        Me.txt2.TabIndex = 8
        Me.txt2.Tag = "NUMBERS"
        Me.txt2.Text = "0"
        Me.txt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt5
        '
        Me.txt5.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt5.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txt5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt5.Location = New System.Drawing.Point(363, 304)
        Me.txt5.Margin = New System.Windows.Forms.Padding(6)
        Me.txt5.Name = "txt5"
        Me.txt5.Size = New System.Drawing.Size(100, 27)
        Me.txt5.TabIndex = 9
        Me.txt5.Tag = "NUMBERS"
        Me.txt5.Text = "0"
        Me.txt5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt10
        '
        Me.txt10.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt10.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txt10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt10.Location = New System.Drawing.Point(475, 303)
        Me.txt10.Margin = New System.Windows.Forms.Padding(6)
        Me.txt10.Name = "txt10"
        Me.txt10.Size = New System.Drawing.Size(100, 27)
        Me.txt10.TabIndex = 10
        Me.txt10.Tag = "NUMBERS"
        Me.txt10.Text = "0"
        Me.txt10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt20
        '
        Me.txt20.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt20.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txt20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt20.Location = New System.Drawing.Point(27, 393)
        Me.txt20.Margin = New System.Windows.Forms.Padding(6)
        Me.txt20.Name = "txt20"
        Me.txt20.Size = New System.Drawing.Size(100, 27)
        Me.txt20.TabIndex = 11
        Me.txt20.Tag = "NUMBERS"
        Me.txt20.Text = "0"
        Me.txt20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt50
        '
        Me.txt50.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt50.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt50.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txt50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt50.Location = New System.Drawing.Point(139, 393)
        Me.txt50.Margin = New System.Windows.Forms.Padding(6)
        Me.txt50.Name = "txt50"
        Me.txt50.Size = New System.Drawing.Size(100, 27)
        Me.txt50.TabIndex = 12
        Me.txt50.Tag = "NUMBERS"
        Me.txt50.Text = "0"
        Me.txt50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt100
        '
        Me.txt100.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt100.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt100.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txt100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt100.Location = New System.Drawing.Point(251, 393)
        Me.txt100.Margin = New System.Windows.Forms.Padding(6)
        Me.txt100.Name = "txt100"
        Me.txt100.Size = New System.Drawing.Size(100, 27)
        Me.txt100.TabIndex = 13
        Me.txt100.Tag = "NUMBERS"
        Me.txt100.Text = "0"
        Me.txt100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt200
        '
        Me.txt200.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt200.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt200.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txt200.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt200.Location = New System.Drawing.Point(363, 393)
        Me.txt200.Margin = New System.Windows.Forms.Padding(6)
        Me.txt200.Name = "txt200"
        Me.txt200.Size = New System.Drawing.Size(100, 27)
        Me.txt200.TabIndex = 14
        Me.txt200.Tag = "NUMBERS"
        Me.txt200.Text = "0"
        Me.txt200.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt500
        '
        Me.txt500.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txt500.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt500.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txt500.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.txt500.Location = New System.Drawing.Point(475, 393)
        Me.txt500.Margin = New System.Windows.Forms.Padding(6)
        Me.txt500.Name = "txt500"
        Me.txt500.Size = New System.Drawing.Size(100, 27)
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
        Me.btGuardar.Location = New System.Drawing.Point(607, 425)
        Me.btGuardar.Name = "btGuardar"
        Me.btGuardar.Size = New System.Drawing.Size(393, 35)
        Me.btGuardar.TabIndex = 17
        Me.btGuardar.Text = "Guardar"
        Me.btGuardar.UseVisualStyleBackColor = False
        '
        'frmCambio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 728)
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
        Me.MinimumSize = New System.Drawing.Size(1024, 728)
        Me.Name = "frmCambio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Añadir cambio"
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
End Class
