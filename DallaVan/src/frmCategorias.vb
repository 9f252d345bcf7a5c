' Lets the user browse a tree of categories level by level in a ListView, and add, rename,
' re-picture or delete the categories of the current level through the db object. A Stack of
' Categoria objects holds the path from the root, and the ID on its top is always the parent whose
' children LoadCategorias lists. Every insert, update and delete reloads that level afterwards.
' Each item's Tag carries its row as a Categoria, so selecting an item fills the edit name box and
' picture. Pictures from disk or from the gallery form are cropped to a 250 by 250 square and
' saved as JPEG bytes.
Imports System.IO

Public Class frmCategorias

    ''' <summary>
    ''' Shared by all three image views of lvSelector and rebuilt on every load; keys are category
    ''' IDs as strings, plus key "0" for the blank tile.
    ''' </summary>
    Private il As New ImageList
    ''' <summary>
    ''' Path of Categoria objects from the root "Inicio" (ID 0) down to the level on screen. The
    ''' root is never popped, because the root level shows no back tile.
    ''' </summary>
    Private Breadcrumb As New Stack
    ''' <summary>
    ''' Placeholder for "no picture". The save code compares by reference against this instance, so
    ''' every reset assigns this same field rather than a fresh image.
    ''' </summary>
    Private imgVacia As Image = My.Resources.Empty

    Private Sub frmCategorias_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        il.ColorDepth = ColorDepth.Depth32Bit
        il.Images.Add("0", My.Resources.Empty)
        pbImagen.Image = imgVacia
        pbImagenNew.Image = imgVacia

        ' The root entry has ID 0, so the first load lists top-level categories and the location
        ' label starts with "Inicio".
        Breadcrumb.Push(New Categoria(0, "Inicio", -1, Nothing, 0))
        LoadCategorias()
    End Sub

    Private Sub LoadCategorias(Optional ID_Padre As Integer = 0)
        ' Rows for the children of ID_Padre, where 0 means the top level; a Nothing result leaves
        ' the list empty.
        Dim dt As DataTable = db.GetCategorias(ID_Padre)
        lvSelector.Items.Clear()

        ' Clearing also drops the "0" blank key, which is added back after the loop.
        il.Images.Clear()
        il.ImageSize = New Size(80, 80)
        lvSelector.StateImageList = il
        lvSelector.LargeImageList = il
        lvSelector.SmallImageList = il

        If dt IsNot Nothing Then
            Dim I As Integer = 0

            ' Below the root, a back tile comes first and uses image index 0, the arrow just
            ' added. Its Categoria has ID 0 and the name "Atrás", which is how ItemActivate
            ' recognises it.
            If ID_Padre <> 0 Then
                il.Images.Add(My.Resources.Atras)
                Dim lvButtonIsle As New ListViewItem("Atrás", I)
                lvButtonIsle.Tag = New Categoria(0, "Atrás", ID_Padre, Nothing, 0)
                I += 1
                lvSelector.Items.Add(lvButtonIsle)
            End If

            For Each dr As DataRow In dt.Rows
                Dim lvi As ListViewItem = Nothing

                ' Rows with a non-empty picture get their own ImageList entry keyed by the
                ' category ID, and the item refers to it by that key. Rows with zero bytes refer
                ' to key "0" instead.
                If DirectCast(dr("Imagen"), Byte()).Length > 0 Then
                    Dim str As New MemoryStream()
                    str.Write(DirectCast(dr.ItemArray(3), Byte()), 0, DirectCast(dr.ItemArray(3), Byte()).Length)
                    ' Rewinds so Bitmap reads the bytes from the start rather than from the end,
                    ' where Write left the position.
                    str.Position = 0
                    il.Images.Add(dr.ItemArray(0).ToString(), New Bitmap(str))

                    lvi = New ListViewItem(dr.ItemArray(1).ToString(), dr.ItemArray(0).ToString())
                    lvi.Tag = New Categoria(CInt(dr.ItemArray(0)), dr.ItemArray(1).ToString(), ID_Padre, DirectCast(dr.ItemArray(3), Byte()), 0)

                    I += 1
                Else
                    lvi = New ListViewItem(dr.ItemArray(1).ToString(), "0")
                    lvi.Tag = New Categoria(CInt(dr.ItemArray(0)), dr.ItemArray(1).ToString(), ID_Padre, Nothing, 0)
                End If
                lvSelector.Items.Add(lvi)
            Next
        End If
        ' Items created above with key "0" are resolved by key, so adding the blank image here
        ' lets them show it.
        il.Images.Add("0", My.Resources.Empty)

        ' Carga la ruta en la etiqueta ubicación
        Dim c As Integer = 0
        Dim s As String = String.Empty
        ' ToArray gives the stack top-first, so reversing yields root-first; for example, a path
        ' of Inicio, Bebidas and Vinos becomes "Inicio > Bebidas > Vinos".
        For Each v As Categoria In Breadcrumb.ToArray.Reverse()
            If c > 0 Then
                s &= " > "
            End If
            s &= v.Nombre
            c += 1
        Next

        Me.lblUbicacion.Text = String.Format("Ubicación: {0}", s)
    End Sub

    Private Sub lvSelector_ItemActivate(sender As System.Object, e As System.EventArgs) Handles lvSelector.ItemActivate
        If lvSelector.SelectedItems.Count = 1 Then
            ' The back tile pops one level; any other item is pushed and becomes the new parent.
            ' Either way, Peek then gives the ID of the level to list.
            If DirectCast(lvSelector.SelectedItems(0).Tag, Categoria).Nombre = "Atrás" AndAlso DirectCast(lvSelector.SelectedItems(0).Tag, Categoria).ID = 0 Then
                Breadcrumb.Pop()
            Else
                Breadcrumb.Push(CType(lvSelector.SelectedItems(0).Tag, Categoria))
            End If
            LoadCategorias(CType(Breadcrumb.Peek(), Categoria).ID)
            ' The reload removes the selection, so the edit fields are reset.
            txtName.Clear()
            pbImagen.Image = imgVacia
        End If
    End Sub

    Private Sub lvSelector_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lvSelector.SelectedIndexChanged

        If lvSelector.SelectedItems.Count = 1 Then
            Dim c As Categoria = DirectCast(lvSelector.SelectedItems(0).Tag, Categoria)

            ' Decodes the tag's stored bytes for display; categories loaded without a picture
            ' carry Nothing here.
            If c.Imagen IsNot Nothing Then
                Dim str As New MemoryStream()
                str.Write(c.Imagen, 0, c.Imagen.Length)
                str.Position = 0
                pbImagen.Image = New Bitmap(str)
            Else
                pbImagen.Image = imgVacia
            End If
            txtName.Text = c.Nombre

            c = Nothing
        Else
            txtName.Clear()
            pbImagen.Image = imgVacia
        End If
    End Sub

    Private Sub btnInsertar_Click(sender As System.Object, e As System.EventArgs) Handles btnInsertar.Click
        If Not String.IsNullOrEmpty(txtNameNew.Text) Then
            Dim m As New MemoryStream()
            ' Reference check against imgVacia, so the placeholder itself is never encoded.
            If pbImagenNew.Image IsNot Nothing AndAlso pbImagenNew.Image IsNot imgVacia Then
                pbImagenNew.Image.Save(m, System.Drawing.Imaging.ImageFormat.Jpeg)
            End If

            ' The new category goes under the level on top of the breadcrumb. When there is no
            ' image, ToArray returns an empty array, which is later shown as the default tile.
            db.InsertCategoria(txtNameNew.Text, DirectCast(Breadcrumb.Peek, Categoria).ID, m.ToArray())
            LoadCategorias(CType(Breadcrumb.Peek(), Categoria).ID)
            txtNameNew.Clear()
            pbImagenNew.Image = imgVacia
        End If
    End Sub

    Private Sub btnGuardar_Click(sender As System.Object, e As System.EventArgs) Handles btnGuardar.Click

        If lvSelector.SelectedItems.Count = 1 Then
            If Not String.IsNullOrEmpty(txtName.Text) Then
                Dim m As New MemoryStream()
                ' Same rule as insert. A category shown with the placeholder is saved with an
                ' empty array, and a kept picture is encoded again as JPEG.
                If pbImagen.Image IsNot Nothing AndAlso pbImagen.Image IsNot imgVacia Then
                    pbImagen.Image.Save(m, System.Drawing.Imaging.ImageFormat.Jpeg)
                End If

                ' Passes the selected item's ID together with the current level as its parent, so
                ' the category stays at the level on screen.
                db.UpdateCategoria(DirectCast(lvSelector.SelectedItems(0).Tag, Categoria).ID, DirectCast(Breadcrumb.Peek, Categoria).ID, txtName.Text, m.ToArray())
                LoadCategorias(CType(Breadcrumb.Peek(), Categoria).ID)
                txtName.Clear()
                pbImagen.Image = imgVacia
            End If
        Else
            MessageBox.Show("Debe seleccionar una categoría", "No hay categoría seleccionada", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
    End Sub

#Region "Edición de imagen de categoría seleccionada"

    Private Sub pbImagen_Click(sender As System.Object, e As System.EventArgs) Handles pbImagen.Click
        ' Opens the edit menu just below the cursor; its items load a picture from disk or from
        ' the gallery into pbImagen.
        cmsMenu.Show(MousePosition.X, MousePosition.Y + 22)
    End Sub

    Private Sub EditarDesdeDisco()
        ' Cancelling the dialog leaves the current picture untouched.
        If ofdFileSelector.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        If ofdFileSelector.FileName <> String.Empty Then
            Dim auxW As Integer = -1
            Dim auxH As Integer = -1

            Dim img As New Bitmap(ofdFileSelector.FileName)
            Dim imgDest As New Bitmap(250, 250)
            Dim g As Graphics = Graphics.FromImage(imgDest)
            g.Clear(Color.White)

            Dim ga As Graphics = Graphics.FromImage(imgDest)

            ' Scales so the shorter side becomes 250 and centres the longer one, cropping the
            ' overflow. For a 500x300 image, auxW = 500*250/300, rounded to 417, and x =
            ' (250-417)\2 = -83, so about 83 pixels are cut from each side. A square image takes
            ' the Else branch at exactly 250 by 250.
            If img.Width > img.Height Then
                auxH = 250
                auxW = img.Width * 250 / img.Height
                ga.DrawImage(img, (250 - auxW) \ 2, 0, auxW + 1, auxH + 1)
            Else
                auxW = 250
                auxH = img.Height * 250 / img.Width
                ga.DrawImage(img, 0, (250 - auxH) \ 2, auxW + 1, auxH + 1)
            End If
            ' Disposing the source Bitmap releases the file it was loaded from.
            ga.Dispose()
            g.Dispose()
            img.Dispose()
            pbImagen.Image = imgDest
        End If
    End Sub

    ''' <summary>
    ''' Same crop as EditarDesdeDisco, but the result goes to the picture for the new category.
    ''' </summary>
    Private Sub InsertarDesdeDisco()
        If ofdFileSelector.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        If ofdFileSelector.FileName <> String.Empty Then
            Dim auxW As Integer = -1
            Dim auxH As Integer = -1

            Dim img As New Bitmap(ofdFileSelector.FileName)
            Dim imgDest As New Bitmap(250, 250)
            Dim g As Graphics = Graphics.FromImage(imgDest)
            g.Clear(Color.White)

            Dim ga As Graphics = Graphics.FromImage(imgDest)

            If img.Width > img.Height Then
                auxH = 250
                auxW = img.Width * 250 / img.Height
                ga.DrawImage(img, (250 - auxW) \ 2, 0, auxW + 1, auxH + 1)
            Else
                auxW = 250
                auxH = img.Height * 250 / img.Width
                ga.DrawImage(img, 0, (250 - auxH) \ 2, auxW + 1, auxH + 1)
            End If
            ga.Dispose()
            g.Dispose()
            img.Dispose()
            pbImagenNew.Image = imgDest
        End If
    End Sub

    Private Sub pbImagenNew_Click(sender As System.Object, e As System.EventArgs) Handles pbImagenNew.Click
        ' Opens the menu for the new category's picture, which leads to InsertarDesdeDisco or
        ' InsertarDesdeGaleria.
        cmsMenu2.Show(MousePosition.X, MousePosition.Y + 22)
    End Sub

    Private Sub btnBorrar_Click(sender As System.Object, e As System.EventArgs) Handles btnBorrar.Click
        If lvSelector.SelectedItems.Count = 1 Then
            If MessageBox.Show("¿Seguro que desea eliminar la categoría seleccionada?", "Confirmación de borrado", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Deletes by the selected tag's ID, then reloads the current level.
                db.DeleteCategoria(DirectCast(lvSelector.SelectedItems(0).Tag, Categoria).ID)
                LoadCategorias(CType(Breadcrumb.Peek(), Categoria).ID)
            End If
        End If
    End Sub

    Private Sub tsmDiscoDuro_Click(sender As System.Object, e As System.EventArgs) Handles tsmDiscoDuro.Click
        EditarDesdeDisco()
    End Sub

    Private Sub tsmDiscoDuro2_Click(sender As System.Object, e As System.EventArgs) Handles tsmDiscoDuro2.Click
        InsertarDesdeDisco()
    End Sub

    Private Sub InsertarDesdeGaleria()
        ' The gallery choice comes back in the form's Tag. If that is not a Galeria, the picture
        ' is left unchanged; the form is disposed either way.
        Dim f As Form = modGlobal.NewForm(Me, Formulario.frmGaleriaShow, 0, 0, 0, Nothing, Nothing, "", "", Nothing, Decimal.Zero, False, 1, 0, False, "", "")
        If f.Tag IsNot Nothing AndAlso TypeOf (f.Tag) Is Galeria Then
            Dim str As New MemoryStream()
            str.Write(DirectCast(f.Tag, Galeria).Imagen, 0, DirectCast(f.Tag, Galeria).Imagen.Length)
            ' Rewinds the stream before decoding, as in LoadCategorias.
            str.Position = 0

            Dim auxW As Integer = -1
            Dim auxH As Integer = -1

            Dim img As New Bitmap(str)
            Dim imgDest As New Bitmap(250, 250)
            Dim g As Graphics = Graphics.FromImage(imgDest)
            g.Clear(Color.White)

            Dim ga As Graphics = Graphics.FromImage(imgDest)

            ' Same crop to a 250 by 250 square as the disk loaders.
            If img.Width > img.Height Then
                auxH = 250
                auxW = img.Width * 250 / img.Height
                ga.DrawImage(img, (250 - auxW) \ 2, 0, auxW + 1, auxH + 1)
            Else
                auxW = 250
                auxH = img.Height * 250 / img.Width
                ga.DrawImage(img, 0, (250 - auxH) \ 2, auxW + 1, auxH + 1)
            End If
            ga.Dispose()
            g.Dispose()
            img.Dispose()
            pbImagenNew.Image = imgDest
        End If
        f.Dispose()
    End Sub

    Private Sub EditarDesdeGaleria()
        ' Same as InsertarDesdeGaleria, but sets the picture of the selected category in pbImagen.
        Dim f As Form = modGlobal.NewForm(Me, Formulario.frmGaleriaShow, 0, 0, 0, Nothing, Nothing, "", "", Nothing, Decimal.Zero, False, 1, 0, False, "", "")
        If f.Tag IsNot Nothing AndAlso TypeOf (f.Tag) Is Galeria Then
            Dim str As New MemoryStream()
            str.Write(DirectCast(f.Tag, Galeria).Imagen, 0, DirectCast(f.Tag, Galeria).Imagen.Length)
            str.Position = 0

            Dim auxW As Integer = -1
            Dim auxH As Integer = -1

            Dim img As New Bitmap(str)
            Dim imgDest As New Bitmap(250, 250)
            Dim g As Graphics = Graphics.FromImage(imgDest)
            g.Clear(Color.White)

            Dim ga As Graphics = Graphics.FromImage(imgDest)

            If img.Width > img.Height Then
                auxH = 250
                auxW = img.Width * 250 / img.Height
                ga.DrawImage(img, (250 - auxW) \ 2, 0, auxW + 1, auxH + 1)
            Else
                auxW = 250
                auxH = img.Height * 250 / img.Width
                ga.DrawImage(img, 0, (250 - auxH) \ 2, auxW + 1, auxH + 1)
            End If
            ga.Dispose()
            g.Dispose()
            img.Dispose()
            pbImagen.Image = imgDest
        End If
        f.Dispose()
    End Sub

    Private Sub tsmGaleria_Click(sender As System.Object, e As System.EventArgs) Handles tsmGaleria.Click
        EditarDesdeGaleria()
    End Sub

    Private Sub tsmGaleria2_Click(sender As System.Object, e As System.EventArgs) Handles tsmGaleria2.Click
        InsertarDesdeGaleria()
    End Sub
#End Region
End Class
