''' <summary>
''' Settles the payment of one restaurant ticket. It works out the amount due after a percentage
''' coupon, applies gift cards, Mibelor and the client's balance, and shows the money to hand over
''' and the change. It then records the charge through db and prints the ticket. Control runs Load →
''' LoadForm → CargaCliente → CalculaCampos, and every edit calls CalculaCampos again. The button
''' runs Cobrar → CobrarTicket → ImprimirCuenta. Amounts pass between methods through the controls'
''' Tag values and the form's fields. A ticket already marked for several payers, separate payment
''' or manual split is handed to another form instead.
''' </summary>
Public Class frmCuenta

    Private Enum Grupo
        General = 0
        Bebidas = 1
        Entrantes = 2
        Primeros = 3
        Segundos = 4
        Postres = 5
    End Enum

    ''' <summary>
    ''' One entry of the Mibelor combo: a count and the value of each unit.
    ''' </summary>
    Private Class Oliveiro
        Private _cantidad As Integer = 0
        Private _valor As Decimal = 0

        Public Sub New(Cantidad As Integer, Valor As Decimal)
            _cantidad = Cantidad
            _valor = Valor
        End Sub
        Public ReadOnly Property Cantidad As Integer
            Get
                Return _cantidad
            End Get
        End Property
        Public ReadOnly Property Valor As Decimal
            Get
                Return _valor
            End Get
        End Property
        ''' <summary>
        ''' The combo shows each entry by its count alone, converted implicitly from Integer to
        ''' String.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return _cantidad
        End Function

    End Class

    ''' <summary>
    ''' Created and started in Load. It fires once after 500 ms to put focus on the delivered-amount
    ''' box, then stops itself.
    ''' </summary>
    Private WithEvents t As System.Windows.Forms.Timer
    Private _ticket As Ticket
    Private _comanda As DataGridView
    ''' <summary>
    ''' Coupon discount in euros, recomputed by CalculaCampos and later passed to InsertCobro.
    ''' </summary>
    Private DescuentoAplicado As Decimal = 0
    ''' <summary>
    ''' TarjetasRegalo, Mibelor and SaldoCliente hold the euro amounts from the last CalculaCampos
    ''' run. CantidadEsCorrecta reads these fields rather than the controls, so a recalculation must
    ''' happen before charging.
    ''' </summary>
    Private TarjetasRegalo As Decimal = 0
    Private Mibelor As Decimal = 0
    Private SaldoCliente As Decimal = 0
    Private _pagoParcial As Boolean = False
    ''' <summary>
    ''' Set only after a successful charge. From then on CalculaCampos does nothing, printing frees
    ''' the table and closing the form also closes its owner.
    ''' </summary>
    Private Cobrado As Boolean = False
    ''' <summary>
    ''' Amount due after the coupon; CobrarTicket subtracts the gift card from it before recording
    ''' the charge.
    ''' </summary>
    Private ImporteModificado As Decimal = 0
    Private ImpuestosModificado As Decimal = 0
    ''' <summary>
    ''' Id of an earlier charge left pending, or 0. When above 0, the total is the ticket's
    ''' PagoEntrega and no coupon applies. Payment fields are added to instead of overwritten, and
    ''' that charge row is updated rather than a new one inserted.
    ''' </summary>
    Private _cobroPendiente As Integer = 0
    ''' <summary>
    ''' Number of Mibelor the client holds, as read in LoadMibelor.
    ''' </summary>
    Private MibelorCliente As Integer = 0

    ''' <summary>
    ''' Rebuilt before every print so it reflects the current charged state.
    ''' </summary>
    Private ticketImprimible As LibPrintTicket.Ticket = Nothing

    Public Sub New(ticket As Ticket, Optional PagoParcial As Boolean = False, Optional CobroPendiente As Integer = 0)

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        CargaCabecera(Me.Cabecera, "")

        _ticket = ticket
        _pagoParcial = PagoParcial
        _cobroPendiente = CobroPendiente
        ' Built with Cobrado still False. The controls are filled later, during Load, not here.
        ticketImprimible = GeneraTicketImprimible(_ticket, Cobrado, "")
    End Sub

    ''' <summary>
    ''' A ticket already flagged for several payers, separate payment or manual split never gets
    ''' this form's controls filled. The form closes and the matching form opens with the same
    ''' owner. Otherwise every Tag that CalculaCampos parses is given a numeric start value.
    ''' </summary>
    Private Sub LoadForm()
        If _ticket.Pagadores > 1 Then
            Me.Hide()
            Me.Close()
            Dim frm As System.Windows.Forms.Form = NewForm(Me.Owner, Formulario.frmCuentaDividida, _ticket.ID, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
        Else
            If _ticket.PagarPorSeparado Then
                Me.Hide()
                Me.Close()
                Dim frm As System.Windows.Forms.Form = NewForm(Me.Owner, Formulario.frmPagarPorSeparado, 0, 0, 0, Nothing, _ticket, "", "", Nothing, 0D, False, 1, 0, False, "", "")
            Else
                If _ticket.PagoDivididoManual Then
                    Me.Hide()
                    Me.Close()
                    Dim frm As System.Windows.Forms.Form = NewForm(Me.Owner, Formulario.frmDividirPagoManual, 0, 0, 0, Nothing, _ticket, "", "", Nothing, 0D, False, 1, 0, False, "", "")
                Else
                    ' In pending mode the amount still owed is the ticket's PagoEntrega, not its
                    ' full Importe.
                    If _cobroPendiente > 0 Then
                        ImporteModificado = _ticket.PagoEntrega
                    Else
                        ImporteModificado = _ticket.Importe
                    End If
                    txtEntregado.Tag = 0
                    txtEntregado.Text = "0,00"
                    If _cobroPendiente > 0 Then
                        txtTotal.Tag = Math.Round(_ticket.PagoEntrega, 2)
                        txtTotal.Text = "" & Math.Round(_ticket.PagoEntrega, 2) & "€"
                    Else
                        txtTotal.Tag = Math.Round(_ticket.Importe, 2)
                        txtTotal.Text = "" & Math.Round(_ticket.Importe, 2) & "€"
                    End If
                    ' Index 0 is the 0% coupon, because Load adds items 0 to 100 before calling
                    ' this method.
                    cboCuponDescuento.SelectedIndex = 0
                    cboCuponDescuento.Tag = 0
                    txtTarjetaRegalo.Text = "0,00"
                    txtTarjetaRegalo.Tag = 0
                    txtOtrosPagos.Tag = 0
                    txtOtrosPagos.Text = "0,00€"
                    If _ticket.NumeroMesa > 0 Then
                        lbMesa.Text = _ticket.NumeroMesa.ToString
                    Else
                        lbMesa.Text = "-"
                    End If
                    CargaCliente()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Order matters here: the client name and balance first, then the Mibelor combo and payment
    ''' methods, and CalculaCampos last so it reads the freshly loaded values.
    ''' </summary>
    Private Sub CargaCliente()
        If Not String.IsNullOrEmpty(_ticket.Cliente) Then
            lbNombreCliente.Text = _ticket.Cliente
            LoadSaldoCliente()
        Else
            lbNombreCliente.Text = "CONTADO"
            txtSaldoCliente.Text = "0,00"
            txtSaldoCliente.Tag = 0
        End If
        LoadMibelor()
        LoadMediosPago()
        CalculaCampos()
    End Sub

    ''' <summary>
    ''' Recomputes every derived amount from the current inputs, unless the ticket is already
    ''' charged. Example: Importe 50, Canon 5 and a 10% coupon give a discount of 10 × 45 / 100 =
    ''' 4.50, so the total is 45.50. With 16.00 in other payments and method 3, the delivered amount
    ''' is filled as 29.50 and the change is 0.00.
    ''' </summary>
    Private Sub CalculaCampos()
        If Not Cobrado Then
            If _cobroPendiente > 0 Then
                DescuentoAplicado = 0 'No se vuelve a aplicar el descuento, que ya tuvo que ser aplicado en el pago de entrega inicial
                ImporteModificado = _ticket.PagoEntrega
                txtTotal.Text = "" & Math.Round(_ticket.PagoEntrega, 2) & "€"
                txtTotal.Tag = Math.Round(_ticket.PagoEntrega, 2)
            Else
                ' The canon is excluded from the base the coupon percentage applies to.
                DescuentoAplicado = (CDec(cboCuponDescuento.Text) * (_ticket.Importe - _ticket.Canon)) / 100
                ImporteModificado = _ticket.Importe - DescuentoAplicado
                txtTotal.Text = "" & Math.Round(_ticket.Importe - DescuentoAplicado, 2) & "€"
                txtTotal.Tag = Math.Round(_ticket.Importe - DescuentoAplicado, 2)
            End If


            ' Unparsable gift card text is reset to zero, so typing a non-number wipes the field
            ' on the next key.
            If txtTarjetaRegalo.IsValid AndAlso IsNumeric(txtTarjetaRegalo.Text) Then
                TarjetasRegalo = Math.Round(CDec(txtTarjetaRegalo.Text), 2)
            Else
                txtTarjetaRegalo.Text = "0,00"
                txtTarjetaRegalo.Tag = 0
                TarjetasRegalo = 0

            End If

            If cboMibelor.SelectedItem IsNot Nothing AndAlso IsNumeric(CType(cboMibelor.SelectedItem, Oliveiro).Cantidad) Then
                ' Euros = chosen count × unit value. Example: count 2 at 0.50 gives 1.00.
                Mibelor = Math.Round(CType(cboMibelor.SelectedItem, Oliveiro).Cantidad * CType(cboMibelor.SelectedItem, Oliveiro).Valor, 2)
            Else
                Mibelor = 0
            End If

            ' The balance is read from the Tag, which LoadSaldoCliente keeps at 0 for no client or
            ' a non-positive balance.
            If Not txtSaldoCliente.Tag Is Nothing AndAlso IsNumeric(txtSaldoCliente.Tag) Then
                SaldoCliente = txtSaldoCliente.Tag
            Else
                SaldoCliente = 0
            End If

            ' The whole client balance is applied automatically, together with gift cards and
            ' Mibelor. Example: gift card 10.00, 2 Mibelor at 0.50 and balance 5.00 give
            ' 16.00.
            txtOtrosPagos.Text = "" & Math.Round(TarjetasRegalo + Mibelor + SaldoCliente, 2) & "€"
            txtOtrosPagos.Tag = Math.Round(TarjetasRegalo + Mibelor + SaldoCliente, 2)
            Dim otrosPagos As Decimal = CDec(txtOtrosPagos.Tag)

            ' For methods 2, 3, 4 and 7 the delivered amount is filled in automatically as total
            ' minus other payments. For other methods the typed amount is left alone.
            If Not cboMediosPago.SelectedItem Is Nothing Then
                Select Case CType(cboMediosPago.SelectedItem, MedioPago).id
                    Case 2, 3, 4, 7
                        If Not txtOtrosPagos.Tag Is Nothing AndAlso IsNumeric(txtOtrosPagos.Tag) Then
                            txtEntregado.Text = Math.Round(CType(txtTotal.Tag, Decimal) - CType(txtOtrosPagos.Tag, Decimal), 2).ToString
                            txtEntregado.Tag = Math.Round(CType(txtTotal.Tag, Decimal) - CType(txtOtrosPagos.Tag, Decimal), 2)
                            ' Clamps at zero when other payments already cover the total. Example:
                            ' total 12.00 and other payments 16.00 give -4.00, which is shown as
                            ' 0.
                            If CType(txtEntregado.Tag, Decimal) < 0 Then
                                txtEntregado.Text = Math.Round(0.00D, 2)
                                txtEntregado.Tag = Math.Round(0.00D, 2)
                            End If
                        Else
                            txtEntregado.Text = (Math.Round(CType(txtTotal.Tag, Decimal), 2)).ToString
                            txtEntregado.Tag = Math.Round(CType(txtTotal.Tag, Decimal), 2)
                        End If
                End Select

                ' Method 4 relabels the charge button; CobrarTicket treats it like any other
                ' method.
                If CType(cboMediosPago.SelectedItem, MedioPago).id = 4 Then
                    btCobrar.Text = "DEJAR PENDIENTE"
                Else
                    btCobrar.Text = "COBRAR E IMPRIMIR"
                End If
            End If

            Dim entregado As Decimal = 0
            Dim total As Decimal
            Dim cambio As Decimal

            ' Invalid or empty delivered text counts as 0.
            If txtEntregado.IsValid AndAlso IsNumeric(txtEntregado.Text) Then entregado = Math.Round(CDec(txtEntregado.Text), 2)
            total = Math.Round(CDec(txtTotal.Tag), 2)

            ' Example: delivered 50.00, other payments 0 and total 45.50 give change 4.50.
            cambio = entregado + otrosPagos - total

            ' When the non-cash payments alone exceed the total, cash entry is disabled and
            ' zeroed, and the surplus goes to the client's balance or is dropped.
            If Mibelor + TarjetasRegalo + SaldoCliente > CType(txtTotal.Tag, Decimal) Then
                txtEntregado.Enabled = False
                txtEntregado.Text = "0,00"
                txtEntregado.Tag = 0
                lbSaldoTransferido.Visible = True
                ' Each part starts with " + ", so Substring(3) removes the first separator in the
                ' message.
                Dim OtrosMedios As String = String.Empty

                If Mibelor > 0 Then
                    OtrosMedios += " + Mibelor (" & Mibelor & "€)"
                End If
                If TarjetasRegalo > 0 Then
                    OtrosMedios += " + Tarjetas Regalo (" & TarjetasRegalo & "€)"
                End If
                If SaldoCliente > 0 Then
                    OtrosMedios += " + Saldo de Cliente (" & SaldoCliente & "€)"
                End If

                ' Only a ticket with a client id keeps the surplus in the change Tag. The
                ' "TRANSFERIDO" text is compared literally later by CobrarTicket and Cobrar.
                If _ticket.IdCliente > 0 Then
                    lbSaldoTransferido.Text = String.Format("El importe en {0} es mayor que el importe del ticket. El cambio será transferido automáticamente al saldo del cliente", OtrosMedios.Substring(3))
                    txtCambio.Text = "TRANSFERIDO"
                    txtCambio.Tag = Math.Round(cambio, 2)
                Else
                    ' Without a client the surplus is discarded, so nothing is recorded as
                    ' returned or transferred.
                    cambio = 0.0D
                    lbSaldoTransferido.Text = String.Format("El importe en {0} es mayor que el importe del ticket. Al no ser cliente, no se puede transferir saldo a su cuenta", OtrosMedios.Substring(3))
                    txtCambio.Text = "NO SE DEVUELVE"
                    txtCambio.Tag = Math.Round(cambio, 2)
                End If

            Else
                ' Normal case: the change shown is delivered plus other payments minus total, and
                ' may be negative while the amount is still short.
                txtEntregado.Enabled = True
                lbSaldoTransferido.Visible = False
                txtCambio.Text = String.Format("{0}€", FormatNumber(cambio, 2))
                txtCambio.Tag = Math.Round(cambio, 2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Printing before charging gives a bill; after charging it gives the paid ticket. The table
    ''' state changes only for a charged ticket that is not a sub-ticket of a split.
    ''' </summary>
    Private Sub ImprimirCuenta()
        If Cobrado AndAlso _ticket.idTicketDividido = 0 Then
            db.UpdateEstadoMesa(_ticket.Mesa, 3) 'Liberar mesa
        End If
        ticketImprimible = GeneraTicketImprimible(_ticket, Cobrado, "")

        ' Prints only when the generator produced something.
        If Not ticketImprimible Is Nothing Then
            PrintTicket(ticketImprimible, False, String.Empty)
        End If

    End Sub

    ''' <summary>
    ''' Returns False and leaves the ticket untouched when the amounts don't cover the total.
    ''' Otherwise it copies the form's values into the ticket's payment fields: overwritten on a
    ''' first charge, added to when settling a pending one. It records the charge, takes the used
    ''' balance from the client, marks the ticket inactive and saves it.
    ''' </summary>
    Private Function CobrarTicket() As Boolean
        If CantidadEsCorrecta() Then
            Dim tarjetaRegalo As Decimal = 0.0
            Dim cuponDescuento As Decimal = 0.0
            Dim entregado As Decimal = 0.0
            Dim saldo As Decimal = 0.0
            Dim cambio As Decimal = 0.0
            Dim cambioTransferido As Decimal = 0.0


            If txtTarjetaRegalo.IsValid AndAlso IsNumeric(txtTarjetaRegalo.Text) Then
                ' Assigned straight from the text with implicit String-to-Decimal conversion.
                tarjetaRegalo = txtTarjetaRegalo.Text
                If _cobroPendiente = 0 Then
                    'SOLO EN EL PRIMER COBRO
                    _ticket.PagoTarjetaRegalo = tarjetaRegalo
                End If


            End If
            cuponDescuento = 0.0
            ' The combo text is the coupon percentage, 0 to 100.
            cuponDescuento = cboCuponDescuento.Text
            If _cobroPendiente = 0 Then
                'SOLO EN EL PRIMER COBRO
                _ticket.PagoCuponDescuento = cuponDescuento
            End If

            If txtEntregado.IsValid AndAlso IsNumeric(txtEntregado.Text) Then
                entregado = txtEntregado.Text
                ' PagoEntrega is overwritten in both modes; in pending mode it is then passed to
                ' UpdateCobro only indirectly through the other fields.
                _ticket.PagoEntrega = entregado
            End If
            ' The balance is taken from the Text, which LoadSaldoCliente sets to the rounded
            ' positive balance or "0,00".
            If txtSaldoCliente.IsValid AndAlso IsNumeric(txtSaldoCliente.Text) Then
                saldo = txtSaldoCliente.Text
                If _cobroPendiente = 0 Then
                    'SOLO EN EL PRIMER COBRO
                    _ticket.PagoSaldo = saldo
                Else
                    'SI ES UN COBRO DE PAGO DE ENTREGA, SUMA DE COBRO
                    _ticket.PagoSaldo += saldo

                End If
            End If
            cambio = 0.0
            cambioTransferido = 0.0
            ' Change goes either to the transferred field or to the returned field, never both,
            ' decided by the label CalculaCampos wrote.
            If txtCambio.Text = "TRANSFERIDO" Then
                'Si hay cambio, y el cliente tiene ID (Es un cliente real), siempre se transfiere
                cambioTransferido = CType(txtCambio.Tag, Decimal)
                If _cobroPendiente = 0 Then
                    'SOLO EN EL PRIMER COBRO
                    _ticket.PagoCambioTransferido = cambioTransferido
                Else
                    'SI ES UN COBRO DE PAGO DE ENTREGA, SUMA DE COBRO
                    _ticket.PagoCambioTransferido += cambioTransferido
                End If

            Else
                cambio = CType(txtCambio.Tag, Decimal)
                If _cobroPendiente = 0 Then
                    'SOLO EN EL PRIMER COBRO
                    _ticket.PagoCambioDevuelto = cambio
                Else
                    'SI ES UN COBRO DE PAGO DE ENTREGA, SUMA DE COBRO
                    _ticket.PagoCambioDevuelto += cambio

                End If
            End If
            ' Relies on LoadMibelor having filled and selected an item; the count is stored along
            ' with its euro value.
            If _cobroPendiente = 0 Then
                'SOLO EN EL PRIMER COBRO
                _ticket.PagoMibelor = CType(cboMibelor.SelectedItem, Oliveiro).Cantidad
                _ticket.PagoMibelorEuros = Mibelor
            Else
                'SI ES UN COBRO DE PAGO DE ENTREGA, SUMA DE COBRO
                _ticket.PagoMibelor += CType(cboMibelor.SelectedItem, Oliveiro).Cantidad
                _ticket.PagoMibelorEuros += Mibelor
            End If
            _ticket.PagoMedio = CType(cboMediosPago.SelectedItem, MedioPago).id
            If _cobroPendiente = 0 Then
                ' Example: an amount due of 45.50 with a 10.00 gift card is recorded as 35.50.
                ImporteModificado -= tarjetaRegalo
                db.InsertCobro(_ticket.ID, _ticket.Importe, _ticket.PagoEntrega, _ticket.PagoSaldo, _ticket.PagoMedio, _ticket.PagoCuponDescuento, DescuentoAplicado, tarjetaRegalo, _
                               _ticket.PagoMibelor, _ticket.PagoMibelorEuros, _ticket.PagoCambioDevuelto, _ticket.PagoCambioTransferido, ImporteModificado, _ticket.IdCliente, _ticket.Canon)
            End If

            ' The whole displayed balance is consumed, recorded as a negative movement. Example: a
            ' balance of 5.00 stores -5.00.
            If _ticket.IdCliente > 0 AndAlso saldo > 0 Then
                db.InsertSaldoCliente(_ticket.ID, _ticket.IdCliente, -1 * saldo)
            End If

            ' Activo = 0 is also what btImprimirFactura requires before allowing an invoice.
            _ticket.Activo = 0
            db.UpdateTicket(_ticket)
            Return True
        Else
            MessageBox.Show("El importe entregado no es suficiente o es incorrecto", "Importe insuficiente", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If


    End Function

    ''' <summary>
    ''' Passes when other payments plus the delivered amount reach the total. Example: 16.00 + 29.50
    ''' against 45.50 passes, and 16.00 + 29.49 fails. It uses the fields from the last
    ''' CalculaCampos run with a freshly parsed delivered amount.
    ''' </summary>
    Private Function CantidadEsCorrecta() As Boolean
        Dim otrosPagos As Decimal = 0
        otrosPagos = Math.Round(TarjetasRegalo + Mibelor + SaldoCliente, 2)
        Dim entregado As Decimal = 0
        If txtEntregado.IsValid AndAlso IsNumeric(txtEntregado.Text) Then entregado = Math.Round(CDec(txtEntregado.Text), 2)
        If Math.Round(otrosPagos + entregado, 2) >= CDec(txtTotal.Tag) Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub Cobrar()

        ' The cash drawer opens for every method but id 2, before the confirmation, so it opens
        ' even if the user then answers No.
        If Not cboMediosPago.SelectedItem Is Nothing AndAlso CType(cboMediosPago.SelectedItem, MedioPago).id <> 2 Then
            AbrirCajon()
        End If
        If MessageBox.Show("¿Confirma pago realizado?", "Pago realizado", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' After a successful charge every payment control is locked, so the figures can't
            ' change after being recorded.
            If CobrarTicket() Then
                btCobrar.Enabled = False
                txtTarjetaRegalo.Enabled = False
                cboCuponDescuento.Enabled = False
                txtSaldoCliente.Enabled = False
                cboMibelor.Enabled = False
                cboMediosPago.Enabled = False
                btDividirPago.Enabled = False
                btPagarSeparado.Enabled = False
                txtEntregado.Enabled = False
                If txtCambio.Text = "TRANSFERIDO" AndAlso _ticket.IdCliente > 0 Then
                    If txtCambio.IsValid AndAlso IsNumeric(txtCambio.Tag) AndAlso _ticket.IdCliente > 0 AndAlso CType(txtCambio.Tag, Decimal) > 0 Then
                        ' The positive surplus shown as transferred is credited to the client's
                        ' balance.
                        db.InsertSaldoCliente(_ticket.ID, _ticket.IdCliente, txtCambio.Tag)
                    End If
                End If

                If _cobroPendiente > 0 Then
                    ' In pending mode the earlier charge row is updated with the accumulated
                    ' totals instead of a new row being inserted.
                    db.UpdateCobro(_cobroPendiente, _ticket.PagoSaldo, _ticket.PagoCambioDevuelto, _ticket.PagoCambioTransferido, _ticket.PagoMedio, _ticket.PagoMibelor, _ticket.PagoMibelorEuros)
                End If

                If _ticket.IdCliente > 0 Then
                    'cliente válido
                    LoadSaldoCliente()
                End If
                ' Set before printing so the printed ticket is the paid one. This also stops
                ' CalculaCampos from running again.
                Cobrado = True
                ImprimirCuenta()

            End If
        End If

    End Sub

    ''' <summary>
    ''' The picker returns the chosen client in its Tag; anything else reverts the ticket to
    ''' "CONTADO" with id 0. The ticket is saved, then the balance, Mibelor and payment methods are
    ''' reloaded, because method 4 depends on having a client.
    ''' </summary>
    Private Sub SeleccionaCliente()
        Dim frm As Form = NewForm(Me, Formulario.frmClientesShow, _ticket.IdCliente, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
        If frm.Tag IsNot Nothing AndAlso TypeOf frm.Tag Is Cliente Then
            lbNombreCliente.Text = DirectCast(frm.Tag, Cliente).Nombre
            _ticket.IdCliente = DirectCast(frm.Tag, Cliente).id
            _ticket.Cliente = DirectCast(frm.Tag, Cliente).Nombre
        Else
            lbNombreCliente.Text = "CONTADO"
            _ticket.IdCliente = 0
            _ticket.Cliente = String.Empty
        End If
        db.UpdateTicket(_ticket)
        CargaCliente()
    End Sub

    ''' <summary>
    ''' Splits the ticket into N sub-tickets. The first N-1 get equal rounded shares and the last
    ''' gets what remains, so the parts add up exactly to the whole. Example: 100.00 for 3 payers
    ''' gives 33.33, 33.33 and 33.34.
    ''' </summary>
    Private Sub DividirPago()

        If btDividirPago.Text = "DIVIDIR PAGO" Then
            Dim frm As New frmPagadores
            frm.ShowDialog()

            ' The payer count comes back in the dialog's Tag and must be above 1; anything else
            ' shows an error.
            If frm.Tag IsNot Nothing AndAlso IsNumeric(frm.Tag) AndAlso CType(frm.Tag, Integer) > 1 Then
                _ticket.Pagadores = frm.Tag
                _ticket.Bloqueado = True
                db.UpdateTicket(_ticket)

                Dim ImpuestosTicket As New Dictionary(Of String, Decimal)
                Dim BasesTicket As New Dictionary(Of String, Decimal)
                Dim ImpuestosSubTicket As New Dictionary(Of String, Decimal)
                Dim BasesSubTicket As New Dictionary(Of String, Decimal)
                ' Base minus euro and percentage discounts. Example: base 200 with 20 of discounts
                ' gives 180.
                Dim total As Decimal = _ticket.ImporteBase - (_ticket.DescuentoEuros + _ticket.DescuentoPorcentajeAplicado)
                ' Overall discount as a percentage of the base, for example 100 - 180 × 100 / 200
                ' = 10. A base of 0 makes this Decimal division throw.
                Dim totalPorcentaje As Decimal = 100 - ((total * 100) / _ticket.ImporteBase)
                Dim dt As DataTable = db.GetImpuestosTicket(_ticket.ID)
                For Each dr As DataRow In dt.Rows
                    ImpuestosTicket(dr("NombreImpuesto").ToString) = Math.Round(dr("Importe"), 2)
                    BasesTicket(dr("NombreImpuesto").ToString) = Math.Round(dr("Base"), 2)
                Next
                Dim subImporte As Decimal = 0.0
                ' Per-payer canon, rounded. The last sub-ticket absorbs the rounding difference
                ' through the Canon remainder.
                Dim CanonPagadorRedondeado As Decimal = Math.Round(_ticket.Canon / _ticket.Pagadores, 2)
                Dim sumaImpuestos As Decimal = 0.0
                ' Each tax and its base are divided per payer. sumaImpuestos is the sum of the
                ' rounded per-payer tax amounts.
                For Each key As String In ImpuestosTicket.Keys
                    ImpuestosSubTicket(key) = Math.Round(ImpuestosTicket(key) / _ticket.Pagadores, 2)
                    BasesSubTicket(key) = Math.Round(BasesTicket(key) / _ticket.Pagadores, 2)
                    sumaImpuestos += Math.Round(ImpuestosTicket(key) / _ticket.Pagadores, 2)
                Next

                Dim Importe As Decimal = _ticket.Importe
                Dim Canon As Decimal = _ticket.Canon
                Dim Total2 As Decimal = total
                Dim ImporteBase As Decimal = _ticket.ImporteBase

                Dim DescuentoEuros As Decimal = _ticket.DescuentoEuros
                Dim DescuentoPorcentaje As Decimal = _ticket.DescuentoPorcentajeAplicado

                Dim SubTotalPorcentaje As Decimal = Math.Round(total / _ticket.Pagadores, 2)
                Dim SubTotal As Decimal = Math.Round(_ticket.ImporteBase / _ticket.Pagadores, 2)
                Dim idSubTicket As Integer = 0
                For i As Integer = 1 To _ticket.Pagadores - 1
                    ' When prices include taxes the tax share is not added again. Otherwise each
                    ' payer's amount is the net share + canon + taxes.
                    If _ticket.ImpuestosIncluidos Then
                        subImporte = SubTotalPorcentaje + CanonPagadorRedondeado
                    Else
                        subImporte = SubTotalPorcentaje + CanonPagadorRedondeado + sumaImpuestos
                    End If

                    ' The last argument is this sub-ticket's discount: its base share minus its
                    ' discounted share.
                    idSubTicket = db.InsertSubTicket(_ticket.ID, subImporte, SubTotal, sumaImpuestos, CanonPagadorRedondeado, _ticket.ImpuestosIncluidos, _
                    0.0, Math.Round(totalPorcentaje, 2), (SubTotal - SubTotalPorcentaje))
                    ' Running remainders: each equal share is subtracted so the final sub-ticket
                    ' gets exactly what is left.
                    Importe -= subImporte
                    Canon -= CanonPagadorRedondeado
                    Total2 -= SubTotalPorcentaje
                    ImporteBase -= SubTotal
                    For Each key As String In ImpuestosSubTicket.Keys
                        db.InsertImpuestoTicket(idSubTicket, key, FormatNumber(ImpuestosSubTicket(key), 2), FormatNumber(BasesSubTicket(key), 2))
                        ' Tax and base remainders per name feed the final sub-ticket's tax rows.
                        ImpuestosTicket(key) -= ImpuestosSubTicket(key)
                        BasesTicket(key) -= BasesSubTicket(key)
                    Next
                Next

                'ticket restante, los valores se cogen de la "resta"
                Dim _idnuevoDivivido As Integer = 0
                Dim ImpuestosTotal As Decimal = 0.0
                For Each key As String In ImpuestosTicket.Keys
                    ImpuestosTotal += ImpuestosTicket(key)
                Next
                ' The last sub-ticket takes every remainder. Its discount is the remaining base
                ' minus the remaining discounted total.
                _idnuevoDivivido = db.InsertSubTicket(_ticket.ID, Importe, ImporteBase, ImpuestosTotal, Canon, _ticket.ImpuestosIncluidos, _
                0.0, Math.Round(totalPorcentaje, 2), (ImporteBase - Total2))
                For Each key As String In ImpuestosTicket.Keys
                    db.InsertImpuestoTicket(_idnuevoDivivido, key, FormatNumber(ImpuestosTicket(key), 2), FormatNumber(BasesTicket(key), 2))
                Next

                ' Pagadores was saved above, so reopening this ticket later also routes straight
                ' to the divided form in LoadForm.
                Me.Hide()
                Me.Close()
                Dim frm2 As Form = NewForm(Me.Owner, Formulario.frmCuentaDividida, _ticket.ID, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
            Else
                MessageBox.Show("Se ha producido un error al capturar el número de pagadores", "Error 1", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The flag is saved before this form closes, so LoadForm routes this ticket to the
    ''' separate-payment form from then on.
    ''' </summary>
    Private Sub PagarPorSeparado()
        If MessageBox.Show("¿Pagar por separado?", "Pagar por separado", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            _ticket.PagarPorSeparado = True
            db.UpdateTicket(_ticket)
            Me.Hide()
            Me.Close()
            Dim frm As Form = NewForm(Me.Owner, Formulario.frmPagarPorSeparado, 0, 0, 0, Nothing, _ticket, "", "", Nothing, 0D, False, 1, 0, False, "", "")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as separate payment: the flag is saved, so later openings go directly to the
    ''' manual split form.
    ''' </summary>
    Private Sub DividirPagoManualmente()
        If MessageBox.Show("¿Dividir manualmente el pago?", "Dividir manualmente el pago", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            _ticket.PagoDivididoManual = True
            db.UpdateTicket(_ticket)
            Me.Hide()
            Me.Close()
            Dim frm As Form = NewForm(Me.Owner, Formulario.frmDividirPagoManual, 0, 0, 0, Nothing, _ticket, "", "", Nothing, 0D, False, 1, 0, False, "", "")
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the method list from the active methods in the database and keeps the previously
    ''' selected position when it still exists. Ids 5 and 6 are not added as methods; they only show
    ''' the gift card and coupon panels.
    ''' </summary>
    Private Sub LoadMediosPago()

        Dim dt As DataTable = db.GetFormasPagoActivas
        Dim posicion As Integer = 0

        If Not cboMediosPago.SelectedItem Is Nothing Then
            posicion = cboMediosPago.SelectedIndex
        End If

        cboMediosPago.Items.Clear()
        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                If CInt(dr("id")) < 4 Then
                    cboMediosPago.Items.Add(New MedioPago(dr("id"), dr("Nombre").ToString))
                ElseIf CInt(dr("id")) = 4 Then
                    'Pendiente sólo si tiene cliente asociado y tiene Permisos y no es un pago parcial
                    If _ticket.IdCliente > 0 AndAlso CompruebaPermisos(Permisos.CobrarTicketPendiente, False) AndAlso _cobroPendiente = 0 Then
                        cboMediosPago.Items.Add(New MedioPago(dr("id"), dr("Nombre").ToString))
                    End If
                ElseIf CInt(dr("id")) = 5 Then
                    pnlTarjetaRegalo.Visible = True
                ElseIf CInt(dr("id")) = 6 Then
                    pnlCuponDescuento.Visible = True
                End If
            Next
            If _cobroPendiente > 0 AndAlso (UsuarioLogueado.ID = 6666 OrElse UsuarioLogueado.ID = 9999) Then
                cboMediosPago.Items.Add(New MedioPago(7, "Domiciliado"))
                cboMediosPago.Items.Add(New MedioPago(8, "Transferencia"))
            End If
            ' Items.Clear drops the selection, so the old index is restored, or the first item is
            ' used if the list got shorter.
            If cboMediosPago.Items.Count > posicion Then
                cboMediosPago.SelectedIndex = posicion
            Else
                cboMediosPago.SelectedIndex = 0
            End If
        Else
            ' With no payment methods the form cannot charge anything, so it closes.
            MessageBox.Show("No ha definido ningún medio de pago", "Definir medios de pago", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' A client row yields one item for every count from 0 to the client's Mibelor, so 0 is
    ''' always selectable. Example: 3 Mibelor valued at 0.50 give items 0 to 3, and picking 2
    ''' gives 1.00.
    ''' </summary>
    Private Sub LoadMibelor()
        cboMibelor.Items.Clear()
        Dim dt As DataTable = db.GetMibelor(_ticket.IdCliente)
        ' Exactly one row is treated as a client's holding; any other count falls back to a single
        ' zero entry worth 0.
        If dt.Rows.Count = 1 Then
            'MIBELOR CLIENTE 
            MibelorCliente = CType(dt.Rows(0)("Mibelor"), Integer)
            ' The upper bound is inclusive, so a client with n Mibelor gets n + 1 entries.
            For index = 0 To CType(dt.Rows(0)("Mibelor"), Integer)
                cboMibelor.Items.Add(New Oliveiro(index, CType(dt.Rows(0)("Valor"), Decimal)))
            Next
            If cboMibelor.Items.Count > 0 Then
                cboMibelor.SelectedIndex = 0
            End If
        Else
            'CONTADO
            cboMibelor.Items.Add(New Oliveiro(0, 0.0))
            cboMibelor.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Only a positive balance is shown as usable. Zero, negative, missing rows or no client all
    ''' give 0, so a debt is never counted as payment.
    ''' </summary>
    Private Sub LoadSaldoCliente()
        If _ticket.IdCliente > 0 Then

            Dim dt As DataTable = db.GetSaldoCliente(_ticket.IdCliente)
            If dt.Rows.Count = 1 Then
                If CType(dt.Rows(0)("Saldo"), Decimal) > 0 Then
                    txtSaldoCliente.Text = "" & Math.Round(CDec(dt.Rows(0)("Saldo")), 2)
                    txtSaldoCliente.Tag = Math.Round(CDec(dt.Rows(0)("Saldo")), 2)
                Else
                    txtSaldoCliente.Text = "0,00"
                    txtSaldoCliente.Tag = 0
                End If
            Else
                txtSaldoCliente.Text = "0,00"
                txtSaldoCliente.Tag = 0
            End If
        Else
            txtSaldoCliente.Text = "0,00"
            txtSaldoCliente.Tag = 0
        End If
    End Sub

    ''' <summary>
    ''' Each payment input, down to every key press in the text boxes, triggers a full
    ''' recalculation.
    ''' </summary>
    Private Sub cboCuponDescuento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCuponDescuento.SelectedIndexChanged
        CalculaCampos()
    End Sub
    Private Sub txtTarjetaRegalo_KeyUp(sender As Object, e As KeyEventArgs) Handles txtTarjetaRegalo.KeyUp
        CalculaCampos()
    End Sub
    Private Sub txtEntregado_KeyUp(sender As Object, e As KeyEventArgs) Handles txtEntregado.KeyUp
        CalculaCampos()
    End Sub
    Private Sub cboMibelor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMibelor.SelectedIndexChanged
        CalculaCampos()
    End Sub
    Private Sub cboMediosPago_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMediosPago.SelectedIndexChanged
        CalculaCampos()
    End Sub
    Private Sub btImprimirCuenta_Click(sender As Object, e As EventArgs) Handles btImprimirCuenta.Click
        ImprimirCuenta()
    End Sub
    Private Sub btCobrar_Click(sender As Object, e As EventArgs) Handles btCobrar.Click
        Cobrar()
    End Sub
    Private Sub btClose_Click(sender As Object, e As EventArgs) Handles btClose.Click
        Me.Close()
    End Sub
    Private Sub txtEntregado_Click(sender As Object, e As EventArgs) Handles txtEntregado.Click
        txtEntregado.SelectAll()
    End Sub
    Private Sub txtTarjetaRegalo_Click(sender As Object, e As EventArgs) Handles txtTarjetaRegalo.Click
        txtTarjetaRegalo.SelectAll()
    End Sub
    ''' <summary>
    ''' After a charge that is not a split sub-ticket, the owner form is closed too. This form is
    ''' first re-owned by the owner's owner, so it is detached before the old owner closes. This
    ''' needs both owners to be set.
    ''' </summary>
    Private Sub frmCuenta_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Cobrado AndAlso _ticket.idTicketDividido = 0 Then 'No cerramos el formulario madre si es un ticket pagado, pagado parcialmente, mesa dividida, etc
            Dim frm1 As Form = Me.Owner
            Dim frm2 As Form = Me.Owner.Owner
            Me.Owner = Nothing
            Me.Owner = frm2
            frm1.Close()
        End If
    End Sub
    ''' <summary>
    ''' The coupon items 0 to 100 must exist before LoadForm, since CalculaCampos parses the coupon
    ''' combo's text as a number.
    ''' </summary>
    Private Sub frmCuenta_Load(sender As Object, e As EventArgs) Handles Me.Load
        t = New System.Windows.Forms.Timer
        t.Interval = 500
        t.Start()
        For index = 0 To 100
            cboCuponDescuento.Items.Add(index)
        Next
        cboCuponDescuento.SelectedIndex = 0
        LoadForm()
        ' Without either client permission the name label is disabled, which also blocks the
        ' client picker it opens on click.
        If Not (CompruebaPermisos(Permisos.Clientes, False) OrElse CompruebaPermisos(Permisos.ClientesGestion, False)) Then
            lbNombreCliente.Enabled = False
        End If

    End Sub
    Private Sub t_Tick(sender As Object, e As EventArgs) Handles t.Tick
        txtEntregado.Focus()
        t.Stop()
    End Sub

    Private Sub lbNombreCliente_Click(sender As Object, e As EventArgs) Handles lbNombreCliente.Click
        SeleccionaCliente()
    End Sub

    Private Sub btDividirPago_Click(sender As Object, e As EventArgs) Handles btDividirPago.Click
        DividirPago()
    End Sub

    Private Sub btPagarSeparado_Click(sender As System.Object, e As System.EventArgs) Handles btPagarSeparado.Click
        PagarPorSeparado()
    End Sub

    Private Sub btDivision_Click(sender As System.Object, e As System.EventArgs) Handles btDivision.Click
        DividirPagoManualmente()
    End Sub
    ''' <summary>
    ''' An invoice needs a completed first charge (Activo = 0, not pending mode) and a client. The
    ''' invoice form returns the new id as an Integer in its Tag, which is saved before reprinting.
    ''' </summary>
    Private Sub btImprimirFactura_Click(sender As Object, e As EventArgs) Handles btImprimirFactura.Click
        If _ticket.Activo = 0 AndAlso _cobroPendiente = 0 Then
            If _ticket.IdCliente > 0 Then

                Dim frm As Form = NewForm(Me, Formulario.frmFactura, _ticket.ID, _ticket.IdCliente, _ticket.IdFactura, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
                If TypeOf frm.Tag Is Integer Then
                    _ticket.IdFactura = frm.Tag
                    db.UpdateTicket(_ticket)
                    ImprimirCuenta()
                End If

            Else
                MessageBox.Show("Para generar una factura, seleccione primero un cliente", "No hay cliente seleccionado", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("No puede generar una factura de un ticket que no haya sido abonado completamente", "Ticket no abonado", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

End Class
