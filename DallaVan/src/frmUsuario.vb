Imports MisControles
Imports System.IO
Public Class frmUsuario
    ''' <summary>
    ''' Zero means the form is creating a new user. btnGuardar_Click inserts when it is zero and
    ''' updates otherwise, and stores the new id here after the first insert.
    ''' </summary>
    Private _id As Integer = 0
    ''' <summary>
    ''' Cache from restaurant id to that restaurant's TPVs (TPV id to name), filled lazily by
    ''' chkRestaurantes_ItemCheck so each restaurant's TPVs are queried at most once per form.
    ''' </summary>
    Dim TPVsRestaurante As New Dictionary(Of Integer, Dictionary(Of Integer, String))
    ''' <summary>
    ''' TPV ids already assigned to the edited user, used to pre-check TPV items when their
    ''' restaurant is checked.
    ''' </summary>
    Dim TPVsActivos As New List(Of Integer)
    ''' <summary>
    ''' Restaurant id of each assigned TPV row, so it can hold repeats. Only Contains is used on it,
    ''' to pre-check restaurants.
    ''' </summary>
    Dim RestaurantesActivos As New List(Of Integer)
    Public Sub New(Optional ByVal id As Integer = 0)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _id = id

        ' An existing user is loaded from the first row of GetUsuario, so an id with no row fails
        ' at Rows(0).
        If id > 0 Then
            Dim datosEmpleado = db.GetUsuario(id)

            txtNombre.Text = datosEmpleado.Rows(0).Item("Nombre").ToString
            txtTelefono.Text = datosEmpleado.Rows(0).Item("Telefono").ToString
            txtPassword.Text = datosEmpleado.Rows(0).Item("Password").ToString


            ' The photo column holds raw image bytes; a null value leaves the picture box empty.
            If Not TypeOf datosEmpleado.Rows(0).Item("Foto") Is DBNull Then

                Dim ImageAsByte() As Byte = CType(datosEmpleado.Rows(0).Item("Foto"), Byte())
                Dim ms As New MemoryStream(ImageAsByte)
                pbFoto.Image = Image.FromStream(ms)

            End If

            Dim dtPermisos = db.GetPermisosUsuario(id)

            For Each permiso As DataRow In dtPermisos.Rows
                ' The permission list depends on the logged-in user. IDs of 6666 or more see every
                ' permission. Users without UsuariosLimitado lose the two superior-user entries.
                ' Users with it also lose the five further entries named below.
                If UsuarioLogueado.ID >= 6666 Then
                    ' An item starts checked when the row's idUsuario column holds a number,
                    ' meaning the permission is linked to this user.
                    cklPermisos.Items.Add(New Permiso(CInt(permiso("id")), permiso("Nombre").ToString), IsNumeric(permiso("idUsuario")))
                Else
                    If Not CompruebaPermisos(Permisos.UsuariosLimitado, False) Then
                        If permiso("Nombre").ToString <> "Usuario Superior" AndAlso permiso("Nombre").ToString <> "Ver Usuarios Superiores" Then
                            cklPermisos.Items.Add(New Permiso(CInt(permiso("id")), permiso("Nombre").ToString), IsNumeric(permiso("idUsuario")))
                        End If
                    Else
                        If permiso("Nombre").ToString <> "Empresa" AndAlso permiso("Nombre").ToString <> "Mibelor" _
                          AndAlso permiso("Nombre").ToString <> "TPVs" AndAlso permiso("Nombre").ToString <> "Usuarios" _
                          AndAlso permiso("Nombre").ToString <> "Zonas" AndAlso permiso("Nombre").ToString <> "Usuario Superior" _
                          AndAlso permiso("Nombre").ToString <> "Ver Usuarios Superiores" Then
                            cklPermisos.Items.Add(New Permiso(CInt(permiso("id")), permiso("Nombre").ToString), IsNumeric(permiso("idUsuario")))
                        End If
                    End If
                End If

            Next

            Dim TPVsUsuario As DataTable = db.GetTPVsUsuario(id)

            ' These lists must be filled before the restaurant loop below, which reads
            ' RestaurantesActivos to pre-check restaurants.
            For Each TPV As DataRow In TPVsUsuario.Rows
                TPVsActivos.Add(CInt(TPV("idTPV")))
                RestaurantesActivos.Add(CInt(TPV("idRestaurante")))
            Next

        Else
            ' A new user gets the same filtering as above, but every permission starts unchecked.
            Dim dtPermisos = db.GetPermisos


            For Each permiso As DataRow In dtPermisos.Rows
                If UsuarioLogueado.ID >= 6666 Then
                    cklPermisos.Items.Add(New Permiso(CInt(permiso("id")), permiso("Nombre").ToString), False)
                Else
                    If Not CompruebaPermisos(Permisos.UsuariosLimitado, False) Then
                        If permiso("Nombre").ToString <> "Usuario Superior" AndAlso permiso("Nombre").ToString <> "Ver Usuarios Superiores" Then
                            cklPermisos.Items.Add(New Permiso(CInt(permiso("id")), permiso("Nombre").ToString), False)
                        End If
                    Else
                        If permiso("Nombre").ToString <> "Empresa" AndAlso permiso("Nombre").ToString <> "Mibelor" _
                        AndAlso permiso("Nombre").ToString <> "TPVs" AndAlso permiso("Nombre").ToString <> "Usuarios" _
                        AndAlso permiso("Nombre").ToString <> "Zonas" AndAlso permiso("Nombre").ToString <> "Usuario Superior" _
                        AndAlso permiso("Nombre").ToString <> "Ver Usuarios Superiores" Then
                            cklPermisos.Items.Add(New Permiso(CInt(permiso("id")), permiso("Nombre").ToString), False)
                        End If
                    End If
                End If

            Next

        End If

        Dim dtRestaurantes = db.GetRestaurantes

        For Each Restaurante As DataRow In dtRestaurantes.Rows
            ' Rows with a null id are skipped, since CInt fails on DBNull.
            If Not IsDBNull(Restaurante("id")) Then
                chkRestaurantes.Items.Add(New ComboItem(CInt(Restaurante("id")), Restaurante("Nombre").ToString, ""), RestaurantesActivos.Contains(CInt(Restaurante("id"))))
            End If
        Next
        chkRestaurantes.Refresh()

        ' Without restaurants no TPVs can be shown, so the user is warned but the form stays open.
        If chkRestaurantes.Items.Count = 0 Then
            MessageBox.Show("Todavía no ha configurado ningún restaurante", "No hay restaurantes configurados", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub pbFoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbFoto.Click

        If ofdFoto.ShowDialog() = DialogResult.OK AndAlso ofdFoto.FileName <> String.Empty Then
            Dim bmp As Bitmap
            Dim ancho = -1
            Dim alto = -1

            ' The image is scaled so its shorter side becomes 250 and is centred on a white
            ' 250x250 canvas, cropping the longer side. Example: a 500x250 image gives ancho 500,
            ' drawn at x = (250-500)/2 = -125, so 125 pixels are cut from each side.
            bmp = New Bitmap(ofdFoto.FileName)

            Dim fondo As New Bitmap(250, 250)

            Dim FondoGr As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(fondo)

            FondoGr.Clear(Color.White)

            Dim g As Graphics = System.Drawing.Graphics.FromImage(fondo)

            If bmp.Width > bmp.Height Then
                alto = 250
                ancho = CInt((bmp.Width * 250) / bmp.Height)
                g.DrawImage(bmp, CInt((250 - ancho) / 2), 0, ancho + 1, alto + 1)
            Else
                ancho = 250
                alto = CInt((bmp.Height * 250) / bmp.Width)
                g.DrawImage(bmp, 0, CInt((250 - alto) / 2), ancho + 1, alto + 1)
            End If

            ' Disposing the source bitmap releases the file opened by New Bitmap; only the canvas
            ' is kept as the photo.
            g.Dispose()
            FondoGr.Dispose()
            bmp.Dispose()

            pbFoto.Image = fondo

        End If

    End Sub

    ''' <summary>
    ''' ItemCheck fires before the state changes, so e.NewValue, not the item's current state, tells
    ''' whether the restaurant is being checked or unchecked.
    ''' </summary>
    Private Sub chkRestaurantes_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chkRestaurantes.ItemCheck

        ' On the first toggle of a restaurant, its TPVs are fetched and cached by restaurant id.
        If Not TPVsRestaurante.ContainsKey(DirectCast(DirectCast(sender, CheckList).Items(e.Index), ComboItem).id) Then
            Dim dtTPVsZonas = db.GetTPVsConZona(DirectCast(DirectCast(sender, CheckList).Items(e.Index), ComboItem).id)

            Dim dictTPVs As New Dictionary(Of Integer, String)

            For Each TPV As DataRow In dtTPVsZonas.Rows
                dictTPVs.Add(CInt(TPV("id")), TPV("TPV").ToString)
            Next
            TPVsRestaurante(DirectCast(DirectCast(sender, CheckList).Items(e.Index), ComboItem).id) = dictTPVs

            ' The empty dictionary is still cached, so this warning appears only once per
            ' restaurant.
            If dtTPVsZonas.Rows.Count = 0 Then
                MessageBox.Show("Todavía no ha configurado los TPVs y Zonas de este restaurante", "Complete la instalación", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        ' Checking adds the restaurant's TPVs to chkTPVs, pre-checked when they are assigned to
        ' the user. Unchecking removes the chkTPVs items whose id belongs to this restaurant.
        If e.NewValue = CheckState.Checked Then
            For Each TPV As KeyValuePair(Of Integer, String) In TPVsRestaurante(DirectCast(DirectCast(sender, CheckList).Items(e.Index), ComboItem).id)
                chkTPVs.Items.Add(New ComboItem(TPV.Key, TPV.Value, ""), TPVsActivos.Contains(TPV.Key))
            Next
        Else
            For Each TPV As KeyValuePair(Of Integer, String) In TPVsRestaurante(DirectCast(DirectCast(sender, CheckList).Items(e.Index), ComboItem).id)
                ' Matching indices are collected first and removed afterwards, so the Items
                ' collection is not changed while it is being scanned.
                Dim idsBorrar As New List(Of Integer)
                For i = 0 To chkTPVs.Items.Count - 1
                    If DirectCast(chkTPVs.Items(i), ComboItem).id = TPV.Key Then idsBorrar.Add(i)

                Next
                For Each i As Integer In idsBorrar
                    chkTPVs.Items.RemoveAt(i)
                Next
            Next
        End If
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click

        'guardar foto
        Dim ms As New MemoryStream()
        If Not pbFoto.Image Is Nothing Then
            pbFoto.Image.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
        End If

        If _id = 0 Then
            ' Name and password must pass their controls' validation; the telephone is not
            ' checked.
            If txtNombre.IsValid And txtPassword.IsValid Then

                ' The returned value is used as the new user's id for the permission and TPV rows
                ' below.
                Dim resultadoInsert = db.InsertUsuario(txtNombre.Text, txtTelefono.Text, txtPassword.Text, ms.ToArray)

                ' Only checked items are stored. TPVs of unchecked restaurants are no longer in
                ' chkTPVs, so they are not saved.
                For Each permiso As Permiso In cklPermisos.CheckedItems
                    db.InsertPermisosUsuario(resultadoInsert, permiso.ID)
                Next

                For Each TPV As ComboItem In chkTPVs.CheckedItems
                    db.InsertTPVUsuario(resultadoInsert, TPV.id)
                Next


                MessageBox.Show("Los datos han sido actualizados correctamente", "LanreTec", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' From here on, saving again updates this user instead of inserting a duplicate.
                _id = resultadoInsert
            Else
                MessageBox.Show("Por favor, rellene los campos obligatorios", "LanreTec", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            If txtNombre.IsValid And txtPassword.IsValid Then
                db.UpdateUsuario(_id, txtNombre.Text, txtTelefono.Text, txtPassword.Text, ms.ToArray)

                ' Permissions and TPVs are deleted and then reinserted from the checked items, so
                ' anything unchecked in the form is removed from the database.
                db.DeletePermisosUsuario(_id)
                For Each permiso As Permiso In cklPermisos.CheckedItems
                    db.InsertPermisosUsuario(_id, permiso.ID)
                Next
                db.DeleteTPVsUsuario(_id)
                For Each TPV As ComboItem In chkTPVs.CheckedItems
                    db.InsertTPVUsuario(_id, TPV.id)
                Next

                MessageBox.Show("Los datos han sido actualizados correctamente", "LanreTec", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Por favor, rellene los campos obligatorios", "LanreTec", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
End Class
