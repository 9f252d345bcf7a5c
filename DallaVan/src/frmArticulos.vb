''' <summary>
''' Base articles of this restaurant by type. The combo captions are the type names
''' frmArticulo.CargaTipos expects, and the index of each one is the type GetArticulosBase takes
''' (0 = every type).
''' </summary>
Public Class frmArticulos

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        cboTipo.SelectedIndex = 0
    End Sub

    Private Sub cboTipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTipo.SelectedIndexChanged
        LoadArticulos()
    End Sub

    Private Sub LoadArticulos()
        dgvArticulos.DataSource = db.GetArticulosBase(cboTipo.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Hidden after every binding: under Mono the grid regenerates its columns when the form is shown.
    ''' </summary>
    Private Sub dgvArticulos_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgvArticulos.DataBindingComplete
        dgvArticulos.Columns("id").Visible = False
    End Sub

    ''' <summary>
    ''' Opens frmArticulo with the selected type's caption ("" for Todos); id 0 creates one.
    ''' </summary>
    Private Sub AbreArticulo(ByVal idArticulo As Integer)
        Dim tipo As String = If(cboTipo.SelectedIndex > 0, cboTipo.Text, "")
        NewForm(Me, Formulario.frmArticulo, idArticulo, 0, 0, Nothing, Nothing, tipo, "", Nothing, 0D, False, 1, 0, False, "", "").Dispose()
        LoadArticulos()
    End Sub

    Private Sub btNuevo_Click(sender As Object, e As EventArgs) Handles btNuevo.Click
        AbreArticulo(0)
    End Sub

    Private Sub btEditar_Click(sender As Object, e As EventArgs) Handles btEditar.Click
        If dgvArticulos.SelectedRows.Count = 1 Then
            AbreArticulo(CInt(dgvArticulos.SelectedRows(0).Cells("id").Value))
        Else
            MessageBox.Show("Seleccione un artículo", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub dgvArticulos_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvArticulos.CellMouseDoubleClick
        If dgvArticulos.SelectedRows.Count = 1 Then AbreArticulo(CInt(dgvArticulos.SelectedRows(0).Cells("id").Value))
    End Sub

    Private Sub btBorrar_Click(sender As Object, e As EventArgs) Handles btBorrar.Click
        If dgvArticulos.SelectedRows.Count = 1 Then
            If MessageBox.Show(String.Format("¿Seguro que desea eliminar el artículo ""{0}""?", dgvArticulos.SelectedRows(0).Cells("Descripcion").Value), "Eliminar", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' DeleteArticuloBase asks again when the article has sale formats.
                db.DeleteArticuloBase(CInt(dgvArticulos.SelectedRows(0).Cells("id").Value))
                LoadArticulos()
            End If
        Else
            MessageBox.Show("Seleccione un artículo", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
