''' <summary>
''' Browses a tree of galleries from db, showing one level at a time as 80×80 icons in a list view.
''' A stack of Galeria objects holds the navigation path. Its top gives the ID whose children
''' LoadGalerias shows, and its contents, root first, make up the location label. Activating an item
''' pushes it, or pops for the back entry. Selecting a gallery returns it through the form's Tag and
''' closes the form.
''' </summary>
Public Class frmGaleriaShow
    Private il As New ImageList
    Private Breadcrumb As New Stack

    Public Sub New()
        InitializeComponent()

        il.ColorDepth = ColorDepth.Depth32Bit
        il.Images.Add("0", My.Resources.Empty)

        ' The root entry with ID 0 seeds the stack so the first load and the location label start
        ' from the top level.
        Breadcrumb.Push(New Galeria(0, "Inicio", -1, Nothing, 0))

        LoadGalerias(0)
    End Sub

    Private Sub frmGaleriaShow_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        Me.lvSelector.Refresh()
    End Sub

    Private Sub LoadGalerias(Optional ByVal ID_Padre As Integer = 0)
        Dim dtReg As DataTable = db.GetGalerias(ID_Padre)
        Dim lvTMP As ListViewItem

        Me.lvSelector.Items.Clear()
        ' Clearing also drops the placeholder image, so key "0" is added again for rows without a
        ' picture.
        il.Images.Clear()
        il.Images.Add("0", My.Resources.Empty)

        Me.il.ImageSize = New Size(80, 80)
        Me.lvSelector.StateImageList = il
        Me.lvSelector.LargeImageList = il
        Me.lvSelector.SmallImageList = il

        If (Not dtReg Is Nothing) Then
            Dim ix As Integer = il.Images.Count
            ' A back item appears only below the top level; its Tag has ID 0 and name "Atrás", the
            ' pair ItemActivate checks to pop the stack.
            If ID_Padre <> 0 Then
                il.Images.Add(My.Resources.Resources.Atras)

                lvTMP = New ListViewItem("Atrás", ix)
                lvTMP.Tag = New Galeria(0, "Atrás", ID_Padre, Nothing, 0)
                ix += 1

                Me.lvSelector.Items.Add(lvTMP)
            End If
            For Each row As DataRow In dtReg.Rows
                lvTMP = Nothing

                ' A row with image bytes gets its picture stored under its own ID as key, and its
                ' item points to that key.
                If CType(row.Item("Imagen"), Byte()).Length > 0 Then
                    'añadimos el ListViewItem como element del listview
                    Dim ms As New IO.MemoryStream
                    ms.Write(CType(row.ItemArray(3), Byte()), 0, CType(row.ItemArray(3), Byte()).Length)
                    ' The stream is rewound so Bitmap reads the image from its first byte.
                    ms.Position = 0

                    'Añadimos la imagen del producto a la lista de imagenes
                    il.Images.Add(row.ItemArray(0).ToString(), New Bitmap(ms))

                    lvTMP = New ListViewItem(row.ItemArray(1).ToString(), row.ItemArray(0).ToString)
                    lvTMP.Tag = New Galeria(CInt(row.ItemArray(0)), row.ItemArray(1).ToString, ID_Padre, CType(row.ItemArray(3), Byte()), CInt(row.ItemArray(4)))
                    ix += 1
                Else
                    lvTMP = New ListViewItem(row.ItemArray(1).ToString, "0")
                    lvTMP.Tag = New Galeria(CInt(row.ItemArray(0)), row.ItemArray(1).ToString, ID_Padre, Nothing, CInt(row.ItemArray(4)))
                End If

                Me.lvSelector.Items.Add(lvTMP)
            Next
        End If

        Dim i As Integer = 0
        Dim Path As String = String.Empty
        ' ToArray lists the top first, so Reverse puts the root first: a stack Inicio, A, B yields
        ' "Inicio > A > B".
        For Each gal As Galeria In Breadcrumb.ToArray.Reverse
            If i > 0 Then Path += " > "
            Path += gal.Nombre
            i += 1
        Next

        Me.lblUbicacion.Text = String.Format("Ubicación: {0}", Path)
    End Sub

    Private Sub lvSelector_ItemActivate(sender As System.Object, e As System.EventArgs) Handles lvSelector.ItemActivate
        If Me.lvSelector.SelectedItems.Count = 1 Then
            If CType(Me.lvSelector.SelectedItems(0).Tag, Galeria).Nombre = "Atrás" AndAlso CType(Me.lvSelector.SelectedItems(0).Tag, Galeria).ID = 0 Then
                Breadcrumb.Pop()
            Else
                Breadcrumb.Push(CType(Me.lvSelector.SelectedItems(0).Tag, Galeria))
            End If
            ' Reloads the children of whatever gallery is now on top, after the push or pop.
            LoadGalerias(CType(Breadcrumb.Peek, Galeria).ID)
        End If
    End Sub

    Private Sub btnEditar_Click(sender As System.Object, e As System.EventArgs) Handles btnEditar.Click
        Dim frm As System.Windows.Forms.Form = NewForm(Me, Formulario.frmGaleria, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
        ' After the editor, navigation restarts from the root with a fresh stack.
        Breadcrumb.Clear()
        Breadcrumb.Push(New Galeria(0, "Inicio", -1, Nothing, 0))
        LoadGalerias()
    End Sub

    Private Sub btnSeleccionar_Click(sender As System.Object, e As System.EventArgs) Handles btnSeleccionar.Click
        If Me.lvSelector.SelectedItems.Count = 1 AndAlso Me.lvSelector.SelectedItems(0).Tag.ToString <> "Atrás" Then
            Me.Tag = CType(Me.lvSelector.SelectedItems(0).Tag, Galeria)
            Me.Close()
        End If
    End Sub
End Class
