''' <summary>
''' Course groups of a set menu (a format of a type 6 article) and what each group offers: sale
''' articles or whole categories. The order screen reads these groups.
''' </summary>
Public Class frmMenu
    Private _idArticulo As Integer = 0
    ''' <summary>
    ''' GetGruposMenu leaves out groups with no entries, so every group seen or created while the
    ''' screen is open is kept here (id, name) to be filled or renamed.
    ''' </summary>
    Private _grupos As New Dictionary(Of Integer, String)
    Private _entradas As DataTable = Nothing

    Public Sub New(ByVal idArticulo As Integer)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _idArticulo = idArticulo
        LoadGrupos()
    End Sub

    Private Sub LoadGrupos(Optional ByVal Grupo As Integer = 0)
        _entradas = db.GetGruposMenu(_idArticulo)
        For Each r As DataRow In _entradas.Rows
            _grupos(CInt(r("id"))) = r("NombreGrupo").ToString
        Next

        Dim dt As New DataTable
        dt.Columns.Add("id", GetType(Integer))
        dt.Columns.Add("Grupo", GetType(String))
        For Each g As KeyValuePair(Of Integer, String) In _grupos
            dt.Rows.Add(g.Key, g.Value)
        Next
        dgvGrupos.DataSource = dt
        For Each row As DataGridViewRow In dgvGrupos.Rows
            If CInt(row.Cells("id").Value) = Grupo Then dgvGrupos.CurrentCell = row.Cells("Grupo")
        Next
        LoadEntradas()
    End Sub

    Private Function GrupoSeleccionado() As Integer
        If dgvGrupos.SelectedRows.Count = 1 Then Return CInt(dgvGrupos.SelectedRows(0).Cells("id").Value)
        Return 0
    End Function

    Private Sub LoadEntradas()
        If _entradas Is Nothing Then Exit Sub
        Dim grupo As Integer = GrupoSeleccionado()
        dgvEntradas.DataSource = New DataView(_entradas, "id = " & grupo, "Comun", DataViewRowState.CurrentRows)
        txtNombre.Text = If(grupo > 0, _grupos(grupo), "")
    End Sub

    ''' <summary>
    ''' Hidden after every binding: under Mono the grid regenerates its columns when the form is shown.
    ''' </summary>
    Private Sub dgvGrupos_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgvGrupos.DataBindingComplete
        dgvGrupos.Columns("id").Visible = False
    End Sub

    Private Sub dgvEntradas_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgvEntradas.DataBindingComplete
        dgvEntradas.Columns("id").Visible = False
        dgvEntradas.Columns("NombreGrupo").Visible = False
        dgvEntradas.Columns("idArticulo").Visible = False
        dgvEntradas.Columns("idCategoria").Visible = False
        dgvEntradas.Columns("Comun").Visible = False
    End Sub

    Private Sub dgvGrupos_SelectionChanged(sender As Object, e As EventArgs) Handles dgvGrupos.SelectionChanged
        LoadEntradas()
    End Sub

    Private Sub btAnadirGrupo_Click(sender As Object, e As EventArgs) Handles btAnadirGrupo.Click
        ' InsertGrupoMenu names the group "Grupo <id>".
        Dim grupo As Integer = db.InsertGrupoMenu(_idArticulo)
        _grupos(grupo) = "Grupo " & grupo
        LoadGrupos(grupo)
    End Sub

    Private Sub btRenombrar_Click(sender As Object, e As EventArgs) Handles btRenombrar.Click
        Dim grupo As Integer = GrupoSeleccionado()
        If grupo > 0 AndAlso txtNombre.IsValid Then
            db.UpdateNombreGrupo(grupo, txtNombre.Text)
            _grupos(grupo) = txtNombre.Text
            LoadGrupos(grupo)
        End If
    End Sub

    Private Sub btBorrarGrupo_Click(sender As Object, e As EventArgs) Handles btBorrarGrupo.Click
        Dim grupo As Integer = GrupoSeleccionado()
        If grupo > 0 AndAlso MessageBox.Show(String.Format("¿Seguro que desea eliminar el grupo ""{0}""?", _grupos(grupo)), "Eliminar", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' DeleteGrupoMenu deletes only the group row, so its entries go first.
            For Each r As DataRow In _entradas.Select("id = " & grupo)
                QuitaEntrada(grupo, r)
            Next
            db.DeleteGrupoMenu(grupo)
            _grupos.Remove(grupo)
            LoadGrupos()
        End If
    End Sub

    Private Sub QuitaEntrada(ByVal Grupo As Integer, ByVal Entrada As DataRow)
        If CInt(Entrada("idArticulo")) > 0 Then
            db.DeleteArticuloGrupo(Grupo, CInt(Entrada("idArticulo")))
        Else
            db.DeleteCategoriaGrupo(Grupo, CInt(Entrada("idCategoria")))
        End If
    End Sub

    Private Sub btAnadirArticulo_Click(sender As Object, e As EventArgs) Handles btAnadirArticulo.Click
        Dim grupo As Integer = GrupoSeleccionado()
        If grupo > 0 Then
            Dim frm As Form = NewForm(Me, Formulario.frmArticulosShow, Config.IdRestaurante, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
            If TypeOf frm.Tag Is Integer Then
                db.InsertArticuloEnGrupo(grupo, CInt(frm.Tag))
                LoadGrupos(grupo)
            End If
            frm.Dispose()
        End If
    End Sub

    Private Sub btAnadirCategoria_Click(sender As Object, e As EventArgs) Handles btAnadirCategoria.Click
        Dim grupo As Integer = GrupoSeleccionado()
        If grupo > 0 Then
            Dim frm As Form = NewForm(Me, Formulario.frmCategoriasShow)
            If TypeOf frm.Tag Is Categoria Then
                db.InsertCategoriaEnGrupo(grupo, DirectCast(frm.Tag, Categoria).ID)
                LoadGrupos(grupo)
            End If
            frm.Dispose()
        End If
    End Sub

    Private Sub btQuitar_Click(sender As Object, e As EventArgs) Handles btQuitar.Click
        Dim grupo As Integer = GrupoSeleccionado()
        If grupo > 0 AndAlso dgvEntradas.SelectedRows.Count = 1 Then
            QuitaEntrada(grupo, DirectCast(dgvEntradas.SelectedRows(0).DataBoundItem, DataRowView).Row)
            LoadGrupos(grupo)
        End If
    End Sub
End Class
