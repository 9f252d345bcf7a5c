''' <summary>
''' Pago por separado: cada comensal marca sus líneas del ticket, que pasan a un subticket cobrado
''' con frmCuenta, como frmDividirPagoManual hace con importes. Cuando no queda ninguna línea y todos
''' los subtickets están pagados, el ticket queda finalizado y su mesa bloqueada.
''' </summary>
Public Class frmPagarPorSeparado

    Private _ticketOriginal As Ticket = Nothing
    ''' <summary>
    ''' Importe del ticket que aún no ha pasado a ningún subticket.
    ''' </summary>
    Private _restante As Decimal = 0

    Public Sub New(ByVal Ticket As Ticket)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        CargaCabecera(Cabecera, "")
        If Ticket Is Nothing Then
            MessageBox.Show("Se ha producido un error. No es un ticket válido", "Ticket no válido", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Return
        End If
        _ticketOriginal = Ticket

    End Sub

    Private Sub frmPagarPorSeparado_Load(sender As Object, e As EventArgs) Handles Me.Load
        CargaLineas()
        GetPagadores()
    End Sub

    ''' <summary>
    ''' Every line of the ticket and of its sub-tickets, once each (GetComanda repeats a line for
    ''' each ingredient), cancelled lines left out.
    ''' </summary>
    Private Function Lineas() As List(Of DataRow)
        Return db.GetComanda(_ticketOriginal.ID, True).Rows.Cast(Of DataRow)().GroupBy(Function(r) r("id")).Select(Function(g) g.First()).Where(Function(r) CInt(r("Cancelado")) = 0).ToList()
    End Function

    Private Function Precio(ByVal r As DataRow) As Decimal
        Return If(IsDBNull(r("PrecioCalculado")), 0D, Math.Round(CDec(r("PrecioCalculado")), 2))
    End Function

    ''' <summary>
    ''' Lines still on the original ticket; the ones marked to pay show in the Marchar colour.
    ''' </summary>
    Private Sub CargaLineas()
        dgvLineas.Rows.Clear()
        Dim comanda As New Comanda
        For Each r As DataRow In Lineas().Where(Function(x) CInt(x("idTicket")) = _ticketOriginal.ID)
            Dim linea As New LineaComanda With {.TipoLinea = LineaComanda.Tipo.Articulo, .id = CInt(r("id")), .idArticulo = CInt(r("idArticulo")),
                                                 .Nombre = r("Articulo").ToString, .Unidades = "1", .Precio = Precio(r), .MarcadoParaPagar = CBool(r("Pagar"))}
            linea.Save(comanda, dgvLineas, True)
        Next
        dgvLineas.ClearSelection()
    End Sub

    Private Sub GetPagadores()
        Dim dt As DataTable = db.GetPagadores(_ticketOriginal.ID)
        dgvPagadores.DataSource = dt
        dgvPagadores.Columns("id").Visible = False
        dgvPagadores.Columns("Impuestos").Visible = False
        dgvPagadores.Columns("Canon").Visible = False
        dgvPagadores.Columns("Cliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        _restante = _ticketOriginal.Importe - dt.Rows.Cast(Of DataRow)().Sum(Function(r) CDec(r("Importe")))
        lbRestante.Text = String.Format("Queda por dividir: {0}€", FormatNumber(_restante, 2))

        'Sin líneas por pagar y con todos los subtickets pagados, el ticket queda finalizado
        If dgvLineas.RowCount = 0 AndAlso dt.Rows.Count > 0 AndAlso dt.Select("Pagado = 'No'").Length = 0 Then
            db.UpdateEstadoTicket(_ticketOriginal.ID, 0)
            db.UpdateEstadoMesa(_ticketOriginal.Mesa, EstadosMesa.Bloqueada)

            ' As in frmDividirPagoManual: this form moves to the owner's owner before frmSistemaTPV
            ' is closed, so it is not closed along with it.
            Dim frm As Form = Me.Owner
            If Me.Owner.Name = "frmSistemaTPV" Then
                Dim frmSistemaTPV As Form = Me.Owner.Owner
                Me.Owner = Nothing
                Me.Owner = frmSistemaTPV
                frm.Close()
            End If
            Me.Close()
        End If

        dgvPagadores.ClearSelection()
    End Sub

    Private Sub dgvLineas_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvLineas.CellClick
        If e.RowIndex >= 0 Then
            db.UpdatePagar(CInt(dgvLineas.Rows(e.RowIndex).Cells("colId").Value))
            CargaLineas()
        End If
    End Sub

    ''' <summary>
    ''' The marked lines become a sub-ticket. Its share of the ticket is their price over the price
    ''' of every line, and the share that takes the last lines gets whatever is left, so the
    ''' sub-tickets add up to the ticket. Canon, discounts and taxes are prorated as
    ''' frmDividirPagoManual does.
    ''' </summary>
    Private Sub btCuenta_Click(sender As Object, e As EventArgs) Handles btCuenta.Click
        Dim todas As List(Of DataRow) = Lineas()
        Dim pendientes As List(Of DataRow) = todas.Where(Function(r) CInt(r("idTicket")) = _ticketOriginal.ID).ToList()
        Dim marcadas As List(Of DataRow) = pendientes.Where(Function(r) CBool(r("Pagar"))).ToList()
        If marcadas.Count = 0 Then
            MessageBox.Show("Marque las líneas que paga este comensal", "Ninguna línea marcada", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim tck As Ticket = _ticketOriginal
        Dim importeParcial As Decimal = _restante
        If marcadas.Count < pendientes.Count Then
            importeParcial = Math.Round(tck.Importe * marcadas.Sum(Function(r) Precio(r)) / todas.Sum(Function(r) Precio(r)), 2)
        End If
        Dim Proporcion As Decimal = Math.Round(importeParcial * 100 / tck.Importe, 2)
        Dim canonParcial As Decimal = Math.Round(Proporcion * tck.Canon / 100, 2)
        Dim ImporteCupon As Decimal = Math.Round(tck.DescuentoEuros * Proporcion / 100, 2)
        Dim PorcentajeCuponCantidad As Decimal = Math.Round(tck.DescuentoPorcentajeAplicado * Proporcion / 100, 2)

        Dim _Impuestos As New Dictionary(Of String, Decimal)
        Dim _BaseImponibles As New Dictionary(Of String, Decimal)
        For Each impuesto As DataRow In db.GetImpuestosTicket(tck.ID).Rows
            _Impuestos(impuesto("NombreImpuesto").ToString) = Math.Round(impuesto("Importe") * Proporcion / 100, 2)
            _BaseImponibles(impuesto("NombreImpuesto").ToString) = Math.Round(impuesto("Base") * Proporcion / 100, 2)
        Next
        Dim impuestosParcial As Decimal = _Impuestos.Values.Sum()

        ' The base leaves out canon, and the taxes too when they are not included, and adds back
        ' the discounts.
        Dim totalPreDescuentos As Decimal = importeParcial - (If(tck.ImpuestosIncluidos, 0D, impuestosParcial) + canonParcial - (PorcentajeCuponCantidad + ImporteCupon))

        tck.Bloqueado = True
        db.UpdateTicket(tck)

        Dim idSubTicket As Integer = db.InsertSubTicket(tck.ID, importeParcial, totalPreDescuentos, impuestosParcial, canonParcial, tck.ImpuestosIncluidos,
                                                        ImporteCupon, tck.DescuentoPorcentaje, PorcentajeCuponCantidad)
        For Each nombre As String In _Impuestos.Keys
            db.InsertImpuestoTicket(idSubTicket, nombre, _Impuestos(nombre), _BaseImponibles(nombre))
        Next
        For Each r As DataRow In marcadas
            db.UpdateComanda(tck.ID, idSubTicket, CInt(r("id")))
        Next

        CargaLineas()
        GetPagadores()
    End Sub

    'Se cobra el subticket seleccionado si aún no está pagado
    Private Sub btPagarSeleccionado_Click(sender As Object, e As EventArgs) Handles btPagarSeleccionado.Click
        If dgvPagadores.SelectedRows.Count = 1 AndAlso dgvPagadores.SelectedRows(0).Cells("Pagado").Value.ToString = "No" Then
            Dim dt As DataTable = db.GetTicket(String.Empty, CInt(dgvPagadores.SelectedRows(0).Cells("id").Value))
            If dt.Rows.Count = 1 Then
                Dim tck As Ticket = New Ticket(dt.Rows(0), 1, 1, 1D)
                NewForm(Me, Formulario.frmCuenta, 0, tck.NumeroMesa, 0, Nothing, tck, "", "", Nothing, tck.Importe, True, 1, 0, False, "", "")
                GetPagadores()
            End If
        End If
    End Sub

End Class
