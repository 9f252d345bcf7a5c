' Shows the open tickets of a TPV zone as large icons and lets the user add a ticket, open one in
' the sales screen, or attach one to a table. The constructor builds the image list and fills the
' zone combo. Selecting a zone reloads the ticket list, and each action that changes tickets
' reloads it again. The TicketParaMesa flag, set by the ticket-to-table button, changes what
' activating a ticket does for the next activation only. All data access goes through db.
Imports MisControles

Public Class frmMenuTickets
    ''' <summary>
    ''' Shared by the state, large and small image lists of lvTickets; the key "ticket" marks
    ''' tickets without a comanda and "ticketComanda" marks tickets with one.
    ''' </summary>
    Dim il As New ImageList
    ''' <summary>
    ''' When True, the next activated ticket is assigned to a table instead of being opened.
    ''' </summary>
    Dim TicketParaMesa As Boolean = False

    Sub New()

        MyBase.New()

        'Cargamos el designer
        InitializeComponent()

        'Personaliza la cabecera
        CargaCabecera(Cabecera, "TPV")

        'Preparamos items lista
        il.Images.Add("ticket", My.Resources.ticket)
        il.Images.Add("ticketComanda", My.Resources.ticketComanda)
        il.ImageSize = New Size(80, 80)
        il.ColorDepth = ColorDepth.Depth32Bit

        'Ahora el cuerpo
        Call CargaZonas()

    End Sub

    Private Sub CargaZonas()
        Dim dtRecords As DataTable

        dtRecords = db.GetZonasTPV

        cboZonas.Items.Clear()

        For Each dRow As DataRow In dtRecords.Rows
            ' -1 stands for a zone with no active plan, used when idPlanoActivo is null.
            Dim idPlano As Integer = -1
            If Not IsDBNull(dRow.Item("idPlanoActivo")) Then
                idPlano = dRow.Item("idPlanoActivo")
            End If
            cboZonas.Items.Add(New objZona(dRow.Item("id"), dRow.Item("Nombre").ToString, dRow.Item("NombrePlanoActivo").ToString, idPlano, dRow.Item("Comensales"), dRow.Item("idTarifa"), dRow.Item("Canon")))
        Next

        ' With no rows the user has no permitted zone, so the form closes from inside its own
        ' constructor.
        If cboZonas.Items.Count > 0 Then
            cboZonas.SelectedIndex = 0
        Else
            MessageBox.Show("El usuario actual no tiene acceso a ninguna zona de este restaurante", "Compruebe permisos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
        End If
    End Sub

    Private Sub CargaTickets(ByVal idZona As Integer)

        Dim dtRecords As DataTable
        Dim iPrecio, iImporte As Decimal

        dtRecords = db.GetTickets(idZona)
        lvTickets.Items.Clear()
        ' The image list is reassigned on every reload so the image keys always resolve.
        lvTickets.StateImageList = il
        lvTickets.LargeImageList = il
        lvTickets.SmallImageList = il

        ' A null table leaves the list empty after the Clear above.
        If Not dtRecords Is Nothing Then

            For Each dRow As DataRow In dtRecords.Rows
                Dim lst As ListViewItem = Nothing
                Dim strImage As String
                If IsDBNull(dRow.Item("idComanda")) Then
                    strImage = "ticket"
                Else
                    strImage = "ticketComanda"
                End If

                If Not IsDBNull(dRow.Item("Cliente")) Then
                    ' For id 12 with a client, the caption is "Ticket 12", a line break, then the
                    ' client name; without a client it is just "Ticket 12".
                    lst = New ListViewItem(String.Format("Ticket {0}{2}{1}", dRow.Item("id"), dRow.Item("Cliente").ToString, vbCrLf), strImage)
                Else
                    lst = New ListViewItem(String.Format("Ticket {0}", dRow.Item("id")), strImage)
                End If

                iPrecio = 0
                iImporte = 0

                Dim iNumLineas As Integer = 0

                'Añadimos el elemento
                lst.Tag = New Ticket(dRow, iNumLineas)
                lvTickets.Items.Add(lst)
            Next
        End If

    End Sub

    Private Sub btAddTicket_Click(sender As Object, e As EventArgs) Handles btAddTicket.Click
        If cboZonas.SelectedItem Is Nothing Then Exit Sub
        ' Inserts a ticket with an empty second value for the current restaurant and zone, then
        ' reloads so it appears in the list.
        db.InsertTicket(Instalacion.idRestaurante, String.Empty, CType(cboZonas.SelectedItem, objZona).id)

        Call CargaTickets(CType(cboZonas.SelectedItem, objZona).id)

    End Sub

    Private Sub lvTickets_ItemActivate(sender As Object, e As EventArgs) Handles lvTickets.ItemActivate
        If lvTickets.SelectedItems.Count = 1 Then
            If TicketParaMesa = True Then
                ' The table form hands back the chosen table key as a String in its Tag; any other
                ' Tag leaves the ticket untouched.
                Dim frm As Form = NewForm(Me, Formulario.frmMesaShow, CType(cboZonas.SelectedItem, objZona).id)
                If Not frm.Tag Is Nothing AndAlso TypeOf frm.Tag Is String Then
                    Dim tck As Ticket = CType(lvTickets.SelectedItems(0).Tag, Ticket)

                    'Vemos si el ticket ya está cargado
                    Dim dtTicket As DataTable = db.GetTicket(frm.Tag.ToString, 0)
                    ' No row means no ticket was found for that table, so the selected ticket is
                    ' moved onto it.
                    If dtTicket.Rows.Count = 0 Then
                        'Preparamos preCuenta
                        Dim dtNumMesa As DataTable = db.GetNumeroMesa(frm.Tag.ToString)

                        ' The table is only updated when exactly one table-number row comes back.
                        If dtNumMesa.Rows.Count = 1 Then
                            tck.Mesa = frm.Tag.ToString
                            tck.NumeroMesa = dtNumMesa.Rows(0).Item("numero")
                            db.UpdateTicket(CType(lvTickets.SelectedItems(0).Tag, Ticket))
                            ' Marks the table with state 1 once the ticket points to it.
                            Call db.UpdateEstadoMesa(frm.Tag.ToString, 1)

                            Call CargaTickets(CType(cboZonas.SelectedItem, objZona).id)

                        End If
                    Else
                        ' The table already has a ticket, so the selected ticket is merged into
                        ' it.
                        Dim idCliente As Integer = tck.IdCliente  'El del ticket inicial (del de la lista: dtTicket)
                        Dim nomCliente As String = tck.Cliente

                        ' Only when the table's ticket has a client (id above 0) that differs from
                        ' the selected ticket's client is it rebuilt from its row and saved again.
                        If CInt(dtTicket.Rows(0).Item("idCliente")) > 0 AndAlso CInt(dtTicket.Rows(0).Item("idCliente")) <> idCliente Then
                            'Es necesario recuperar el cliente y el descuento

                            Dim tckIn As New Ticket(dtTicket.Rows(0))

                            Call db.UpdateTicket(tckIn)

                            'Actualizamos los datos del cliente
                            idCliente = tckIn.IdCliente   'El del dtTicket
                            nomCliente = tckIn.Cliente

                        End If

                        'Eliminamos el ticket elegido y actualizamos los id del ticket en la comanda que contiene al borrado con el encontrado
                        db.DeleteTicket(tck.ID)
                        ' After the selected ticket is deleted, its comanda is repointed from the
                        ' deleted ticket id to the table's ticket id.
                        Call db.UpdateComanda(tck.ID, dtTicket.Rows(0).Item("id"), 0)

                        Call CargaTickets(CType(cboZonas.SelectedItem, objZona).id)

                    End If
                    tck = Nothing
                End If

                ' The flag is reset even when the table form returns no table.
                TicketParaMesa = False
            Else
                'Abrimos el ticket
                Dim frm As Form = NewForm(Me, Formulario.frmSistemaTPV, , , , , CType(lvTickets.SelectedItems(0).Tag, Ticket), , , , , , CType(cboZonas.SelectedItem, objZona).Tarifa, , False, , cboZonas.Text)
                '20/02/2014 Paso de la tarifa a sistema 
                Call CargaTickets(CType(cboZonas.SelectedItem, objZona).id)
            End If
        End If
    End Sub

    Private Sub btTPVMesas_Click(sender As Object, e As EventArgs) Handles btTPVMesas.Click
        'Llamamos al menú
        Me.Hide()
        Me.Close()

        ' Me.Owner is still read after Close, so the menu gets this form's owner.
        Dim frm As Form = NewForm(Me.Owner, Formulario.frmMenuTPV)

    End Sub

    Private Sub btTicketMesa_Click(sender As Object, e As EventArgs) Handles btTicketMesa.Click
        MessageBox.Show("Seleccione ticket", "Seleccione ticket", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' Only arms the flag; the table assignment happens when the user next activates a ticket.
        TicketParaMesa = True

    End Sub

    Private Sub frmMenuTickets_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call CompruebaPermisosBoton(Permisos.TPVMesas, btTPVMesas)
    End Sub

    Private Sub cboZonas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboZonas.SelectedIndexChanged
        ' Guards against the combo being cleared in CargaZonas, which can leave no selected item.
        If cboZonas.SelectedItem Is Nothing Then Exit Sub

        Call CargaTickets(CType(cboZonas.SelectedItem, objZona).id)

    End Sub
End Class
