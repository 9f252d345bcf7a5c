''' <summary>
''' A category browser form that shows the child categories of one parent as 80x80 image tiles in a
''' list view and lets the user go down a level, step back or pick a category. A stack of Categoria
''' objects holds the path from the root "Inicio" entry. The ID of the top entry chooses which
''' children LoadCategorias fetches, and the stack is also shown as a breadcrumb label. Activating a
''' tile pushes or pops the stack and then reloads the tiles, while Seleccionar puts the chosen
''' Categoria in the form's Tag and closes the form.
''' </summary>
Public Class frmCategoriasShow
    Dim il As New ImageList
    Dim Breadcrumb As New Stack
    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        il.ColorDepth = ColorDepth.Depth32Bit
        il.Images.Add("0", My.Resources.Empty)

        Breadcrumb.Push(New Categoria(0, "Inicio"))
        LoadCategorias()
    End Sub

    Private Sub frmCategoriasShow_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        lvSelector.Refresh()
    End Sub

    Private Sub LoadCategorias(Optional ID_Padre As Integer = 0)
        Dim Cats As DataTable = db.GetCategorias(ID_Padre)
        Dim c As Integer
        Dim NewLVi As ListViewItem

        lvSelector.Items.Clear()
        ' Clearing the list also drops the "0" placeholder added in the constructor, so it is
        ' added again further down on every load.
        il.Images.Clear()
        il.ImageSize = New Size(80, 80)
        lvSelector.StateImageList = il
        lvSelector.LargeImageList = il
        lvSelector.SmallImageList = il

        If Not Cats Is Nothing Then
            c = 0
            ' The back tile appears only below the top level. Its ID of 0 and name "Atrás" are
            ' what ItemActivate checks to pop the stack instead of pushing.
            If Not ID_Padre = 0 Then
                il.Images.Add(My.Resources.Atras)
                NewLVi = New ListViewItem("Atrás", c)
                NewLVi.Tag = New Categoria(0, "Atrás", ID_Padre)
                c += 1
                lvSelector.Items.Add(NewLVi)
            End If

            il.Images.Add("0", My.Resources.Empty)

            For Each r As DataRow In Cats.Rows
                Dim LVi As ListViewItem = Nothing

                ' A category with image bytes gets its own image, keyed by its ID. A category
                ' without them falls back to the "0" placeholder key.
                If DirectCast(r("Imagen"), Byte()).Length > 0 Then
                    Using ImgStr As New IO.MemoryStream
                        ImgStr.Write(DirectCast(r.ItemArray(3), Byte()), 0, DirectCast(r.ItemArray(3), Byte()).Length)
                        ImgStr.Position = 0
                        ' The bitmap is copied because a Bitmap read from a stream needs that
                        ' stream to stay open, and this copy outlives the disposed stream.
                        Using Bmp As New Bitmap(ImgStr)
                            ' The image is stored under the category ID so the tile below can
                            ' refer to it by that key.
                            il.Images.Add(r.ItemArray(0).ToString, New Bitmap(Bmp))
                        End Using
                    End Using
                    LVi = New ListViewItem(r.ItemArray(1).ToString, r.ItemArray(0).ToString)
                    LVi.Tag = New Categoria(CInt(r.ItemArray(0)), r.ItemArray(1).ToString, ID_Padre, DirectCast(r.ItemArray(3), Byte()))
                    c += 1
                Else
                    LVi = New ListViewItem(r.ItemArray(1).ToString, "0")
                    LVi.Tag = New Categoria(CInt(r.ItemArray(0)), r.ItemArray(1).ToString, ID_Padre)
                End If
                lvSelector.Items.Add(LVi)
            Next
        End If

        c = 0
        Dim b As String = String.Empty
        ' ToArray lists the top of the stack first, so reversing gives root-first text, e.g.
        ' "Inicio > A > B".
        For Each it As Categoria In Breadcrumb.ToArray.Reverse
            If c > 0 Then
                b += " > "
            End If
            b += it.Nombre
            c += 1
        Next

        lblUbicacion.Text = String.Format("Ubicación: {0}", b)
    End Sub

    Private Sub lvSelector_ItemActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvSelector.ItemActivate
        If lvSelector.SelectedItems.Count = 1 Then
            If Not (DirectCast(lvSelector.SelectedItems(0).Tag, Categoria).Nombre = "Atrás" AndAlso DirectCast(lvSelector.SelectedItems(0).Tag, Categoria).ID = 0) Then
                Breadcrumb.Push(DirectCast(lvSelector.SelectedItems(0).Tag, Categoria))
            Else
                Breadcrumb.Pop()
            End If
            LoadCategorias(DirectCast(Breadcrumb.Peek, Categoria).ID)
        End If
    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        Dim F As Form = NewForm(Me, Formulario.frmCategorias)

        ' After the editing form, the stack is emptied down to the root entry so that the
        ' top-level categories are reloaded.
        While Breadcrumb.Count > 1
            Breadcrumb.Pop()
        End While
        LoadCategorias()
    End Sub

    Private Sub btnSeleccionar_Click(sender As Object, e As EventArgs) Handles btnSeleccionar.Click
        If lvSelector.SelectedItems.Count = 1 Then
            If Not lvSelector.SelectedItems(0).Tag.ToString = "Atrás" Then
                Me.Tag = DirectCast(lvSelector.SelectedItems(0).Tag, Categoria)
                Me.Close()
            End If
        End If
    End Sub
End Class
