''' <summary>
''' Picks a sale article (tpv_articulos) of the restaurant. The chosen id goes back in Tag as an
''' Integer; closing without choosing leaves Tag Nothing.
''' </summary>
Public Class frmArticulosShow
    Dim dv As DataView = Nothing ' Para el buscador

    Public Sub New(ByVal Restaurante As Integer)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        dv = db.GetArticulosFinales(Restaurante).DefaultView
        dgvArticulos.DataSource = dv
    End Sub

    ''' <summary>
    ''' Hidden after every binding: under Mono the grid regenerates its columns when the form is shown.
    ''' </summary>
    Private Sub dgvArticulos_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgvArticulos.DataBindingComplete
        dgvArticulos.Columns("id").Visible = False
    End Sub

    Private Sub txtBuscar_KeyUp(sender As Object, e As KeyEventArgs) Handles txtBuscar.KeyUp
        ' Apostrophes are doubled and wildcards bracketed so the text does not break the filter.
        dv.RowFilter = String.Format("Descripcion LIKE '%{0}%' OR Familia LIKE '%{0}%'", EscaparFiltro(txtBuscar.Text))
    End Sub

    Private Sub btSeleccionar_Click(sender As Object, e As EventArgs) Handles btSeleccionar.Click
        If dgvArticulos.SelectedRows.Count = 1 Then
            Me.Tag = CInt(dgvArticulos.SelectedRows(0).Cells("id").Value)
            Me.Close()
        End If
    End Sub

    Private Sub dgvArticulos_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvArticulos.CellMouseDoubleClick
        btSeleccionar_Click(sender, e)
    End Sub
End Class
