' Shows the tickets from the database in a grid and lets the user print one or turn it into an
' invoice. The constructor fills the header and the grid. Both buttons act only when exactly one
' row is selected. Invoicing first makes sure the ticket has a client, opens the invoice form, and
' then stores the returned invoice id, reloads the grid and prints.
Imports MisControles

Public Class frmComandas

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CargaCabecera(Cabecera, "Zonas")
        CargaComandas()
    End Sub


    Private Sub CargaComandas()
        Dim dt As DataTable
        dt = db.GetComandas()
        dgvComandas.DataSource = dt
        ' These id columns are hidden but stay in the grid, because the edit handler reads them
        ' from the selected row.
        dgvComandas.Columns.Item("idFactura").Visible = False
        dgvComandas.Columns.Item("idCliente").Visible = False

    End Sub

    Private Sub btImprimirTicket_Click(sender As Object, e As EventArgs) Handles btImprimirTicket.Click
        If dgvComandas.SelectedRows.Count = 1 Then
            Dim idTicket As Integer = dgvComandas.SelectedRows(0).Cells("N. Ticket").Value
            ShowFactura(idTicket)
        End If
    End Sub

    Private Sub btEditarFactura_Click(sender As Object, e As EventArgs) Handles btEditarFactura.Click
        If dgvComandas.SelectedRows.Count = 1 Then
            Dim idTicket As Integer = dgvComandas.SelectedRows(0).Cells("N. Ticket").Value
            Dim idCliente As Integer = dgvComandas.SelectedRows(0).Cells("idCliente").Value
            Dim idFactura As Integer = dgvComandas.SelectedRows(0).Cells("idFactura").Value
            Dim frmAux As Form

            ' A client id of 0 means the ticket has no client yet. The one picked in the client
            ' list is saved to the ticket before invoicing.
            If idCliente = 0 Then
                frmAux = NewForm(Me, Formulario.frmClientesShow)
                If frmAux.Tag IsNot Nothing AndAlso TypeOf frmAux.Tag Is Cliente Then
                    idCliente = CType(frmAux.Tag, Cliente).id
                    db.UpdateTicketCliente(idTicket, idCliente)
                End If
            End If

            If idCliente > 0 Then
                frmAux = NewForm(Me, Formulario.frmFactura, idTicket, idCliente, idFactura)
                ' Only an Integer Tag counts as the new invoice id. With anything else, nothing is
                ' saved or printed.
                If TypeOf frmAux.Tag Is Integer Then
                    db.UpdateTicketFactura(idTicket, frmAux.Tag)
                    CargaComandas()

                    PrintFactura(idTicket)
                End If
            Else
                ' Shown when no client was assigned or picked, so idCliente is still 0.
                MessageBox.Show("Para generar una factura, es necesario asignar el ticket a un cliente", "No hay cliente", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If
    End Sub

End Class
