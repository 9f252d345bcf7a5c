''' <summary>
''' Cobros que quedaron pendientes (forma de pago 4), de todos los clientes o de uno solo. Cobrar abre
''' frmCuenta para el ticket elegido, que cobra lo pendiente y cierra esta pantalla tras el cobro.
''' </summary>
Public Class frmTicketsPendientes

    Private _idCliente As Integer = 0

    Public Sub New(Optional ByVal idCliente As Integer = 0)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        CargaCabecera(Cabecera, "")
        _idCliente = idCliente

    End Sub

    Private Sub frmTicketsPendientes_Load(sender As Object, e As EventArgs) Handles Me.Load
        CargaTickets()
    End Sub

    Private Sub CargaTickets()
        dgvTickets.DataSource = db.GetTicketsPendientes(_idCliente)
        dgvTickets.Columns("idCobroPendiente").Visible = False
        ' Only the list of every client carries the client columns.
        If _idCliente = 0 Then dgvTickets.Columns("idCliente").Visible = False
    End Sub

    Private Sub btCobrar_Click(sender As Object, e As EventArgs) Handles btCobrar.Click
        If dgvTickets.SelectedRows.Count = 1 Then
            Dim fila As DataGridViewRow = dgvTickets.SelectedRows(0)
            Dim tck As New Ticket(db.GetTicket(String.Empty, CInt(fila.Cells("N. Ticket").Value)).Rows(0))
            ' With a pending charge frmCuenta collects PagoEntrega, the amount still due.
            tck.PagoEntrega = CDec(fila.Cells("Importe pendiente").Value)
            NewForm(Me, Formulario.frmCuenta, CInt(fila.Cells("idCobroPendiente").Value), 0, 0, Nothing, tck, "", "", Nothing, 0D, False, 1, 0, False, "", "")
            CargaTickets()
        End If
    End Sub

End Class
