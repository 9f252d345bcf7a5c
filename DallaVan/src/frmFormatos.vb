''' <summary>
''' This form edits the formats of the parent article _articulo; _tipoArticulo decides which
''' controls are shown and locked.
''' </summary>
Public Class frmFormatos

#Region "Variables globales del formulario"

    'Artículo padre al que pertenecen las variantes
    Private _articulo As Integer = -1
    ''' <summary>
    ''' ShowHide reads codes 1 to 6; any other value leaves the designer's defaults.
    ''' </summary>
    Private _tipoArticulo As Integer = 0

#End Region

#Region "Funciones y subrutinas generales"

    ''' <summary>
    ''' Constructor que recibe el código de artículo padre al que pertenecen las variantes a configurar
    ''' </summary>
    ''' <param name="Articulo">ID del artículo padre</param>
    ''' <history>
    ''' 21/01/15    Añadido segundo parámetro _tipoArticulo para saber si es Bebida (1), Plato (2), Helado (3), sorbete (4), kit (5), menú (6)
    ''' </history>
    Public Sub New(ByVal Articulo As Integer, ByVal TipoArticulo As Integer)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Añade cualquier inicialización después de la llamada a InitializeComponent().
        _tipoArticulo = TipoArticulo
        _articulo = Articulo
        Me.ShowHide()
        ' The combos are bound before the grid because the row handler sets both combos by id.
        ' Calling ShowHide first sets format 1 before the combo has data, and CargaCombos sets 1
        ' again.
        Me.CargaCombos()
        Me.CargaArticulos()

    End Sub

    ''' <summary>
    ''' Procedimiento para mostrar/ocultar los controles del formulario dependiendo del tipo de artículo 
    ''' </summary>
    ''' <history>
    ''' 21/01/15    Creada subrutina
    ''' </history>
    Private Sub ShowHide()

        ' Types 1 and 2 leave units, format and yield editable and hide the kit and menu controls.
        If _tipoArticulo = 1 OrElse _tipoArticulo = 2 Then

            'Bebida/Plato
            btnKit.Visible = False
            btnMenu.Visible = False
            chkKit.Visible = False
            chkEstocable.Visible = False
            chkEstocable.Enabled = True
            cboRendimiento.Enabled = True
            txtUnidades.Enabled = True
            cboFormato.Enabled = True

        ElseIf _tipoArticulo = 3 Then

            'Kit
            btnKit.Visible = True
            btnMenu.Visible = False
            chkKit.Visible = False
            chkEstocable.Visible = False
            chkEstocable.Enabled = True
            cboRendimiento.Enabled = False
            ' Types 3, 4 and 6 fix units at "1" and format at 1, then lock both.
            txtUnidades.Text = "1"
            cboFormato.SelectedValue = 1
            txtUnidades.Enabled = False
            cboFormato.Enabled = False

        ElseIf _tipoArticulo = 4 Then

            'Sorbete helado
            btnKit.Visible = True
            btnMenu.Visible = False
            chkKit.Visible = False
            chkEstocable.Visible = True
            chkEstocable.Enabled = False
            ' Type 4 is always stockable: the box is forced on and locked, and the stock button is
            ' shown.
            chkEstocable.Checked = True
            cboRendimiento.Enabled = False
            btStock.Visible = True
            txtUnidades.Text = "1"
            cboFormato.SelectedValue = 1
            txtUnidades.Enabled = False
            cboFormato.Enabled = False

        ElseIf _tipoArticulo = 5 Then

            'Modificador
            btnKit.Visible = True
            btnMenu.Visible = False
            chkKit.Visible = True
            chkEstocable.Visible = True
            chkEstocable.Enabled = True
            cboRendimiento.Enabled = True
            txtUnidades.Enabled = True
            cboFormato.Enabled = True
            ' Type 5 is always saved with EnTPV off, since the box is cleared and disabled.
            chkEnTPV.Checked = False
            chkEnTPV.Enabled = False

        ElseIf _tipoArticulo = 6 Then

            'Menú
            btnKit.Visible = False
            btnMenu.Visible = True
            chkKit.Visible = False
            chkEstocable.Visible = False
            chkEstocable.Enabled = False
            cboRendimiento.Enabled = True
            txtUnidades.Text = "1"
            cboFormato.SelectedValue = 1
            txtUnidades.Enabled = False
            cboFormato.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Método para rellenar la grilla con los datos de los artículos
    ''' </summary>
    Private Sub CargaArticulos()

        Dim dt As DataTable

        ' Unbinding first lets the grid rebuild its columns from the new table before the column
        ' setup below.
        dgvFormatos.DataSource = Nothing
        dt = db.GetArticulos(_articulo)
        dgvFormatos.DataSource = dt

        ' These names must match the columns returned by db.GetArticulos; for a missing name
        ' Columns(...) returns Nothing and the line throws.
        dgvFormatos.Columns("id").Visible = False

        dgvFormatos.Columns("Ref").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgvFormatos.Columns("id_articulo").Visible = False
        dgvFormatos.Columns("EsKit").Visible = False
        dgvFormatos.Columns("EsMenu").Visible = False
        dgvFormatos.Columns("Referencia").Visible = False
        dgvFormatos.Columns("Estocable").Visible = False
        dgvFormatos.Columns("DescripcionTPV").Visible = False
        dgvFormatos.Columns("FormatoID").Visible = False
        dgvFormatos.Columns("RendimientoID").Visible = False
        If dgvFormatos.Columns.Contains("Foto") Then dgvFormatos.Columns("Foto").Visible = False
        dgvFormatos.Columns("EnKit").Visible = False
        dgvFormatos.Columns("EnTPV").Visible = False

        dgvFormatos.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        dgvFormatos.Columns("Unidades").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgvFormatos.Columns("Formato").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        dgvFormatos.Columns("Tarifa1").Visible = False
        dgvFormatos.Columns("Tarifa2").Visible = False
        dgvFormatos.Columns("Tarifa3").Visible = False
        dgvFormatos.Columns("Tarifa4").Visible = False
        dgvFormatos.Columns("Rendimiento").Visible = False

        ' btnGuardar.Text doubles as the mode flag: the caption "Insertar" means the next save
        ' inserts, and any other caption means it updates the selected row. Changing these
        ' captions changes what Guardar does.
        If dgvFormatos.RowCount = 0 Then
            btnGuardar.Text = "Insertar"
        End If

        ' If a row had been selected, clearing it raises SelectionChanged with no row, which runs
        ' PreparaInsercion. So every reload after a save or delete puts the form back in insert
        ' mode.
        dgvFormatos.ClearSelection()

    End Sub

    ''' <summary>
    ''' Método para rellenar el combo de rendimientos
    ''' </summary>
    Private Sub CargaCombos()

        Dim dtRendimientos As DataTable
        Dim dt As DataTable

        dtRendimientos = db.GetRendimientos

        'Cargamos los rendimientos
        cboRendimiento.DataSource = dtRendimientos
        cboRendimiento.ValueMember = "id"
        cboRendimiento.DisplayMember = "Nombre"
        ' Id 100 is also restored in PreparaInsercion, so keep both values in step.
        cboRendimiento.SelectedValue = 100

        'Cargamos los formatos del artículo
        dt = db.GetFormatos(_articulo)
        cboFormato.DataSource = dt
        cboFormato.ValueMember = "id"
        cboFormato.DisplayMember = "Formato"
        ' Format 1 is also the value forced by ShowHide for types 3, 4 and 6.
        cboFormato.SelectedValue = 1

    End Sub

    ''' <summary>
    ''' Actualiza los controles con la información según la selecció nde la grilla
    ''' </summary>
    Private Sub dgvFormatos_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgvFormatos.SelectionChanged

        Dim Image As Byte()
        Dim Stream As IO.MemoryStream
        Dim CurrentRow As DataGridViewRow

        ' MultiSelect is off, so the count here is 0 or 1.
        If dgvFormatos.SelectedRows.Count = 1 Then

            CurrentRow = dgvFormatos.SelectedRows(0)
            txtDescripcion.Text = CurrentRow.Cells("Descripcion").Value.ToString
            txtDescripcionTPV.Text = CurrentRow.Cells("DescripcionTPV").Value.ToString
            txtUnidades.Text = CurrentRow.Cells("Unidades").Value.ToString
            cboFormato.SelectedValue = CInt(CurrentRow.Cells("FormatoID").Value)
            txtTarifa1.Text = CurrentRow.Cells("Tarifa1").Value.ToString
            txtTarifa2.Text = CurrentRow.Cells("Tarifa2").Value.ToString
            txtTarifa3.Text = CurrentRow.Cells("Tarifa3").Value.ToString
            txtTarifa4.Text = CurrentRow.Cells("Tarifa4").Value.ToString
            cboRendimiento.SelectedValue = CInt(CurrentRow.Cells("RendimientoID").Value)

            ' Only a byte array replaces the picture; otherwise pbFoto keeps the image it was
            ' showing.
            If TypeOf CType(CurrentRow.DataBoundItem, DataRowView)("Foto") Is Byte() Then
                Image = CType(CurrentRow.DataBoundItem, DataRowView)("Foto")
                Stream = New IO.MemoryStream(Image)
                pbFoto.Image = System.Drawing.Image.FromStream(Stream)
            End If

            chkKit.Checked = CBool(CurrentRow.Cells("EnKit").Value)
            chkEnTPV.Checked = CBool(CurrentRow.Cells("EnTPV").Value)
            chkEstocable.Checked = CBool(CurrentRow.Cells("Estocable").Value)
            If chkEstocable.Checked Then btStock.Visible = True

            CurrentRow = Nothing

            ' ShowHide runs again after the row is loaded, so the settings for types 3, 4, 5 and 6
            ' override the row's values. For example, units become "1", format becomes 1, and
            ' EnTPV is unchecked for type 5. It also shows the kit and menu buttons again after
            ' PreparaInsercion hid them.
            ShowHide()
            ' Modificadores is shown only with a row selected, because its click handler reads
            ' SelectedRows(0).
            btnModificadores.Visible = True
            btnGuardar.Text = "Guardar cambios"

        Else

            PreparaInsercion()

        End If

    End Sub

    ''' <summary>
    ''' Limpia los controles para añadir un nuevo artículo
    ''' </summary>
    Private Sub btnNuevo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNuevo.Click

        PreparaInsercion()

    End Sub

    ''' <summary>
    ''' This clears the text fields and puts the form in insert mode. The photo, the format, EnTPV
    ''' and Estocable visibility are not reset, so they carry over from the last row shown.
    ''' </summary>
    Private Sub PreparaInsercion()

        txtDescripcion.Clear()
        txtDescripcionTPV.Clear()
        txtUnidades.Clear()
        txtTarifa1.Clear()
        txtTarifa2.Clear()
        txtTarifa3.Clear()
        txtTarifa4.Clear()
        cboRendimiento.SelectedValue = 100
        btnGuardar.Text = "Insertar"
        btnMenu.Visible = False
        btnKit.Visible = False
        btnModificadores.Visible = False
        chkEstocable.Checked = False
        chkKit.Checked = False

        ' Types 3, 4 and 6 always insert with one unit.
        If _tipoArticulo = 3 OrElse _tipoArticulo = 4 OrElse _tipoArticulo = 6 Then

            txtUnidades.Text = "1"
            txtUnidades.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Inserta o actualiza un artículo en la base de datos
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGuardar.Click

        Dim Stream As IO.MemoryStream

        'Comprobamos que los controles marcados como obligatorios tengan valor
        If txtDescripcion.IsValid AndAlso txtTarifa1.IsValid AndAlso txtTarifa2.IsValid AndAlso txtTarifa3.IsValid AndAlso txtTarifa4.IsValid AndAlso txtUnidades.IsValid Then

            'Instanciamos el stream de memoria con la imagen seleccionada por el usuario
            Stream = New IO.MemoryStream
            ' The photo is re-encoded as JPEG on every save. When pbFoto has no image, the stream
            ' stays empty.
            If pbFoto.Image IsNot Nothing Then pbFoto.Image.Save(Stream, Imaging.ImageFormat.Jpeg)

            ' Empty tariffs are saved as 0 so the CDec calls below have a number to convert. The
            ' boxes then show 0.
            If String.IsNullOrEmpty(txtTarifa1.Text) Then txtTarifa1.Text = "0"
            If String.IsNullOrEmpty(txtTarifa2.Text) Then txtTarifa2.Text = "0"
            If String.IsNullOrEmpty(txtTarifa3.Text) Then txtTarifa3.Text = "0"
            If String.IsNullOrEmpty(txtTarifa4.Text) Then txtTarifa4.Text = "0"

            ' The mode comes from the button caption set in CargaArticulos, PreparaInsercion and
            ' SelectionChanged. The text must match "Insertar" exactly.
            If btnGuardar.Text = "Insertar" Then

                ' Units are passed as text and are not converted here.
                db.InsertArticulo(_articulo, txtDescripcion.Text, txtDescripcionTPV.Text, txtUnidades.Text, CInt(cboFormato.SelectedValue), CInt(cboRendimiento.SelectedValue), Stream.ToArray, CDec(txtTarifa1.Text), CDec(txtTarifa2.Text), CDec(txtTarifa3.Text), CDec(txtTarifa4.Text), chkKit.Checked, chkEstocable.Checked, chkEnTPV.Checked)
                CargaArticulos()

            Else

                ' The update takes its id from the selected row, so this branch depends on a row
                ' being selected whenever the caption is not "Insertar".
                db.UpdateArticulo(CInt(dgvFormatos.SelectedRows(0).Cells("id").Value), _articulo, txtDescripcion.Text, txtDescripcionTPV.Text, txtUnidades.Text, CInt(cboFormato.SelectedValue), CInt(cboRendimiento.SelectedValue), Stream.ToArray, CDec(txtTarifa1.Text), CDec(txtTarifa2.Text), CDec(txtTarifa3.Text), CDec(txtTarifa4.Text), chkKit.Checked, chkEstocable.Checked, chkEnTPV.Checked)
                CargaArticulos()

            End If

        Else

            MessageBox.Show("Rellene todos los campos obligatorios", "Revise campos obligatorios", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    ''' <summary>
    ''' Evento que se produce cuando cambia la selección del combo de formato
    ''' </summary>
    ''' <history>
    ''' 25/06/15    Cambiamos el tag del txtUnidades para que se comporte como entero al ponerse de forma más cruda (250 gramos / 1 kilo)
    ''' </history>
    Private Sub cboFormato_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboFormato.SelectedIndexChanged

        ' The TypeOf test skips the event while the combo is binding, when SelectedValue is not
        ' yet an Integer. Format id 4 clears and locks units and relabels the tariffs as per kilo.
        If TypeOf cboFormato.SelectedValue Is Integer AndAlso CInt(cboFormato.SelectedValue) = 4 Then

            'Fruta
            txtUnidades.Tag = "Numbers"
            txtUnidades.Clear()
            txtUnidades.Enabled = False

            'Comprobamos si el tag ha sido reseteado, y para ello probamos si el texto es numérico entero
            If txtUnidades.IsValid Then

            End If

            lbTarifa1.Text = "Tarifa 1 (kilo)"
            lbTarifa2.Text = "Tarifa 2 (kilo)"
            lbTarifa3.Text = "Tarifa 3 (kilo)"
            lbTarifa4.Text = "Tarifa 4 (kilo)"

        Else

            txtUnidades.Tag = "Numbers Empty"

            ' Types 3, 4 and 6 keep units locked at "1" even when another format is chosen.
            If _tipoArticulo <> 3 AndAlso _tipoArticulo <> 4 AndAlso _tipoArticulo <> 6 Then txtUnidades.Enabled = True

            'Comprobamos si el tag ha sido reseteado, y para ello probamos si el texto es numérico entero
            If txtUnidades.IsValid Then

            End If

            lbTarifa1.Text = "Tarifa 1"
            lbTarifa2.Text = "Tarifa 2"
            lbTarifa3.Text = "Tarifa 3"
            lbTarifa4.Text = "Tarifa 4"

        End If

    End Sub

    ''' <summary>
    ''' Evento que se llama cuando se hace clic sobre el pictureBox de la foto del artículo
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub pbFoto_Click(sender As Object, e As EventArgs) Handles pbFoto.Click

        'Mostramos el menú contextual debajo del botón del menú
        cmsMenu.Show(MousePosition.X, MousePosition.Y + 22)

    End Sub

    ''' <summary>
    ''' Muestra la imagen con el menú
    ''' </summary>
    Private Sub btnMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMenu.Click

        Dim f As Form
        If dgvFormatos.SelectedRows.Count = 1 Then
            f = NewForm(Me, Formulario.frmMenu, CInt(dgvFormatos.SelectedRows(0).Cells("id").Value), 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
        End If

    End Sub

    ''' <summary>
    ''' Muestra la pestaña de gestión del kit
    ''' </summary>
    Private Sub btnKit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnKit.Click

        Dim f As Form

        ' The kit form opens only with a row selected and also receives the article type.
        If dgvFormatos.SelectedRows.Count = 1 Then
            f = NewForm(Me, Formulario.frmKit, CInt(dgvFormatos.SelectedRows(0).Cells("id").Value), _tipoArticulo, 0, Nothing, Nothing, dgvFormatos.SelectedRows(0).Cells("Descripcion").Value.ToString, "", Nothing, 0D, False, 1, 0, False, "", "")
        End If

    End Sub

    'Muestra la pestaña de gestión de los modificadores
    Private Sub btnModificadores_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnModificadores.Click

        Dim f As Form
        f = NewForm(Me, Formulario.frmModificadores, CInt(dgvFormatos.SelectedRows(0).Cells("id").Value), 0, 0, Nothing, Nothing, dgvFormatos.SelectedRows(0).Cells("Descripcion").Value.ToString, "", Nothing, 0D, False, 1, 0, False, "", "")

    End Sub

    ''' <summary>
    ''' Elimina el artículo
    ''' </summary>
    Private Sub btnBorrar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBorrar.Click

        If dgvFormatos.SelectedRows.Count = 1 Then
            If MessageBox.Show(String.Format("¿Seguro que desea borrar el artículo ""{0}""?", dgvFormatos.SelectedRows(0).Cells("Descripcion").Value.ToString), "Confirmar borrado", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                db.DeleteArticulo(CInt(dgvFormatos.SelectedRows(0).Cells("id").Value))
                CargaArticulos()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Muestra el formulario de gestión del stock
    ''' </summary>
    ''' <history>
    ''' 23/06/15    MPasamos el tipo de artículo al crear la variante, para mostrar la fecha de caducidad y los botones de añadir envase/bote/caja
    ''' </history>
    Private Sub btStock_Click(sender As Object, e As EventArgs) Handles btStock.Click

        Dim f As Form
        If dgvFormatos.SelectedRows.Count > 0 Then
            ' Unlike the other NewForm calls, the row id goes in the fourth argument and the type
            ' in the fifth.
            f = NewForm(Me, Formulario.frmStock, 0, CInt(dgvFormatos.SelectedRows(0).Cells("id").Value), _tipoArticulo, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
        Else
            MessageBox.Show("Seleccione un formato", "Seleccione un formato", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Este botón está preparado para abrir el lector de código de barras por USB. Aún no sabemos cómo hacerlo, así que dejamos la esfera puesta.
    ''' </summary>
    Private Sub BotonAzul1_Click(sender As Object, e As EventArgs) Handles BotonAzul1.Click

        ' This button always shows this message.
        MessageBox.Show("El lector de código de barras no está habilitado", "Leer código de barras", MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Sub

#End Region

    Private Sub Etiqueta16_Click(sender As Object, e As EventArgs) Handles Etiqueta16.Click

    End Sub

    Private Sub cboRendimiento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboRendimiento.SelectedIndexChanged

    End Sub

    Private Sub dgvFormatos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvFormatos.CellContentClick

    End Sub

    ''' <summary>
    ''' Esta rutina se ejecuta cuando se selecciona la opción de menú de desde el disco duro
    ''' </summary>
    ''' <history>
    ''' 06/07/15    Creada rutina
    ''' </history>
    Private Sub tsmDiscoDuro_Click(sender As Object, e As EventArgs) Handles tsmDiscoDuro.Click

        DesdeDiscoDuro()

    End Sub

    ''' <summary>
    ''' Rutina que permite seleccionar desde el disco duro la foto del artículo
    ''' </summary>
    ''' <history>
    ''' 06/07/15    Creada rutina
    ''' </history>
    Private Sub DesdeDiscoDuro()

        If ofdFoto.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso ofdFoto.FileName <> String.Empty Then

            Dim Ancho As Integer = -1
            Dim Alto As Integer = -1
            Dim imagen As New Bitmap(ofdFoto.FileName)
            ' The result is always a 250x250 image with a white background.
            Dim bmp As New Bitmap(250, 250)
            Dim G As Graphics

            Dim g2 As Graphics
            g2 = Graphics.FromImage(bmp)
            g2.Clear(Color.White)

            G = Graphics.FromImage(bmp)

            ' The picture is scaled so its shorter side is 250 and the longer side is centred and
            ' cropped. For example, 500x300 gives Alto 250, Ancho 417 and x -84, and is drawn
            ' 418x251. A square image takes the Else branch at 0,0.
            If imagen.Width > imagen.Height Then
                Alto = 250
                Ancho = (imagen.Width * 250) / imagen.Height
                G.DrawImage(imagen, CInt((250 - Ancho) / 2), 0, Ancho + 1, Alto + 1)
            Else
                Ancho = 250
                Alto = (imagen.Height * 250) / imagen.Width
                G.DrawImage(imagen, 0, CInt((250 - Alto) / 2), Ancho + 1, Alto + 1)
            End If

            G.Dispose()
            g2.Dispose()
            imagen.Dispose()

            pbFoto.Image = bmp

        End If

    End Sub

    ''' <summary>
    ''' Esta rutina se ejecuta cuando se selecciona la opción de menú correspondiente a desde la galería
    ''' </summary>
    ''' <history>
    ''' 06/07/15    Creada rutina
    ''' </history>
    Private Sub tsmGaleria_Click(sender As Object, e As EventArgs) Handles tsmGaleria.Click

        DesdeGaleria()

    End Sub

    ''' <summary>
    ''' Rutina que permite seleccionar desde la galería de imágenes la foto del artículo
    ''' </summary>
    ''' <history>
    ''' 06/07/15    Creada rutina
    ''' </history>
    Private Sub DesdeGaleria()

        Dim f As Form
        f = NewForm(Me, Formulario.frmGaleriaShow, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")

        ' The gallery form returns its choice in Tag; anything other than a Galeria leaves the
        ' photo unchanged.
        If f.Tag IsNot Nothing AndAlso TypeOf f.Tag Is Galeria Then

            Dim corriente As System.IO.MemoryStream = New System.IO.MemoryStream

            corriente.Write(CType(f.Tag, Galeria).Imagen, 0, CType(f.Tag, Galeria).Imagen.Length)
            corriente.Position = 0

            Dim Alto As Integer = -1
            Dim Ancho As Integer = -1
            Dim imagen As New Bitmap(corriente)
            Dim bmp As New Bitmap(250, 250)
            Dim G As Graphics

            Dim g2 As Graphics
            g2 = Graphics.FromImage(bmp)
            g2.Clear(Color.White)

            G = Graphics.FromImage(bmp)

            ' This uses the same scaling and centring as DesdeDiscoDuro, so change both together.
            If imagen.Width > imagen.Height Then
                Alto = 250
                Ancho = (imagen.Width * 250) / imagen.Height
                G.DrawImage(imagen, CInt((250 - Ancho) / 2), 0, Ancho + 1, Alto + 1)
            Else
                Ancho = 250
                Alto = (imagen.Height * 250) / imagen.Width
                G.DrawImage(imagen, 0, CInt((250 - Alto) / 2), Ancho + 1, Alto + 1)
            End If

            G.Dispose()
            g2.Dispose()
            imagen.Dispose()

            pbFoto.Image = bmp

        End If

        ' The form is disposed only after its Tag has been read.
        f.Dispose()

    End Sub

    Private Sub frmFormatos_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' This runs at Load, after ShowHide in the constructor has set btStock for the type.
        Call modGlobal.CompruebaPermisosBoton(Permisos.Stock, btStock, "", "")

    End Sub

End Class
