''' <summary>
''' Builds the end-of-session cash summary for the open session and records the closing count. The
''' constructor finds the open session and loads its tickets into dgvZ. It then fills fields from
''' single-row queries for supplier payments, cash taken out, cash put in and change. Only after all
''' of that does it run CalculaImportes, which reads both the grid and those fields. The fifteen
''' textboxes hold the counted values, and each key release recomputes txtTotal against the expected
''' total. Saving passes the textboxes to a full or partial close, chosen by the button's text, then
''' closes this form according to its owner.
''' </summary>
Public Class frmCerrarSesion

    Private Objetivo As Decimal
    ''' <summary>
    ''' Opening cash of the session, read from its TotalEnCaja column; stays 0 when no single open
    ''' session is found.
    ''' </summary>
    Private Inicial As Decimal = 0
    ''' <summary>
    ''' Stays 0 unless exactly one open session row is returned; the constructor uses 0 to mean
    ''' there is nothing to close.
    ''' </summary>
    Private idSesion As Integer = 0


    ''' <summary>
    ''' Session-wide amounts filled by the Carga methods before CalculaImportes reads them; each
    ''' stays 0 when its query does not return exactly one row.
    ''' </summary>
    Private Proveedores As Decimal = 0
    Private Sacado As Decimal = 0
    Private Metido As Decimal = 0
    Private Cambio As Decimal = 0

    Public Sub New(id As Integer)

        InitializeComponent()

        CargaCabecera(Cabecera, "")

        ' The button text set here is the only record of the mode; btGuardar_Click compares
        ' against these exact strings. With any id other than 0 or 1 the designer text stays, and
        ' saving does nothing.
        If id = 0 Then
            btGuardar.Text = "Guardar y cerrar sesión"
        ElseIf id = 1 Then
            btGuardar.Text = "Guardar y cerrar sesión parcial"
        End If

        ' Order matters: every later load is keyed by idSesion. CalculaImportes must come last
        ' because it reads the grid and all four amount fields.
        CargaSesionAbierta()
        If idSesion > 0 Then
            CargaZ()

            CargaPagosProveedores()
            CargaSacado()
            CargaMetido()

            CargaCambio()

            CalculaImportes()

        Else
            MessageBox.Show("No hay ninguna sesión abierta en este momento", "No hay sesión abierta", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Close()
        End If


    End Sub


    ''' <summary>
    ''' Walks every ticket row in dgvZ, splits its amount by payment method, and writes each total
    ''' to a label with two-decimal Text and the raw Decimal in Tag. It then derives the expected
    ''' cash in the drawer.
    ''' </summary>
    Private Sub CalculaImportes()

        Dim sumaImportes As Decimal = 0
        Dim sumaTarjetaRegalo As Decimal = 0
        Dim sumaCheque As Decimal = 0
        Dim sumaEfectivo As Decimal = 0
        Dim sumaTarjeta As Decimal = 0
        Dim sumaPendiente As Decimal = 0
        Dim sumaCaja As Decimal = 0
        Dim sumaCuponesDescuento As Decimal = 0
        Dim sumaMibelor As Integer = 0
        Dim sumaImpuestos As Decimal = 0
        Dim gastadoSaldo As Decimal
        Dim cambioTransferido As Decimal
        Dim canon As Decimal

        For Each row As DataGridViewRow In dgvZ.Rows

            sumaImportes += CDec(row.Cells("Importe").Value)

            ' The part of the ticket not covered by Caja_MibelorValor and SaldoGastado. Example:
            ' Importe 30, MibelorValor 5, SaldoGastado 0 gives 25.
            Dim diferencia As Decimal = CDec(row.Cells("Importe").Value) - (CDec(row.Cells("Caja_MibelorValor").Value) + CDec(row.Cells("SaldoGastado").Value))

            ' A non-negative remainder is charged to the row's payment method. A negative one
            ' means MibelorValor plus SaldoGastado exceed the ticket, and the method totals are
            ' left untouched.
            If diferencia >= 0 Then

                ' The gift-card part is moved out of the method's share. Example: remainder 25
                ' with Caja_TarjetaRegalo 10 paid by Tarjeta adds 10 to gift cards and 15 to card.
                ' A payment text outside these four cases adds to no method total.
                Select Case row.Cells("Forma de Pago").Value.ToString
                    Case "Efectivo"
                        sumaTarjetaRegalo += CDec(row.Cells("Caja_TarjetaRegalo").Value)
                        sumaEfectivo += diferencia - CDec(row.Cells("Caja_TarjetaRegalo").Value)
                    Case "Tarjeta"
                        sumaTarjetaRegalo += CDec(row.Cells("Caja_TarjetaRegalo").Value)
                        sumaTarjeta += diferencia - CDec(row.Cells("Caja_TarjetaRegalo").Value)
                    Case "Cheque"
                        sumaTarjetaRegalo += CDec(row.Cells("Caja_TarjetaRegalo").Value)
                        sumaCheque += diferencia - CDec(row.Cells("Caja_TarjetaRegalo").Value)
                    Case "Dejar Pendiente"
                        sumaTarjetaRegalo += CDec(row.Cells("Caja_TarjetaRegalo").Value)
                        sumaPendiente += diferencia - CDec(row.Cells("Caja_TarjetaRegalo").Value)
                End Select

                ' sumaCaja is accumulated in both branches but is not shown on any label here.
                sumaCaja += CDec(row.Cells("Caja_MibelorValor").Value) - CDec(row.Cells("CambioTransferido").Value)

            Else

                ' Here diferencia is negative, so MibelorValor is reduced by the excess. Example:
                ' Importe 3, MibelorValor 5, SaldoGastado 0 gives diferencia -2 and adds 3.
                sumaCaja += CInt(row.Cells("Caja_MibelorValor").Value) + diferencia


            End If

            sumaMibelor += CInt(row.Cells("Caja_Mibelor").Value)
            ' Coupon total combines the ticket-level discount and the euro discount taken at the
            ' till.
            sumaCuponesDescuento += CDec(row.Cells("Ticket_Descuento").Value) + CDec(row.Cells("Caja_DescuentoEuros").Value)

            sumaImpuestos += CDec(row.Cells("Impuestos").Value)


            gastadoSaldo += CDec(row.Cells("SaldoGastado").Value)
            cambioTransferido += CDec(row.Cells("CambioTransferido").Value)
            canon += CDec(row.Cells("Ticket_Canon").Value)

        Next

        ' Each label pairs the rounded display text with the unrounded value in Tag.
        lbTotalVendido.Text = String.Format("{0}€", FormatNumber(sumaImportes, 2))
        lbTotalVendido.Tag = sumaImportes

        Dim sumaNeta As Decimal = sumaImportes - (sumaImpuestos + canon)


        lbEfectivo.Text = String.Format("{0}€", FormatNumber(sumaEfectivo, 2))
        lbEfectivo.Tag = sumaEfectivo
        lbTarjeta.Text = String.Format("{0}€", FormatNumber(sumaTarjeta, 2))
        lbTarjeta.Tag = sumaTarjeta
        lbCheque.Text = String.Format("{0}€", FormatNumber(sumaCheque, 2))
        lbCheque.Tag = sumaCheque
        lbTarjetasRegalo.Text = String.Format("{0}€", FormatNumber(sumaTarjetaRegalo, 2))
        lbTarjetasRegalo.Tag = sumaTarjetaRegalo
        lbCuponesDescuento.Text = String.Format("{0}€", FormatNumber(sumaCuponesDescuento, 2))
        lbCuponesDescuento.Tag = sumaCuponesDescuento

        lbPendiente.Text = String.Format("{0}€", FormatNumber(sumaPendiente, 2))
        lbPendiente.Tag = sumaPendiente


        lbPagado.Text = String.Format("{0}€", FormatNumber(Proveedores, 2))
        lbPagado.Tag = Proveedores

        lbOtrosMovimientos.Text = String.Format("{0}€", FormatNumber(Sacado, 2))
        lbOtrosMovimientos.Tag = Sacado

        lbInicial.Text = String.Format("{0}€", FormatNumber(Inicial, 2))
        lbInicial.Tag = Inicial

        lbCambio.Text = String.Format("{0}€", FormatNumber(Cambio, 2))
        lbCambio.Tag = Cambio

        ' Example: 100 initial + 50 change + 20 put in + 300 cash − (40 suppliers + 10 taken out)
        ' = 420 expected.
        Dim cjTotalCaja As Decimal = (Inicial + Cambio + Metido + sumaEfectivo) - (Proveedores + Sacado)
        ' Written without FormatNumber, so the text holds the full Decimal followed by €. AddValue
        ' strips the € from this text to compare against the counted total.
        lbTotalEnCaja.Text = String.Format("{0}€", cjTotalCaja)
        ' Tag holds a printable breakdown of the expected cash. Placeholder 7 is Metido, listed
        ' out of numeric order so it appears before the result line.
        lbTotalEnCaja.Tag = String.Format("+ Saldo inicial: {1}{0}+ Cambio añadido: {2}{0}+ Cobrado en efectivo: {3}{0}- Pagos a proveedores: {4}{0}- Sacado de caja: {5}{0}+ Metido en caja: {7}{0}--------------------------{0}= Esperado en caja: {6}",
                                          vbCrLf,
                                          Inicial,
                                          Cambio,
                                          sumaEfectivo,
                                          Proveedores,
                                          Sacado,
                                          cjTotalCaja,
                                          Metido)

    End Sub


    Private Sub CargaSesionAbierta()

        Dim msgError As String = ""
        Dim tbl As DataTable = db.GetSesionAbierta(msgError)


        ' Zero or several open sessions both leave idSesion at 0, which the constructor treats as
        ' no open session.
        If tbl.Rows.Count = 1 Then
            idSesion = tbl.Rows(0)("id")
            Inicial = tbl.Rows(0)("TotalEnCaja")
        End If

    End Sub

    ''' <summary>
    ''' Binds the session's ticket rows to dgvZ. The hidden columns are still read by
    ''' CalculaImportes, so they must stay in the data even though they are not shown.
    ''' </summary>
    Private Sub CargaZ()

        Dim tbl As DataTable = db.GetZ(idSesion)

        dgvZ.DataSource = tbl


        dgvZ.Columns("Caja_DescuentoEuros").Visible = False
        dgvZ.Columns("Caja_Mibelor").Visible = False
        dgvZ.Columns("Caja_MibelorValor").Visible = False
        dgvZ.Columns("Caja_TarjetaRegalo").Visible = False
        dgvZ.Columns("idUsuario").Visible = False
        dgvZ.Columns("idZona").Visible = False

        dgvZ.Columns("SaldoGastado").Visible = False
        dgvZ.Columns("CambioTransferido").Visible = False

        dgvZ.Columns("Ticket_Descuento").Visible = False
        dgvZ.Columns("Ticket_Importe").Visible = False
        dgvZ.Columns("Ticket_Canon").Visible = False
        dgvZ.Columns("Ticket_Impuestos").Visible = False
        dgvZ.Columns("ImpuestosIncluidos").Visible = False


        ' Cliente and Zona absorb the spare width; every other column sizes to its content.
        For Each column As DataGridViewColumn In dgvZ.Columns
            If column.Name = "Cliente" OrElse column.Name = "Zona" Then
                column.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Else
                column.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            End If
        Next

    End Sub

    Private Sub CargaPagosProveedores()
        Dim tbl As DataTable = db.GetPagosProveedores(idSesion)
        If tbl.Rows.Count = 1 Then
            Proveedores = tbl.Rows(0)("Importe")
        End If
    End Sub
    Private Sub CargaSacado()
        Dim tbl As DataTable = db.GetOtros(idSesion, True)
        If tbl.Rows.Count = 1 Then
            ' The stored amount is negated, so a stored -10 becomes 10. That value is then
            ' subtracted from the expected cash.
            Sacado = -1 * CType(tbl.Rows(0)("Importe"), Decimal)
        End If
    End Sub
    Private Sub CargaMetido()
        Dim tbl As DataTable = db.GetOtros(idSesion, False)
        If tbl.Rows.Count = 1 Then
            Metido = tbl.Rows(0)("Importe")
        End If
    End Sub
    Private Sub CargaCambio()
        Dim tbl As DataTable = db.GetCambio(idSesion)
        If tbl.Rows.Count = 1 Then
            Cambio = tbl.Rows(0)("Importe")
        End If
    End Sub


    ''' <summary>
    ''' Selecting the whole text on click lets a new count overwrite the old one in one go.
    ''' </summary>
    Private Sub cell_Click(sender As Object, e As EventArgs) Handles txt01.Click, txt02.Click, _
                                                                            txt05.Click, txt010.Click, txt020.Click, txt050.Click, _
                                                                            txt1.Click, txt2.Click, txt5.Click, txt10.Click, txt20.Click, txt50.Click, _
                                                                            txt100.Click, txt200.Click, txt500.Click

        CType(sender, TextBox).SelectAll()
    End Sub

    ''' <summary>
    ''' Rebuilds txtTotal from scratch on every key release in any count box rather than adjusting
    ''' it incrementally. It starts from 0 and adds each box in turn.
    ''' </summary>
    Private Sub textboxes_KeyUp(sender As Object, e As KeyEventArgs) Handles txt01.KeyUp, txt02.KeyUp, _
                                     txt05.KeyUp, txt010.KeyUp, txt020.KeyUp, txt050.KeyUp, _
                                     txt1.KeyUp, txt2.KeyUp, txt5.KeyUp, txt10.KeyUp, txt20.KeyUp, txt50.KeyUp, _
                                     txt100.KeyUp, txt200.KeyUp, txt500.KeyUp

        txtTotal.Text = 0

        AddValue(txt01.Text, 1)
        AddValue(txt02.Text, 1)
        AddValue(txt05.Text, 1)
        AddValue(txt010.Text, 1)
        AddValue(txt020.Text, 1)
        AddValue(txt050.Text, 1)
        AddValue(txt1.Text, 1)
        AddValue(txt2.Text, 1)
        AddValue(txt5.Text, 1)
        AddValue(txt10.Text, 1)
        AddValue(txt20.Text, 1)
        AddValue(txt50.Text, 1)
        AddValue(txt100.Text, 1)
        AddValue(txt200.Text, 1)
        AddValue(txt500.Text, 1)

    End Sub


    ''' <summary>
    ''' Adds one textbox value times iFactor to txtTotal and recolours both totals. Non-numeric
    ''' input, such as an empty box, is skipped and leaves the total as it was.
    ''' </summary>
    Private Sub AddValue(ByVal iValue As String, ByVal iFactor As Decimal)

        If IsNumeric(iValue) Then

            ' Rounds to two decimals and appends €. Here iFactor is always 1, so each box
            ' contributes exactly the number typed in it.
            txtTotal.Text = String.Format("{0}€", Math.Round(CType(txtTotal.Text, Decimal) + (CType(iValue, Decimal) * iFactor), 2))

            If IsNumeric(txtTotal.Text.Replace("€", String.Empty)) AndAlso IsNumeric(lbTotalEnCaja.Text.Replace("€", String.Empty)) Then

                ' Red marks a counted total below the expected total; equal or higher restores the
                ' normal text colour on both.
                If CType(txtTotal.Text.Replace("€", String.Empty), Decimal) < CType(lbTotalEnCaja.Text.Replace("€", String.Empty), Double) Then
                    txtTotal.ForeColor = Color.Red
                    lbTotalEnCaja.ForeColor = Color.Red
                Else
                    txtTotal.ForeColor = Color.FromArgb(54, 69, 88)
                    lbTotalEnCaja.ForeColor = Color.FromArgb(54, 69, 88)
                End If
            Else
                ' If either text cannot be read as a number, both are shown red, since no
                ' comparison can be made.
                txtTotal.ForeColor = Color.Red
                lbTotalEnCaja.ForeColor = Color.Red
            End If

        End If

    End Sub


    ''' <summary>
    ''' Sends all fifteen counted values and the incidents text to either a full or a partial close.
    ''' Which one is chosen depends on the button text set by the constructor.
    ''' </summary>
    Private Sub btGuardar_Click(sender As Object, e As EventArgs) Handles btGuardar.Click

        If btGuardar.Text = "Guardar y cerrar sesión" Then
            db.UpdateSesionCierra(txt01.Text, _
                             txt02.Text, _
                             txt05.Text, _
                             txt010.Text, _
                             txt020.Text, _
                             txt050.Text, _
                             txt1.Text, _
                             txt2.Text, _
                             txt5.Text, _
                             txt10.Text, _
                             txt20.Text, _
                             txt50.Text, _
                             txt100.Text, _
                             txt200.Text, _
                             txt500.Text, _
                             txtIncidencias.Text)
            MessageBox.Show("Se ha cerrado la sesión", "Sesión cerrada", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ElseIf btGuardar.Text = "Guardar y cerrar sesión parcial" Then
            db.UpdateSesionCierraParcial(txt01.Text, _
                          txt02.Text, _
                          txt05.Text, _
                          txt010.Text, _
                          txt020.Text, _
                          txt050.Text, _
                          txt1.Text, _
                          txt2.Text, _
                          txt5.Text, _
                          txt10.Text, _
                          txt20.Text, _
                          txt50.Text, _
                          txt100.Text, _
                          txt200.Text, _
                          txt500.Text, _
                          txtIncidencias.Text)
            MessageBox.Show("Se ha cerrado la sesión parcialmente", "Sesión cerrada parcialmente", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        ' Owned forms close with their owner. This form is moved to frmX's owner and closed first,
        ' since frmX, disabled while this dialog is open, ignores Close; then both end up closed.
        If Owner.Name = "frmX" Then

            Dim frm As Form = CType(Owner, Form)
            Dim ownerForm As Form = CType(frm.Owner, Form)

            Owner = Nothing

            Owner = ownerForm

            Close()

            frm.Close()

        ElseIf Owner.Name = "frmMenuGeneral" Then
            Close()
        End If

    End Sub

End Class
