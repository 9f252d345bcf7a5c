''' <summary>
''' Pending orders (requested or sent) of one article type: 1 venta directa, 2 consumo, 4 kit con
''' stock, 5 elaboraciones. NewForm opens it for the four frmPedidosPendientes* values.
''' </summary>
Public Class frmPedidosPendientesLista
    Private _tipo As Integer = 0

    Public Sub New(ByVal TipoArticulo As Integer)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _tipo = TipoArticulo
        LoadPedidos()
    End Sub

    Private Sub LoadPedidos()
        Select Case _tipo
            Case 1 : dgvPedidos.DataSource = db.GetPedidosPendientesVentaDirecta()
            Case 2 : dgvPedidos.DataSource = db.GetPedidosPendientesConsumo()
            Case 4 : dgvPedidos.DataSource = db.GetPedidosPendientesKitStock()
            Case 5 : dgvPedidos.DataSource = db.GetPedidosPendientesElaboraciones()
        End Select
    End Sub

    ''' <summary>
    ''' Hidden after every binding: under Mono the grid regenerates its columns when the form is shown.
    ''' </summary>
    Private Sub dgvPedidos_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgvPedidos.DataBindingComplete
        dgvPedidos.Columns("idArticuloBase").Visible = False
        dgvPedidos.Columns("idArticuloFormato").Visible = False
        dgvPedidos.Columns("hddserial").Visible = False
    End Sub

    ''' <summary>
    ''' frmPedidosPendientesDetalle and frmPedidosPendientesRecibir take the order and the type.
    ''' </summary>
    Private Sub AbrePedido(ByVal Pantalla As Formulario)
        If dgvPedidos.SelectedRows.Count = 1 Then
            NewForm(Me, Pantalla, CInt(dgvPedidos.SelectedRows(0).Cells("Nº de pedido").Value), _tipo, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "").Dispose()
            LoadPedidos()
        Else
            MessageBox.Show("Seleccione un pedido", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btVer_Click(sender As Object, e As EventArgs) Handles btVer.Click
        AbrePedido(Formulario.frmPedidosPendientesDetalle)
    End Sub

    Private Sub dgvPedidos_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvPedidos.CellMouseDoubleClick
        AbrePedido(Formulario.frmPedidosPendientesDetalle)
    End Sub

    Private Sub btRecibir_Click(sender As Object, e As EventArgs) Handles btRecibir.Click
        AbrePedido(Formulario.frmPedidosPendientesRecibir)
    End Sub
End Class
