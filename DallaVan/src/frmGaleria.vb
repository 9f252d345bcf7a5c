' A Windows Forms screen for browsing and editing a tree of galleries stored through db, where
' each gallery may hold an image and child galleries. The Breadcrumb stack holds the path of
' Galeria objects from the root to the level shown, and the ID at its top is the parent for every
' listing, insert and update. LoadGaleria rebuilds the list view and the location label from that
' level, and each handler changes the stack or the data first and then calls LoadGaleria again.
' Pictures chosen from disk are cropped and scaled to 250x250 and stored as JPEG bytes.
Imports System.IO

Public Class frmGaleria

    ''' <summary>
    ''' Shared by all three image lists of lvSelector, and rebuilt on each load; key "0" is the
    ''' blank placeholder, and images loaded from rows are keyed by the row ID as text.
    ''' </summary>
    Private il As New ImageList
    ''' <summary>
    ''' Bottom entry is the root "Inicio" with ID 0; Peek gives the level shown now, and the root is
    ''' never popped because no back item is listed at ID 0.
    ''' </summary>
    Private Breadcrumb As New Stack()
    Private fo As FolderBrowserDialog

    Private Sub frmGaleria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        il.ColorDepth = ColorDepth.Depth32Bit

        il.Images.Add("0", My.Resources.Empty)

        ' The root goes onto the stack before the first load so that Peek always has an entry for
        ' the handlers.
        Breadcrumb.Push(New Galeria(0, "Inicio", -1, Nothing, 0))

        LoadGaleria()

    End Sub

    ''' <summary>
    ''' ID_Padre selects whose children are listed; 0 lists the root level.
    ''' </summary>
    Private Sub LoadGaleria(Optional ByVal ID_Padre As Integer = 0)

        Dim dt As DataTable = db.GetGalerias(ID_Padre)
        lvSelector.Items.Clear()
        ' Images are cleared together with the items so that image indexes and keys match only the
        ' current listing.
        il.Images.Clear()
        il.ImageSize = New Drawing.Size(80, 80)

        lvSelector.StateImageList = il
        lvSelector.LargeImageList = il
        lvSelector.SmallImageList = il

        If dt IsNot Nothing Then
            Dim cont As Integer = 0

            ' Below the root, a back item is added first with image index 0; its Tag has ID 0 and
            ' name "Atrás", which is how lvSelector_ItemActivate tells it apart.
            If ID_Padre <> 0 Then
                il.Images.Add(My.Resources.Atras)
                Dim lvi As New ListViewItem("Atrás", cont)
                lvi.Tag = New Galeria(0, "Atrás", ID_Padre, Nothing, 0)
                cont += 1


                lvSelector.Items.Add(lvi)
            End If

            il.Images.Add("0", My.Resources.Empty)

            ' Row values are read by position: 0 ID, 1 name, 3 image bytes, 4 the value stored in
            ' Restaurante.
            For Each dr As DataRow In dt.Rows
                Dim lvi As ListViewItem = Nothing
                ' Rows with image bytes get their own bitmap keyed by ID; rows without get the "0"
                ' placeholder and a Nothing image in their Tag.
                If CType(dr("Imagen"), Byte()).Length > 0 Then
                    Dim ms As New MemoryStream
                    ms.Write(dr.ItemArray(3), 0, CType(dr.ItemArray(3), Byte()).Length)
                    ms.Position = 0

                    il.Images.Add(dr.ItemArray(0).ToString, New Drawing.Bitmap(ms))
                    lvi = New ListViewItem(dr.ItemArray(1).ToString, dr.ItemArray(0).ToString)
                    lvi.Tag = New Galeria(CInt(dr.ItemArray(0)), dr.ItemArray(1).ToString, ID_Padre, CType(dr.ItemArray(3), Byte()), CInt(dr.ItemArray(4)))
                    cont += 1

                Else
                    lvi = New ListViewItem(dr.ItemArray(1).ToString, "0")
                    lvi.Tag = New Galeria(CInt(dr.ItemArray(0)), dr.ItemArray(1).ToString, ID_Padre, Nothing, CInt(dr.ItemArray(4)))
                End If

                lvSelector.Items.Add(lvi)
            Next
        End If


        Dim c As Integer = 0
        Dim ubicacion As String = String.Empty

        ' Stack.ToArray lists the top first, so Reverse puts the root first; a path root, A, B
        ' shows "Ubicación: Inicio > A > B".
        For Each level As Galeria In Breadcrumb.ToArray.Reverse
            If c > 0 Then
                ubicacion &= " > "
            End If
            ubicacion &= level.Nombre
            c += 1
        Next
        lblUbicacion.Text = String.Format("Ubicación: {0}", ubicacion)
    End Sub

    Private Sub lvSelector_ItemActivate(ByVal sender As Object, ByVal e As EventArgs) Handles lvSelector.ItemActivate
        If lvSelector.SelectedItems.Count = 1 Then
            ' The back item pops one level; any other item is pushed, so the next listing shows
            ' its children.
            If (CType(lvSelector.SelectedItems.Item(0).Tag, Galeria).Nombre = "Atrás") AndAlso (CType(lvSelector.SelectedItems.Item(0).Tag, Galeria).ID = 0) Then
                Breadcrumb.Pop()
            Else
                Breadcrumb.Push(CType(lvSelector.SelectedItems.Item(0).Tag, Galeria))
            End If

            ' The new top of the stack decides which level is listed.
            LoadGaleria(CType(Breadcrumb.Peek, Galeria).ID)

            txtName.Clear()
            pbImagen.Image = My.Resources.Empty
        End If
    End Sub

    Private Sub lvSelector_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lvSelector.SelectedIndexChanged

        If lvSelector.SelectedItems.Count = 1 Then
            Dim gal As Galeria = CType(lvSelector.SelectedItems.Item(0).Tag, Galeria)
            If gal.Imagen IsNot Nothing Then
                Dim ms As New MemoryStream
                ms.Write(gal.Imagen, 0, gal.Imagen.Length)
                ms.Position = 0

                pbImagen.Image = New Drawing.Bitmap(ms)
            Else
                pbImagen.Image = My.Resources.Empty
            End If

            ' Items whose Restaurante is 0, including the back item, cannot be saved or deleted,
            ' and lbAclaracion is shown for them.
            If gal.Restaurante = 0 Then
                btEliminar.Enabled = False
                btEliminar.Cursor = Cursors.No
                btnGuardar.Enabled = False
                btnGuardar.Cursor = Cursors.No

                lbAclaracion.Visible = True
            Else
                btEliminar.Enabled = True
                btEliminar.Cursor = Cursors.Hand
                btnGuardar.Enabled = True
                btnGuardar.Cursor = Cursors.Hand

                lbAclaracion.Visible = False
            End If
            gal = Nothing
        Else
            btEliminar.Enabled = False
            btEliminar.Cursor = Cursors.No
            btnGuardar.Enabled = False
            btnGuardar.Cursor = Cursors.No
            lbAclaracion.Visible = False

            txtName.Clear()
            pbImagen.Image = My.Resources.Empty
        End If
    End Sub

    ''' <summary>
    ''' The chosen picture is scaled to fill a white 250x250 square and centred, so its longer side
    ''' is cropped. In the landscape case alto holds the scaled width: 400x300 gives alto = 333, x =
    ''' CInt(-41.5) = -42, drawn 334x251.
    ''' </summary>
    Private Sub pbImagen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pbImagen.Click
        If ofdFileSelector.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        If ofdFileSelector.FileName <> String.Empty Then
            Dim ancho As Integer = -1
            Dim alto As Integer = -1
            Dim img_ = New Bitmap(ofdFileSelector.FileName)
            Dim img_new As New Bitmap(250, 250)
            Dim g As Drawing.Graphics = Drawing.Graphics.FromImage(img_new)
            g.Clear(Drawing.Color.White)

            Dim gdi = Drawing.Graphics.FromImage(img_new)
            If img_.Width > img_.Height Then
                ancho = 250
                ' The division gives a Double that is rounded into the Integer.
                alto = img_.Width * 250 / img_.Height

                ' Drawing one pixel wider and taller than the computed size covers the right and
                ' bottom edges.
                gdi.DrawImage(img_, CInt((250 - alto) / 2), 0, alto + 1, ancho + 1)
            Else
                alto = 250
                ' In the portrait or square case ancho holds the scaled height: 250x500 gives
                ' ancho = 500, drawn at y = -125 with size 251x501; a square picture is drawn at
                ' 0,0 as 251x251.
                ancho = img_.Height * 250 / img_.Width

                gdi.DrawImage(img_, 0, CInt((250 - ancho) / 2), alto + 1, ancho + 1)
            End If
            gdi.Dispose()
            g.Dispose()
            img_.Dispose()
            pbImagen.Image = img_new
        End If
    End Sub

    ''' <summary>
    ''' Same scaling as pbImagen_Click, applied to the preview for a new gallery.
    ''' </summary>
    Private Sub pbImagenNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pbImagenNew.Click
        If ofdFileSelector.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        If ofdFileSelector.FileName <> String.Empty Then
            Dim ancho As Integer = -1
            Dim alto As Integer = -1
            Dim img_ = New Bitmap(ofdFileSelector.FileName)
            Dim img_new As New Bitmap(250, 250)
            Dim g As Drawing.Graphics = Drawing.Graphics.FromImage(img_new)
            g.Clear(Drawing.Color.White)

            Dim gdi = Drawing.Graphics.FromImage(img_new)
            If img_.Width > img_.Height Then
                ancho = 250
                alto = img_.Width * 250 / img_.Height

                gdi.DrawImage(img_, CInt((250 - alto) / 2), 0, alto + 1, ancho + 1)
            Else
                alto = 250
                ancho = img_.Height * 250 / img_.Width

                gdi.DrawImage(img_, 0, CInt((250 - ancho) / 2), alto + 1, ancho + 1)
            End If
            gdi.Dispose()
            g.Dispose()
            img_.Dispose()
            pbImagenNew.Image = img_new
        End If
    End Sub

    ''' <summary>
    ''' Imports each file at the top of the chosen folder as a new gallery under the current level,
    ''' using the same 250x250 scaling and JPEG encoding. A cancelled dialog leaves SelectedPath
    ''' empty, so nothing is imported.
    ''' </summary>
    Private Sub BotonAzul1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BotonAzul1.Click
        fo = New FolderBrowserDialog
        fo.ShowNewFolderButton = False
        fo.ShowDialog()

        If fo.SelectedPath <> String.Empty Then
            For Each fichero As String In IO.Directory.GetFiles(fo.SelectedPath)
                Dim ancho As Integer = -1
                Dim alto As Integer = -1

                Dim pb As New PictureBox

                ' Files ending in "psd", in any case, are skipped, and so is any other file that
                ' does not open as a bitmap.
                If Not fichero.EndsWith("psd", StringComparison.OrdinalIgnoreCase) Then
                    Dim img_ As Bitmap = Nothing
                    Try
                        img_ = New Bitmap(fichero)
                    Catch ex As ArgumentException
                        Continue For
                    End Try
                    Dim img_new As New Bitmap(250, 250)
                    Dim g As Drawing.Graphics = Drawing.Graphics.FromImage(img_new)
                    g.Clear(Drawing.Color.White)

                    Dim gdi = Drawing.Graphics.FromImage(img_new)
                    If img_.Width > img_.Height Then
                        ancho = 250
                        alto = img_.Width * 250 / img_.Height

                        gdi.DrawImage(img_, CInt((250 - alto) / 2), 0, alto + 1, ancho + 1)
                    Else
                        alto = 250
                        ancho = img_.Height * 250 / img_.Width

                        gdi.DrawImage(img_, 0, CInt((250 - ancho) / 2), alto + 1, ancho + 1)
                    End If
                    gdi.Dispose()
                    g.Dispose()
                    img_.Dispose()
                    pb.Image = img_new


                    Dim ms As New MemoryStream

                    If pb.Image IsNot Nothing Then
                        pb.Image.Save(ms, Imaging.ImageFormat.Jpeg)
                    End If

                    Dim nombreFichero As String = IO.Path.GetFileName(fichero)
                    ' The name is the file name up to its last dot, so "playa.final.jpg" becomes
                    ' "playa.final".
                    db.InsertGaleria(nombreFichero.Substring(0, nombreFichero.LastIndexOf(".")), CType(Breadcrumb.Peek, Galeria).ID, ms.ToArray)

                End If
            Next

            ' The list is reloaded once, after all files are inserted.
            LoadGaleria(CType(Breadcrumb.Peek, Galeria).ID)
        End If
    End Sub


    Private Sub btEliminar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btEliminar.Click
        If lvSelector.SelectedItems.Count = 1 Then
            If MessageBox.Show("¿Seguro que desea eliminar el elemento seleccionado?", "Confirmación de borrado", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' The selected gallery is deleted by ID after confirmation, and the current level
                ' is listed again.
                db.DeleteGaleria(CType(lvSelector.SelectedItems.Item(0).Tag, Galeria).ID)
                LoadGaleria(CType(Breadcrumb.Peek, Galeria).ID)
            End If
        End If
    End Sub

    Private Sub btnGuardar_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles btnGuardar.Click
        If lvSelector.SelectedItems.Count = 1 Then
            ' Only runs with a non-empty name; the picture shown at the time, placeholder
            ' included, is encoded as JPEG and stored.
            If Not String.IsNullOrEmpty(txtName.Text) Then
                Dim ms As New MemoryStream

                If pbImagen.Image IsNot Nothing Then
                    pbImagen.Image.Save(ms, Imaging.ImageFormat.Jpeg)
                End If

                ' The parent sent is the current level, so an update keeps the gallery where it is
                ' listed.
                db.UpdateGaleria(CType(lvSelector.SelectedItems.Item(0).Tag, Galeria).ID, CType(Breadcrumb.Peek, Galeria).ID, txtName.Text, ms.ToArray)

                LoadGaleria(CType(Breadcrumb.Peek, Galeria).ID)

                txtName.Clear()
                pbImagen.Image = My.Resources.Empty
            End If
        Else
            MessageBox.Show("Debe seleccionar un elemento", "No hay elemento seleccionado", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Creates a gallery under the current level from the new-item name and preview; nothing
    ''' happens if the name is empty.
    ''' </summary>
    Private Sub btnInsertar_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsertar.Click
        If Not String.IsNullOrEmpty(txtNameNew.Text) Then
            Dim ms As New MemoryStream

            If pbImagenNew.Image IsNot Nothing Then
                pbImagenNew.Image.Save(ms, Imaging.ImageFormat.Jpeg)
            End If

            db.InsertGaleria(txtNameNew.Text, CType(Breadcrumb.Peek, Galeria).ID, ms.ToArray)

            LoadGaleria(CType(Breadcrumb.Peek, Galeria).ID)

            txtNameNew.Clear()
            pbImagenNew.Image = My.Resources.Empty
        End If
    End Sub

End Class
