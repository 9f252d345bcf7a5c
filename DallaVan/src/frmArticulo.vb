' Edits one base article in a Windows form. The constructor fills every lookup list from db and,
' for an existing id, copies the stored row into the controls; the Save button then inserts or
' updates the article and its restaurant links. The type chosen in cboTipoArticulo drives most of
' the form: types 1 and 2 show the purchase format combo and can get the order button, while types
' 3 to 6 hide the format, force the in-kit option to No and disable stock. _idArticulo is shared
' by every handler: 0 means not yet saved, and the first insert replaces it with the new code so
' later saves update. A side panel places purchase orders for the article, and the picture comes
' from a file or the gallery form, scaled into a 250 by 250 bitmap.
Imports MisControles.BotonAzul, MisControles.CheckList
Imports DallaVan.modGlobal

Public Class frmArticulo
    ''' <summary>
    ''' Zero until the article exists in the database. btnGuardar_Click uses it to choose between
    ''' insert and update and sets it to the returned code after an insert. The order, stock and
    ''' formats forms all receive it.
    ''' </summary>
    Private _idArticulo As Integer = 0
    ''' <summary>
    ''' Plural type name from the caller. Only CargaTipos reads it, to preselect the type combo; its
    ''' wording differs from the singular Clasificacion texts mapped further down in the
    ''' constructor.
    ''' </summary>
    Private _tipoArticulo As String = String.Empty
    ''' <summary>Crea el formulario de artículos; con idArticulo 0 se da de alta un artículo nuevo del tipo indicado</summary>
    ''' <param name="idArticulo">Identificador del artículo (0 para artículo nuevo)</param>
    ''' <param name="TipoArticulo">Nombre del tipo de artículo que se preselecciona</param>
    Public Sub New(ByVal idArticulo As Integer, ByVal TipoArticulo As String)
        InitializeComponent()


        ' A saved article keeps its type, so the combo is locked when editing; a new article gets
        ' the same lock right after its first insert.
        If idArticulo > 0 Then
            cboTipoArticulo.Enabled = False
        End If

        ' Both fields must be set before the loaders run. CargaRestaurantes and CargaTipos read
        ' them, and binding the type combo raises cboTipoArticulo_SelectedIndexChanged, which
        ' reads _idArticulo to decide whether the order button shows.
        _tipoArticulo = TipoArticulo
        _idArticulo = idArticulo

        ' Every list is bound before the stored row is applied, because setting SelectedValue on a
        ' combo only takes effect when that value exists in its bound data.
        CargaFormatosCompra()
        CargaRestaurantes(hddserial)
        CargaImpuestos()
        CargaRendimientos()
        CargaTipos()
        LoadFormatos()
        LoadAlmacenes()
        LoadProveedores()
        If idArticulo > 0 Then
            Dim tabla As DataTable, base As Categoria
            ' An empty result leaves the form with only the defaults set by the loaders.
            tabla = db.GetArticuloBase(idArticulo)
            If tabla.Rows.Count > 0 Then
                txtDescripcion.Text = tabla.Rows(0)("Descripcion").ToString
                base = New Categoria(CType(tabla.Rows(0)("Familia"), Integer))
                If Not base Is Nothing Then
                    btnFamilia.Tag = base
                    btnFamilia.Text = base.Nombre
                End If
                cboImpuesto.SelectedValue = CType(tabla.Rows(0)("Impuesto"), Integer)
                cboRendimiento.SelectedValue = CType(tabla.Rows(0)("Rendimiento"), Integer)

                txtTemperatura.Text = tabla.Rows(0)("Temperatura").ToString()
                ' The stored classification text is translated to a type id. A text not listed
                ' here leaves the type that CargaTipos selected.
                Select Case tabla.Rows(0)("Clasificacion")
                    Case "Artículo de venta directa"
                        cboTipoArticulo.SelectedValue = 1
                    Case "Artículo de consumo"
                        cboTipoArticulo.SelectedValue = 2
                    Case "Kit"
                        cboTipoArticulo.SelectedValue = 3
                    Case "Kit con stock"
                        cboTipoArticulo.SelectedValue = 4
                    Case "Elaboración"
                        cboTipoArticulo.SelectedValue = 5
                    Case "Menú"
                        cboTipoArticulo.SelectedValue = 6
                End Select

                ' Direct-sale (1) and consumption (2) articles carry a purchase format. The other
                ' types hide it but still get btnFormatos enabled.
                If cboTipoArticulo.SelectedValue = 1 OrElse cboTipoArticulo.SelectedValue = 2 Then
                    lbFormatoCompra.Visible = True
                    cboFormatoCompra.Visible = True

                    ' With a stored format, the formats button is usable. Without one, the combo
                    ' is cleared and the button disabled until a format is saved.
                    If Not IsDBNull(tabla.Rows(0)("FormatoCompra")) Then
                        cboFormatoCompra.SelectedValue = CType(tabla.Rows(0)("FormatoCompra"), Integer)
                        btnFormatos.Enabled = True

                        ' Once purchases or formats reference the article, its purchase format can
                        ' no longer be changed from this combo.
                        If HayComprasOFormatosAsociados() Then
                            cboFormatoCompra.Enabled = False
                        End If
                    Else
                        btnFormatos.Enabled = False
                        cboFormatoCompra.SelectedIndex = -1
                    End If
                Else
                    lbFormatoCompra.Visible = False
                    cboFormatoCompra.Visible = False
                    btnFormatos.Enabled = True

                End If

                ' A null Barra or Cocina flag loads as unchecked.
                If Not IsDBNull(tabla.Rows(0)("Barra")) Then
                    optBarra.Checked = CType(tabla.Rows(0)("Barra"), Boolean)
                Else
                    optBarra.Checked = False
                End If

                If Not IsDBNull(tabla.Rows(0)("Cocina")) Then
                    optCocina.Checked = CType(tabla.Rows(0)("Cocina"), Boolean)
                Else
                    optCocina.Checked = False
                End If

                ' Here types 3 to 6 are read from the row's TipoArticulo column, not from the
                ' combo. They always get rendimiento 100, and the combo is locked so it cannot be
                ' changed.
                If tabla.Rows(0)("TipoArticulo").ToString = "3" OrElse tabla.Rows(0)("TipoArticulo").ToString = "4" OrElse tabla.Rows(0)("TipoArticulo").ToString = "5" OrElse tabla.Rows(0)("TipoArticulo").ToString = "6" Then
                    cboRendimiento.SelectedValue = 100
                    cboRendimiento.Enabled = False
                End If

                ' A Kit (3) is never marked as usable in a kit, whatever is stored. Other types
                ' copy EnKit into the two options, and a null EnKit leaves both options unchecked.
                Select Case tabla.Rows(0)("TipoArticulo").ToString
                    Case "3"
                        optSi.Checked = False
                        optNo.Checked = True
                    Case Else
                        If Not IsDBNull(tabla.Rows(0)("EnKit")) Then
                            optSi.Checked = CType(tabla.Rows(0)("EnKit"), Boolean)
                        Else
                            optSi.Checked = False
                        End If
                        If Not IsDBNull(tabla.Rows(0)("EnKit")) Then
                            optNo.Checked = Not CType(tabla.Rows(0)("EnKit"), Boolean)
                        Else
                            optNo.Checked = False
                        End If

                End Select

                ' The MemoryStream is left open because Image.FromStream needs its stream for the
                ' whole life of the image.
                If Not tabla.Rows(0)("Imagen") Is System.DBNull.Value Then
                    Dim bytes() As Byte = CType(tabla.Rows(0)("Imagen"), Byte())
                    Dim StreamMemoria As System.IO.MemoryStream = New System.IO.MemoryStream(bytes)
                    pbFoto.Image = Image.FromStream(StreamMemoria)
                End If
            End If
        Else
            ' New article: type 1 gets purchase format value 1, fixed and disabled; type 2 swaps
            ' in the format list without units; any other type hides the format controls.
            If cboTipoArticulo.SelectedValue = 1 Then
                lbFormatoCompra.Visible = True
                cboFormatoCompra.Visible = True
                cboFormatoCompra.SelectedValue = 1
                cboFormatoCompra.Enabled = False
            ElseIf cboTipoArticulo.SelectedValue = 2 Then
                lbFormatoCompra.Visible = True
                cboFormatoCompra.Visible = True
                CargaFormatosCompraSinUnidades()
            Else
                lbFormatoCompra.Visible = False
                cboFormatoCompra.Visible = False
            End If
        End If
    End Sub
    ''' <summary>Función que comprueba si existen compras o formatos asociados a un artículo</summary>
    Private Function HayComprasOFormatosAsociados() As Boolean
        ' Returns True when the lookup for the current _idArticulo gives at least one row. The
        ' constructor and btnFormatos_Click use this to lock the purchase format combo.
        Dim datos As DataTable
        datos = db.GetComprasOFormatos(Me._idArticulo)

        If datos.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>Carga los restaurantes en la lista; si hay artículo base marca los que tiene</summary>
    Private Sub CargaRestaurantes(ByVal hddserial As String)
        Dim tabla As DataTable, restaurantes As DataTable
        ' A new article binds the whole restaurant table. An existing one adds the items one by
        ' one, each checked when its ArticuloBase column is not null. Either way, btnGuardar_Click
        ' passes the checked items to UpdateArticuloBaseRestaurante.
        If Me._idArticulo = 0 Then
            tabla = db.GetRestaurantes()
            lstRestaurantes.DataSource = tabla
            lstRestaurantes.ValueMember = "id"
            lstRestaurantes.DisplayMember = "Nombre"
        Else
            restaurantes = db.GetRestaurantesArticuloBase(Me._idArticulo)
            For Each row As DataRow In restaurantes.Rows
                lstRestaurantes.Items.Add(New ComboItem(CInt(row("id")), row("Nombre").ToString, ""), Not IsDBNull(row("ArticuloBase")))
            Next
        End If
    End Sub
    ''' <summary>Cargamos todos los impuestos existentes</summary>
    Private Sub CargaImpuestos()
        Dim tabla As DataTable
        tabla = db.GetImpuestos

        cboImpuesto.DataSource = tabla
        cboImpuesto.DisplayMember = "NombreCompuesto"
        cboImpuesto.ValueMember = "id"
    End Sub
    ''' <summary>Cargamos todos los posibles rendimientos de un artículo</summary>
    Private Sub CargaRendimientos()
        Dim tabla As DataTable
        tabla = db.GetRendimientos

        cboRendimiento.DataSource = tabla
        cboRendimiento.ValueMember = "id"
        cboRendimiento.DisplayMember = "Nombre"

        ' Defaults the yield to 100, the same value the constructor forces for types 3 to 6 when
        ' editing.
        cboRendimiento.SelectedValue = 100
    End Sub
    ''' <summary>Cargamos los tipos disponibles de los artículos</summary>
    Private Sub CargaTipos()
        Dim tabla As DataTable
        tabla = db.GetTiposArticulo

        cboTipoArticulo.DataSource = tabla
        cboTipoArticulo.DisplayMember = "Tipo"
        cboTipoArticulo.ValueMember = "id"

        ' A name not matched here leaves whichever item the binding selected first.
        Select Case _tipoArticulo
            Case "Artículos de venta directa"
                cboTipoArticulo.SelectedValue = 1
            Case "Artículos de consumo"
                cboTipoArticulo.SelectedValue = 2
            Case "Kits"
                cboTipoArticulo.SelectedValue = 3
            Case "Kits con stock"
                cboTipoArticulo.SelectedValue = 4
            Case "Elaboraciones consumo/encargo"
                cboTipoArticulo.SelectedValue = 5
            Case "Menús"
                cboTipoArticulo.SelectedValue = 6
        End Select
    End Sub

    Private Sub btnFamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFamilia.Click
        Dim frm As Form, base As Categoria
        ' NewForm hands back the category form, whose Tag carries the choice. Only a Categoria
        ' there replaces the current family, so anything else keeps the previous one. The form is
        ' disposed in either case.
        frm = modGlobal.NewForm(Me, Formulario.frmCategoriasShow)

        If Not frm.Tag Is Nothing AndAlso TypeOf frm.Tag Is Categoria Then
            btnFamilia.Tag = frm.Tag
            base = frm.Tag
            btnFamilia.Text = base.Nombre
        End If

        frm.Dispose()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        ' Checks run in this order: description, tax, type, family, purchase format. The first
        ' failure shows its own message, and nothing is saved unless every check passes.
        If txtDescripcion.IsValid Then
            If Not cboImpuesto.SelectedItem Is Nothing Then
                If Not cboTipoArticulo.SelectedItem Is Nothing Then
                    ' The family comes from btnFamilia.Tag, set either by the constructor from the
                    ' stored row or by btnFamilia_Click.
                    If Not btnFamilia.Tag Is Nothing AndAlso TypeOf (btnFamilia.Tag) Is Categoria Then
                        ' The purchase format is required only while its combo is visible, which
                        ' is for types 1 and 2.
                        If (cboFormatoCompra.Visible AndAlso Not cboFormatoCompra.SelectedItem Is Nothing) OrElse Not cboFormatoCompra.Visible Then
                            Dim mstream As System.IO.MemoryStream
                            ' formatoCompra stays 0 when the format combo is hidden, so 0 is what
                            ' gets stored for types 3 to 6.
                            Dim codigo As Integer, formatoCompra As Integer = 0

                            If cboFormatoCompra.Visible Then
                                formatoCompra = cboFormatoCompra.SelectedValue
                            End If

                            ' Without a picture, the stream stays empty and an empty byte array is
                            ' stored. With a picture, the image is re-encoded as JPEG, whatever
                            ' format it was loaded from.
                            mstream = New System.IO.MemoryStream()
                            If Not pbFoto.Image Is Nothing Then
                                pbFoto.Image.Save(mstream, System.Drawing.Imaging.ImageFormat.Jpeg)
                            End If

                            If _idArticulo > 0 Then
                                ' Tax and type are sent as the first column of their selected rows
                                ' and rendimiento as its SelectedValue. The type's display text is
                                ' also passed.
                                db.UpdateArticuloBase(_idArticulo, txtDescripcion.Text, DirectCast(btnFamilia.Tag, Categoria).ID, (cboImpuesto.SelectedItem(0)), optBarra.Checked, optCocina.Checked, mstream.ToArray(), cboTipoArticulo.SelectedItem(0), optSi.Checked, cboRendimiento.SelectedValue, txtTemperatura.Text, cboTipoArticulo.Text, formatoCompra)
                                db.UpdateArticuloBaseRestaurante(_idArticulo, lstRestaurantes.CheckedItems)
                                MessageBox.Show("Artículo guardado correctamente", "Artículo guardado correctamente", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                                ' After an update, the formats button becomes usable for types 1
                                ' and 2, even if the article had no stored format when it was
                                ' loaded.
                                If cboFormatoCompra.Visible = True Then
                                    btnFormatos.Enabled = True
                                End If
                            Else
                                ' The returned code links the restaurants and then becomes
                                ' _idArticulo. A further click on Save therefore updates this row
                                ' instead of inserting another.
                                codigo = db.InsertArticuloBase(txtDescripcion.Text, DirectCast(btnFamilia.Tag, Categoria).ID, (cboImpuesto.SelectedItem(0)), optBarra.Checked, optCocina.Checked, mstream.ToArray(), cboTipoArticulo.SelectedItem(0), optSi.Checked, cboRendimiento.SelectedValue, txtTemperatura.Text, cboTipoArticulo.Text, formatoCompra)
                                db.UpdateArticuloBaseRestaurante(codigo, lstRestaurantes.CheckedItems)
                                MessageBox.Show("Artículo guardado correctamente", "Artículo guardado correctamente", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                                ' The type is locked once saved, the same as when editing.
                                cboTipoArticulo.Enabled = False
                                ' After creation, only direct-sale and consumption articles get
                                ' the order and stock buttons. Each button is enabled only when
                                ' the user holds the matching permission.
                                If cboTipoArticulo.SelectedItem(0) = 1 OrElse cboTipoArticulo.SelectedItem(0) = 2 Then
                                    btPedido.Visible = True
                                    If CompruebaPermisos(Permisos.Pedidos, False) Then
                                        btPedido.Enabled = True
                                    End If

                                    btnStock.Visible = True
                                    If modGlobal.CompruebaPermisos(Permisos.Stock, False) Then
                                        btnStock.Enabled = True
                                    End If
                                End If
                                _idArticulo = codigo
                                btnFormatos.Enabled = True
                            End If
                        Else
                            MessageBox.Show("Seleccione el formato de compra de este artículo", "Seleccione el formato de compra", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Else
                        MessageBox.Show("Seleccione una categoría para su producto", "Seleccione una categoría", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    MessageBox.Show("No ha establecido el tipo de artículo", "Rellene todos los campos obligatorios", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                MessageBox.Show("No ha establecido los impuestos de este artículo", "Rellene todos los campos obligatorios", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("El artículo necesita una descripción", "Rellene todos los campos obligatorios", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub pbFoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbFoto.Click
        ' Opens the picture menu at the cursor, 22 pixels lower. Its items call DesdeDiscoDuro or
        ' DesdeGaleria.
        cmsMenu.Show(MousePosition.X, MousePosition.Y + 22)
    End Sub
    ''' <summary>Si le damos a añadir imagen desde el disco duro solo permite poner una imagen</summary>
    Private Sub DesdeDiscoDuro()
        Dim laux As System.Drawing.Bitmap
        Dim local As String
        Dim nueva As System.Drawing.Bitmap, g As System.Drawing.Graphics, g2 As System.Drawing.Graphics
        Dim alto As Integer, ancho As Integer

        ' The picture is replaced only when the dialog is accepted with a file name.
        If ofdFoto.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Not ofdFoto.FileName = String.Empty Then
            alto = -1 : ancho = -1

            local = ofdFoto.FileName

            ' New Bitmap(path) keeps the file locked while the bitmap lives, so it is disposed as
            ' soon as it has been drawn.
            laux = New Bitmap(local)

            ' A fixed 250 by 250 canvas cleared to white, so any area the picture does not cover
            ' shows white.
            nueva = New Bitmap(250, 250)

            g = System.Drawing.Graphics.FromImage(nueva)

            g.Clear(Color.White)
            g2 = System.Drawing.Graphics.FromImage(nueva)

            'Para conservar el formato y centrar la imagen
            'si la foto sobrepasa el ancho en píxeles
            If laux.Width > laux.Height Then
                ' The shorter side is scaled to 250 and the longer one overflows, centred, so
                ' equal parts are cut off at both ends. For a 400 by 200 picture: alto 250, ancho
                ' 400*250/200 = 500, x offset (250-500)/2 = -125, so 125 columns fall off each
                ' side. The division is done as Double and rounded when stored in an Integer.
                alto = 250
                ancho = ((laux.Width * 250) / laux.Height)
                g2.DrawImage(laux, CInt(((250 - ancho) / 2)), 0, ancho + 1, alto + 1)
                '<-* lo mismo pero si sobrepasa la altura
            Else
                ' Taller and square pictures take this branch. A 200 by 300 picture gives alto 375
                ' and a y offset of CInt(-62.5) = -62, since CInt rounds halves to even. A square
                ' picture is drawn at 0,0 with ancho and alto both 250.
                ancho = 250
                alto = ((laux.Height * 250) / laux.Width)
                g2.DrawImage(laux, 0, CInt(((250 - alto) / 2)), ancho + 1, alto + 1)
            End If
            g2.Dispose()
            g.Dispose()
            laux.Dispose()
            ' The new 250 by 250 bitmap replaces the picture; btnGuardar_Click stores whatever
            ' pbFoto holds.
            pbFoto.Image = nueva
        End If
    End Sub

    Private Sub DesdeGaleria()
        Dim frm As Form, laux As System.Drawing.Bitmap
        Dim local As System.IO.MemoryStream
        Dim nueva As System.Drawing.Bitmap, g As System.Drawing.Graphics, g2 As System.Drawing.Graphics
        Dim alto As Integer, ancho As Integer

        ' The gallery form returns its choice through Tag. Only a Galeria object is used, and its
        ' Imagen bytes are copied into a new stream.
        frm = modGlobal.NewForm(Me, Formulario.frmGaleriaShow)

        If Not frm.Tag Is Nothing AndAlso TypeOf (frm.Tag) Is Galeria Then
            local = New System.IO.MemoryStream()
            local.Write(DirectCast(frm.Tag, Galeria).Imagen, 0, DirectCast(frm.Tag, Galeria).Imagen.Length)
            ' Position must go back to 0 after Write, or the Bitmap constructor would start
            ' reading at the end of the stream.
            local.Position = 0

            alto = -1 : ancho = -1

            ' From here on, the resizing is the same as in DesdeDiscoDuro: shorter side to 250,
            ' longer side centred and cropped.
            laux = New Bitmap(local)

            nueva = New Bitmap(250, 250)

            g = System.Drawing.Graphics.FromImage(nueva)

            g.Clear(Color.White)
            g2 = System.Drawing.Graphics.FromImage(nueva)

            'Para conservar el formato y centrar la imagen
            'si la foto sobrepasa el ancho en píxeles
            If laux.Width > laux.Height Then
                alto = 250
                ancho = ((laux.Width * 250) / laux.Height)
                g2.DrawImage(laux, CInt(((250 - ancho) / 2)), 0, ancho + 1, alto + 1)
                '<-* lo mismo pero si sobrepasa la altura
            Else
                ancho = 250
                alto = ((laux.Height * 250) / laux.Width)
                g2.DrawImage(laux, 0, CInt(((250 - alto) / 2)), ancho + 1, alto + 1)
            End If
            g2.Dispose()
            g.Dispose()
            laux.Dispose()
            pbFoto.Image = nueva
        End If

        ' Disposed whether or not a picture was chosen.
        frm.Dispose()
    End Sub

    Private Sub btnFormatos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFormatos.Click
        Dim frm As Form

        ' Opens the formats form with the current id and type value. The purchase format combo is
        ' then locked if purchases or formats now exist for the article.
        frm = modGlobal.NewForm(Me, Formulario.frmFormatos, _idArticulo, CInt(cboTipoArticulo.SelectedItem(0)))
        If HayComprasOFormatosAsociados() Then
            cboFormatoCompra.Enabled = False
        End If
    End Sub

    Private Sub btnStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStock.Click
        Dim frm As Form
        ' Opens the stock form for the current article and type, with 0 passed as the middle
        ' argument.
        frm = modGlobal.NewForm(Me, Formulario.frmStock, _idArticulo, 0, CInt(cboTipoArticulo.SelectedItem(0)))
    End Sub

    Private Sub cboTipoArticulo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTipoArticulo.SelectedIndexChanged
        ' Also raised during construction, when the type list is bound and preselected, so this
        ' must work before the stored row is loaded. The constructor sets the format controls
        ' again afterwards.
        If Not cboTipoArticulo.SelectedItem Is Nothing Then
            Select Case cboTipoArticulo.SelectedItem(0)
                Case 1
                    ' The order button is shown only once the article has an id, since
                    ' btPedir_Click records orders against _idArticulo.
                    If _idArticulo > 0 Then
                        btPedido.Visible = True
                    Else
                        btPedido.Visible = False
                    End If

                    optNo.Enabled = True
                    optSi.Enabled = True
                    ' For these types, stock is switched on only with permission and is never
                    ' switched off here. A button disabled by an earlier choice of type 3 to 6
                    ' stays disabled without that permission.
                    If modGlobal.CompruebaPermisos(Permisos.Stock, False) Then
                        btnStock.Enabled = True
                    End If
                Case 2
                    If _idArticulo > 0 Then
                        btPedido.Visible = True
                    Else
                        btPedido.Visible = False
                    End If
                    optNo.Enabled = True
                    optSi.Enabled = True
                    If modGlobal.CompruebaPermisos(Permisos.Stock, False) Then
                        btnStock.Enabled = True
                    End If
                Case 3
                    ' Types 3 to 6 cannot be ordered from this form, cannot be flagged for kits
                    ' and have no stock button.
                    btPedido.Visible = False
                    optNo.Checked = True
                    optSi.Checked = False
                    optNo.Enabled = False
                    optSi.Enabled = False
                    btnStock.Enabled = False
                Case 4
                    btPedido.Visible = False
                    optNo.Checked = True
                    optSi.Checked = False
                    optNo.Enabled = False
                    optSi.Enabled = False
                    btnStock.Enabled = False
                Case 5
                    btPedido.Visible = False
                    optNo.Checked = True
                    optSi.Checked = False
                    optNo.Enabled = False
                    optSi.Enabled = False
                    btnStock.Enabled = False
                Case 6
                    btPedido.Visible = False
                    optNo.Checked = True
                    optSi.Checked = False
                    optNo.Enabled = False
                    optSi.Enabled = False
                    btnStock.Enabled = False
            End Select

            If Not cboTipoArticulo.SelectedItem Is Nothing Then
                ' Format visibility follows the same 1-or-2 rule used in the constructor and in
                ' btnGuardar_Click.
                If cboTipoArticulo.SelectedItem(0) = 1 OrElse cboTipoArticulo.SelectedItem(0) = 2 Then
                    lbFormatoCompra.Visible = True
                    cboFormatoCompra.Visible = True

                Else
                    lbFormatoCompra.Visible = False
                    cboFormatoCompra.Visible = False
                End If
            End If
        End If
    End Sub

    Private Sub btPedido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPedido.Click
        ' The panel copies the description and family text as they are on screen, saved or not.
        txtArticuloPedido.Text = txtDescripcion.Text
        txtFamiliaPedido.Text = btnFamilia.Text
        pnlPedido.Visible = True
        pnlPedido.BringToFront()

        ' For types 1 and 2, the title gets a line break (Chr(13)+Chr(10)) and the order formats
        ' are narrowed to the article's purchase format. Other types keep whatever title and list
        ' the panel already had.
        Select Case cboTipoArticulo.SelectedItem(0)
            Case 1
                lbTituloPedidos.Text = String.Format("Artículos de venta directa{0}Realizar pedido", Chr(13) + Chr(10))
                ' With no purchase format selected, SelectedValue is Nothing, and CInt inside
                ' LoadFormatosSolo turns that into 0.
                LoadFormatosSolo(cboFormatoCompra.SelectedValue)
            Case 2
                lbTituloPedidos.Text = String.Format("Artículos de consumo{0}Realizar pedido", Chr(13) + Chr(10))
                LoadFormatosSolo(cboFormatoCompra.SelectedValue)
            Case 3

            Case 4

            Case 5

            Case 6

        End Select
    End Sub

    Private Sub btCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancelar.Click
        pnlPedido.SendToBack()
        pnlPedido.Visible = False
    End Sub

    Private Sub btPedir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPedir.Click
        ' Checks units, format, warehouse and supplier in that order, then asks for confirmation.
        ' Answering No leaves the panel open with its values.
        If Not String.IsNullOrEmpty(txtUnidadesPedido.Text) AndAlso IsNumeric(txtUnidadesPedido.Text) Then
            If Not cboFormatoPedido.SelectedItem Is Nothing Then
                If Not cboAlmacenPedido.SelectedItem Is Nothing Then
                    If Not cboProveedores.SelectedItem Is Nothing Then
                        If MessageBox.Show( _
                            String.Format("¿Confirma que desea realizar un pedido de {0} {1} de {2}?", txtUnidadesPedido.Text, cboFormatoPedido.Text, txtArticuloPedido.Text), _
                                "Confirmar pedido...", _
                                MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            ' Hour and minute default to 0 when their combo text is not numeric.
                            Dim fecha As Date = dtFecha.Value, hora As Integer = 0, minutos As Integer = 0

                            If IsNumeric(cboHora.Text) Then
                                hora = CInt(cboHora.Text)
                            End If

                            If IsNumeric(cboMinutos.Text) Then
                                minutos = CInt(cboMinutos.Text)
                            End If

                            ' No zero padding is applied: month 3, day 5, hour 9 and minute 5 give
                            ' "...-3-5 9:5:00".
                            Dim fechaentrega As String = String.Format("{0}-{1}-{2} {3}:{4}:00", fecha.Year, fecha.Month, fecha.Day, hora, minutos)
                            ' The units text only had to pass IsNumeric, so a decimal value
                            ' reaches CInt and is rounded to a whole number.
                            db.InsertPedido(_idArticulo, 0, _
                                            CInt(txtUnidadesPedido.Text), _
                                            "Pedido estándar", _
                                            fechaentrega, _
                                            cboAlmacenPedido.SelectedValue, _
                                            False, _
                                            cboProveedores.SelectedValue, _
                                            cboFormatoPedido.SelectedValue, 0, Nothing, False)

                            MessageBox.Show("Pedido registrado", "Pedido registrado", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                            ' After a confirmed order the panel is hidden, but its fields keep
                            ' their values for the next order.
                            pnlPedido.SendToBack()
                            pnlPedido.Visible = False
                        End If
                    Else
                        MessageBox.Show("Indique proveedor", "Campos obligatorios", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    MessageBox.Show("Indique almacén de destino", "Campos obligatorios", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                MessageBox.Show("Indique formato de pedido", "Campos obligatorios", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Indique unidades de pedido", "Campos obligatorios", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub LoadAlmacenes()
        Dim periodo As DataTable

        ' The DataSource is cleared before rebinding. DisplayMember and ValueMember are set after
        ' the new table is assigned, the same pattern the other loaders follow.
        cboAlmacenPedido.DataSource = Nothing

        periodo = db.GetAlmacenes(False, False)
        cboAlmacenPedido.DataSource = periodo
        cboAlmacenPedido.DisplayMember = "Nombre"
        cboAlmacenPedido.ValueMember = "id"
    End Sub

    Private Sub LoadProveedores()
        Dim promos As DataTable

        cboProveedores.DataSource = Nothing

        promos = db.GetProveedores
        cboProveedores.DataSource = promos
        cboProveedores.DisplayMember = "Nombre"
        cboProveedores.ValueMember = "id"
    End Sub

    Private Sub LoadFormatos()
        Dim promos As DataTable

        cboFormatoPedido.DataSource = Nothing

        ' Full format list for the order panel. btPedido_Click replaces it with a single purchase
        ' format for types 1 and 2.
        promos = db.GetFormatos
        cboFormatoPedido.DataSource = promos
        cboFormatoPedido.DisplayMember = "Formato"
        cboFormatoPedido.ValueMember = "id"
    End Sub

    Private Sub LoadFormatosSolo(ByVal id As Object)
        Dim promos As DataTable

        cboFormatoPedido.DataSource = Nothing

        ' The list holds only the formats that GetFormatosSolo returns for this one id.
        promos = db.GetFormatosSolo(CInt(id))
        cboFormatoPedido.DataSource = promos
        cboFormatoPedido.DisplayMember = "Formato"
        cboFormatoPedido.ValueMember = "id"
    End Sub

    Private Sub CargaFormatosCompra()
        Dim promos As DataTable

        cboFormatoPedido.DataSource = Nothing

        ' All purchase formats, loaded first in the constructor so that a stored FormatoCompra can
        ' be selected.
        promos = db.GetFormatosCompra
        cboFormatoCompra.DataSource = promos
        cboFormatoCompra.DisplayMember = "Formato"
        cboFormatoCompra.ValueMember = "id"
    End Sub

    Private Sub CargaFormatosCompraSinUnidades()
        Dim promos As DataTable

        cboFormatoPedido.DataSource = Nothing

        ' Used only for new consumption articles, replacing the full list loaded by
        ' CargaFormatosCompra.
        promos = db.GetFormatosCompraSinUnidades
        cboFormatoCompra.DataSource = promos
        cboFormatoCompra.DisplayMember = "Formato"
        cboFormatoCompra.ValueMember = "id"
    End Sub

    Private Sub pbInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbInfo.Click
        Dim mensaje As String = String.Empty

        ' Help text per type. A type outside 1 to 6 shows an empty message.
        Select Case cboTipoArticulo.SelectedItem(0)
            Case 1
                mensaje = "Los artículos de venta directa son aquellos que se venden tal cual se compran, sin alterar su formato o disposición inicial, como por ejemplo lata de refresco, paquete de chicle, bolsa de papas fritas." & vbCrLf & vbCrLf & _
                    "En este apartado se podrán dar de alta artículos con posibilidad de estocar los mismos, además podremos solicitar pedidos a los distintos proveedores, detallando unidades a pedir, formato, y almacén de destino." & vbCrLf & vbCrLf & _
                    "Una vez recibido el pedido podremos darle entrada en compras visualizando la fecha de solicitud, fecha de entrada y seleccionar el almacén correspondiente para su estocaje y venta final."
            Case 2
                mensaje = "Los artículos de consumo son aquellos que se pueden vender en dosis o porciones como Whisky, Cerveza de grifo, Carne, Jamón serrano. Además también pueden formar parte de otros artículos, como por ejemplo un tomate, ajo, arroz, azúcar, harina, etc." & vbCrLf & vbCrLf & _
                    "En este apartado se podrán dar de alta artículos con posibilidad de estocar los mismos, además podremos solicitar pedidos a los distintos proveedores, detallando unidades a pedir, formato, y almacén de destino."
            Case 3
                mensaje = "Los artículos Kits son aquellos elaborados a partir de otros artículos como por ejemplo: Pizzas, Arroz Blanco, Bocadillos, platos combinados, pastas, etc." & vbCrLf & vbCrLf & _
                    "En este apartado solo se podrán dar de alta artículos Kit destinados a la venta y consumo en el establecimiento, sin posibilidad de almacenar o estocar dicho artículo."
            Case 4
                mensaje = "Los artículos Kits con stock son aquellos elaborados a partir de otros artículos pero con la diferencia que podremos almacenarlos y envasarlos para su venta." & vbCrLf & vbCrLf & _
                    "Podremos solicitar pedidos, detallando unidades a pedir, formato, almacén de elaboración, almacén de destino, fecha de entrega." & vbCrLf & vbCrLf & _
                    "Una vez preparado el pedido podremos darle entrada en el almacén correspondiente, visualizando la fecha de solicitud, establecer fecha de envasado, establecer fecha de caducidad y èstablecer nº de lote." & vbCrLf & vbCrLf & _
                    "También tendremos información disponible de temperatura óptima de conservación, peso, ingredientes." & vbCrLf & vbCrLf & _
                    "Una vez confirmada la entrada del pedido, el artículo elaborado se restarán del almacén de elaboración y los kits pasarán al almacén de destino figurando el stock correspondiente de las unidades."
            Case 5
                mensaje = "Las Elaboraciones son aquellos artículos que se componen de otros artículos, sirviendo además a su vez para ser ingrediente o componer otros artículos finales. También podremos venderlos en porciones o formatos según encargos o estocar para consumo propio según las necesidades." & vbCrLf & vbCrLf & _
                    "Podremos realizar pedidos diferenciando si son para elaboraciones para consumo propio o para venta por encargo." & vbCrLf & vbCrLf & _
                    "En el momento de solicitar un pedido de elaboración, podremos determinar si será para consumo propio o para venta por encargo, determinar la fecha de entrega, unidades y formato necesario, almacén de elaboración y almacén de destino." & vbCrLf & vbCrLf & _
                    "Una vez preparada la elaboración podremos darle entrada en el almacén asignado, estableciendo fecha de elaboración, nº de lote, caducidad." & vbCrLf & vbCrLf & _
                    "Una vez confirmada la entrada, los ingredientes de la elaboración se restarán del almacén de elaboración y la elaboración pasará al almacén de destino figurando el stock correspondiente de dicha elaboración."
            Case 6
                mensaje = "Los artículos Menús son aquellos creados a partir de otros artículos, pueden estar compuestos por diferentes kits, artículos de consumo  y  artículos de venta directa.  Se pueden diseñar según necesidades y pueden estar clasificados dentro de distintos grupos para seleccionarse de manera automática por el camarero. Dentro de cada grupo podremos ir diseñando los artículos para componer los menús deseados." & vbCrLf & vbCrLf & _
                    "En el TPV del camarero, se mostrarán de forma automática cada uno de los artículos según se vallan  seleccionando en  cada grupo diseñado."
        End Select

        MessageBox.Show(mensaje, "Información adicional", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub tsmDiscoDuro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmDiscoDuro.Click
        DesdeDiscoDuro()
    End Sub
    Private Sub tsmGaleria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmGaleria.Click
        DesdeGaleria()
    End Sub
    Private Sub frmArticulo_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Runs after the constructor, so these permission checks act on the buttons as the
        ' constructor and the type handler left them.
        modGlobal.CompruebaPermisosBoton(Permisos.Stock, btnStock)
        modGlobal.CompruebaPermisosBoton(Permisos.Pedidos, btPedido)
    End Sub
End Class
