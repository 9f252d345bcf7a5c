Imports System.Runtime.InteropServices
Imports MySql.Data.MySqlClient

Public Class frmDividirPagoManual
    Private il As New ImageList
    Private il2 As New ImageList
    Private Breadcrumb As New Stack
    Private _ticketOriginal As Ticket = Nothing
    Private _importeParcial As Decimal = 0
    Private _impuestosParcial As Decimal = 0
    Private _importeParcialPreDescuentos As Decimal = 0
    Private _impuestosParcialPreDescuentos As Decimal = 0
    Private _canonParcial As Decimal = 0
    Private GrupoActivo As Grupo = Grupo.General
    Private ImporteDividido As Decimal = 0
    Private WithEvents t As Timer

    Private Const LVM_FIRST = &H1000
    Private Const LVM_SETICONSPACING = LVM_FIRST + 53

    Private Declare Function SendMessage Lib "User32.dll" Alias "SendMessage" (ByVal Handle As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    Public Shared Sub SetListViewSpacing(ByVal lst As ListView, ByVal x As Integer, ByVal y As Integer)

        ' The icon spacing goes in one lParam, with x in the low word and y in the high word. For
        ' example, x=100 and y=80 give 80*65536+100 = 5242980.
        SendMessage(lst.Handle(), LVM_SETICONSPACING, 0, (y * 65536) + x)

    End Sub

    ''' <summary>
    ''' Pantalla de pago de un ticket iniciado desde la pantalla principal del TPV
    ''' </summary>
    ''' <param name="Ticket">Ticket que se está cobrando</param>
    ''' <remarks></remarks>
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

        'Si el ticket ya tiene un evento elegido, fijamos valores
        If Ticket.Canon > 0 AndAlso Not String.IsNullOrEmpty(Ticket.TipoEvento) Then
            cboCanon.Visible = True
            lbTipoEvento.Visible = True
            ' The saved event type is matched by its exact text against the combo items. If
            ' nothing matches, no item is selected.
            For Each tipo As String In cboCanon.Items
                If tipo = Ticket.TipoEvento Then
                    cboCanon.SelectedItem = tipo
                    Exit For
                End If
            Next
        End If

        _ticketOriginal = Ticket
        _importeParcial = 0
        _importeParcialPreDescuentos = 0
        _impuestosParcial = 0
        _impuestosParcialPreDescuentos = 0
        _canonParcial = 0

        'Cargar saldo y nombre del cliente si lo hay
        If _ticketOriginal.IdCliente > 0 Then
            Dim dtSaldo As DataTable = db.GetSaldoCliente(_ticketOriginal.IdCliente)
            Dim saldo As Decimal = 0

            Dim dtMibelor As DataTable = db.GetMibelor(_ticketOriginal.IdCliente)
            Dim mibelor As Integer = 0

            ' The balance stays 0 unless exactly one row comes back.
            If dtSaldo.Rows.Count = 1 Then
                saldo = dtSaldo.Rows(0)("Saldo")
            End If

            If dtMibelor.Rows.Count = 1 Then
                ' CInt rounds half to even, so a fractional 2.5 is shown as 2.
                mibelor = CInt(CDec(dtMibelor.Rows(0)("Mibelor")))
            Else
                mibelor = 0
            End If

            lbMibelorDisponibles.Text = $"MIBELOR: {mibelor}"
            lbEurosDisponibles.Text = $"EUROS: {saldo}€"
        Else
            lbMibelorDisponibles.Text = "MIBELOR: 0"
            lbEurosDisponibles.Text = "EUROS: 0€"
        End If

        ' This shows the full amount only until Load. GetPagadores then replaces it with the
        ' amount still left to divide.
        txtTotal.Text = _ticketOriginal.Importe
        txtEntregado.Text = String.Empty

        il.ColorDepth = ColorDepth.Depth32Bit
        il2.ColorDepth = ColorDepth.Depth32Bit

        ' This is a one-shot timer. It stops on its first tick, so focus is moved to the amount
        ' box once, about 300 ms after construction.
        t = New Timer
        t.Interval = 300
        t.Start()
    End Sub

    Private Sub frmSistemaTPV_Load(sender As Object, e As EventArgs) Handles Me.Load
        GetPagadores()                          'Rellenamos la tabla con los pagadores actuales
        dgvPagadores.ClearSelection()           'Quitamos la seleccion automatica de la tabla para no confundir
        txtEntregado.Focus()
    End Sub

    Private Sub GetPagadores()
        'Aplicar font size a las celdas de la tabla
        dgvPagadores.AlternatingRowsDefaultCellStyle.Font = New Font("Segoe UI", 14)
        dgvPagadores.DefaultCellStyle.Font = New Font("Segoe UI", 14)

        ' The DataSource is cleared first so the grid rebinds to the fresh table.
        dgvPagadores.DataSource = Nothing

        Dim dt As DataTable = db.GetPagadores(_ticketOriginal.ID)
        dgvPagadores.DataSource = dt

        ' These column names must exist in the result of GetPagadores, or the lookup fails.
        dgvPagadores.Columns("id").Visible = False
        dgvPagadores.Columns("Cliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        dgvPagadores.Columns("Impuestos").Visible = False
        dgvPagadores.Columns("Canon").Visible = False
        dgvPagadores.Columns("Importe").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgvPagadores.Columns("Pagado").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        'Calculamos el importe restante del ticket que aún no ha sido dividido
        ImporteDividido = 0

        If dgvPagadores.RowCount > 0 Then
            For Each row As DataGridViewRow In dgvPagadores.Rows
                ImporteDividido += row.Cells("Importe").Value
            Next
        End If

        ' The Tag keeps the remaining amount as a number, which the zero checks below compare
        ' against.
        txtTotal.Text = Math.Round(_ticketOriginal.Importe - ImporteDividido, 2)
        txtTotal.Tag = Math.Round(_ticketOriginal.Importe - ImporteDividido, 2)

        'Comprobar si el total de los subtickets no coincide exactamente con lo que corresponde y corregirlo
        If dgvPagadores.RowCount > 0 AndAlso txtTotal.Tag = 0D Then

            Dim ImporteSubtickets As Decimal = 0
            Dim CanonSubtickets As Decimal = 0
            Dim ImpuestosSubtickets As Decimal = 0

            For Each row As DataGridViewRow In dgvPagadores.Rows
                ImpuestosSubtickets += row.Cells("Impuestos").Value
                CanonSubtickets += row.Cells("Canon").Value
                ImporteSubtickets += row.Cells("Importe").Value
            Next

            'Si hay alguna diferencia, corregimos al ultimo que no se ha pagado
            If Math.Round(ImpuestosSubtickets, 2) <> Math.Round(_ticketOriginal.Impuestos, 2) OrElse
                    Math.Round(CanonSubtickets, 2) <> Math.Round(_ticketOriginal.Canon, 2) OrElse
                    Math.Round(ImporteSubtickets, 2) <> Math.Round(_ticketOriginal.Importe, 2) Then

                ' The last row of the grid takes the whole rounding difference for taxes, canon
                ' and amount.
                Dim sRowPagador As DataGridViewRow = dgvPagadores.Rows(dgvPagadores.RowCount - 1)

                ' Each correction is the row's own value plus the gap between the original total
                ' and the sum of the shares. For example, shares adding up to 79.99 on an 80.00
                ' ticket move the last row up by 0.01.
                Dim CorreccionCanon As Decimal = sRowPagador.Cells("Canon").Value + (_ticketOriginal.Canon - CanonSubtickets)
                Dim CorreccionImpuestos As Decimal = sRowPagador.Cells("Impuestos").Value + (_ticketOriginal.Impuestos - ImpuestosSubtickets)
                Dim CorreccionImporte As Decimal = sRowPagador.Cells("Importe").Value + (_ticketOriginal.Importe - ImporteSubtickets)

                db.UpdateTicketFixAmounts(sRowPagador.Cells("id").Value, CorreccionImpuestos, CorreccionCanon, CorreccionImporte)
                ' The grid is reloaded by entering this same method again, which runs the paid
                ' check on the corrected rows.
                GetPagadores()
                sRowPagador = Nothing
                Return
            End If

            'Si no hay ninguna persona por pagar, cerramos la mesa para dejarla libre
            Dim allPaid As Boolean = True
            For Each row As DataGridViewRow In dgvPagadores.Rows
                ' Only the exact text "No" counts as unpaid; any other value is treated as paid.
                If row.Cells("Pagado").Value.ToString = "No" Then
                    allPaid = False
                    Exit For
                End If
            Next

            ' The parent ticket is finalised and the table freed only when every share is paid and
            ' no amount is left undivided.
            If allPaid AndAlso txtTotal.Tag = 0D Then
                db.UpdateEstadoTicket(_ticketOriginal.ID, 0)
                db.UpdateEstadoMesa(_ticketOriginal.Mesa, EstadosMesa.Libre)

                Dim frm As Form = Me.Owner
                ' Closing a form also closes the forms it owns. This form is therefore moved to
                ' the owner's owner before frmSistemaTPV is closed, so it is not closed along with
                ' it.
                If Me.Owner.Name = "frmSistemaTPV" Then
                    Dim frmSistemaTPV As Form = Me.Owner.Owner
                    Me.Owner = Nothing
                    Me.Owner = frmSistemaTPV
                    frm.Close()
                End If
                Me.Close()
            End If

            dgvPagadores.ClearSelection()

        End If
    End Sub


    'Actualizar el ticket total en BD y cargar subticket en BD con la cantidad entregada por el cliente
    Private Sub btCuenta_Click(sender As Object, e As EventArgs) Handles btCuenta.Click
        'Comprobamos que los campos introducidos son válidos
        If Not txtEntregado.IsValid OrElse String.IsNullOrEmpty(txtEntregado.Text) OrElse CDec(txtEntregado.Text) > CDec(txtTotal.Text) Then
            MessageBox.Show("La cantidad no es correcta", "Cantidad incorrecta", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else        'Si son correctos, seguimos adelante con el cálculo del importe de este usuario
            ' Proporcion is this payer's share as a percentage of the full ticket, rounded to 2
            ' decimals. For example, 25 paid of an 80 ticket gives 31.25.
            Dim Proporcion As Decimal = Math.Round(CDec(txtEntregado.Text) * 100 / _ticketOriginal.Importe, 2)

            ' Canon is split by the same percentage. For example, a canon of 4.00 at 31.25 gives
            ' 1.25.
            _canonParcial = Math.Round(Proporcion * _ticketOriginal.Canon / 100, 2)
            _importeParcial = txtEntregado.Text

            ' A zero amount or a "No" answer falls through to the error message below, and nothing
            ' is written.
            If _importeParcial > 0 AndAlso MessageBox.Show($"¿Confirmar pago parcial de {CDec(txtEntregado.Text)}€?", "Confirmar pago parcial", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                Dim tck As Ticket = _ticketOriginal
                Dim _Impuestos As New Dictionary(Of String, Decimal)
                Dim _BaseImponibles As New Dictionary(Of String, Decimal)
                ' The fixed-euro coupon and the applied percentage discount are prorated by the
                ' same share.
                Dim ImporteCupon As Decimal = Math.Round(tck.DescuentoEuros * Proporcion / 100, 2)
                Dim PorcentajeCupon As Decimal = tck.DescuentoPorcentaje
                Dim PorcentajeCuponCantidad As Decimal = Math.Round(tck.DescuentoPorcentajeAplicado * Proporcion / 100, 2)

                _impuestosParcial = 0
                _importeParcialPreDescuentos = 0

                'Sacamos los datos de impuestos para tener Impuestos y BI por separado
                'NO LEVANTAMOS LA MESA
                Dim dtImpuestos As DataTable = db.GetImpuestosTicket(tck.ID)
                For Each impuesto As DataRow In dtImpuestos.Rows
                    ' Each tax amount and its base are prorated and rounded one by one, so the
                    ' rounded shares can add up to a little more or less than the ticket.
                    ' GetPagadores corrects that drift once the ticket is fully divided.
                    _Impuestos(impuesto("NombreImpuesto").ToString) = Math.Round(impuesto("Importe") * Proporcion / 100, 2)
                    _impuestosParcial += _Impuestos(impuesto("NombreImpuesto").ToString)
                    _BaseImponibles(impuesto("NombreImpuesto").ToString) = Math.Round(impuesto("Base") * Proporcion / 100, 2)
                    _importeParcialPreDescuentos += _BaseImponibles(impuesto("NombreImpuesto").ToString)
                Next

                'Actualizamos el ticket original escribiendo sus datos calculados en BDD
                tck.Bloqueado = True
                db.UpdateTicket(_ticketOriginal)

                'Creamos el nuevo subTicket
                Dim returnID As Integer
                Dim totalPreDescuentos As Decimal = 0

                ' When taxes are not included, they are taken out of the paid amount along with
                ' the canon, and the discount shares are added back. For example, 25 paid, 2.27
                ' tax, 1.25 canon and 0.50 discounts give 25-(2.27+1.25-0.50) = 21.98. With taxes
                ' included the result is 25-(1.25-0.50) = 24.25.
                If Not _ticketOriginal.ImpuestosIncluidos Then
                    totalPreDescuentos = _importeParcial - (_impuestosParcial + _canonParcial - (PorcentajeCuponCantidad + ImporteCupon))
                Else
                    totalPreDescuentos = _importeParcial - (_canonParcial - (PorcentajeCuponCantidad + ImporteCupon))
                End If

                returnID = db.InsertSubTicket(
                    tck.ID,
                    _importeParcial,
                    totalPreDescuentos,
                    _impuestosParcial,
                    _canonParcial,
                    tck.ImpuestosIncluidos,
                    ImporteCupon,
                    PorcentajeCupon,
                    PorcentajeCuponCantidad)

                'Creamos los impuestos para el nuevo subTicket
                For Each item As String In _Impuestos.Keys
                    db.InsertImpuestoTicket(returnID, item, Math.Round(_Impuestos(item), 2), Math.Round(_BaseImponibles(item), 2))
                Next

                tck = Nothing
                ' Reloading may close this form if the new share completes the division and all
                ' shares are paid.
                GetPagadores()
                'Recargamos la lista de pagadores actuales
                dgvPagadores.ClearSelection()
            Else
                MessageBox.Show("La cantidad no es correcta", "Cantidad incorrecta", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
        txtEntregado.Clear()
        txtEntregado.Focus()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        MessageBox.Show("Chat no disponible en esta versión", "Chat no disponible", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub btAbrirCajon_Click(sender As Object, e As EventArgs)
        If CompruebaPermisos(Permisos.AbrirCajon, True) Then
            MessageBox.Show("Aquí se enviaría la señal de apertura de cajón que tenemos que probar con el TPV")
        End If
    End Sub

    Private Sub PrintTicket()
        MessageBox.Show("Aquí se sacaría el ticket por impresora")
    End Sub

    Private Sub dgvPagadores_SelectionChanged(sender As Object, e As EventArgs) Handles dgvPagadores.SelectionChanged
        ' Payment is offered only for a single selected row that is still unpaid.
        If (dgvPagadores.SelectedRows.Count = 1 AndAlso dgvPagadores.SelectedRows(0).Cells("Pagado").Value.ToString = "No") Then
            btPagarSeleccionado.Visible = True
        Else
            btPagarSeleccionado.Visible = False
        End If
    End Sub

    'Si se selecciona un pagador no pagado y se hace click en el botón de pagar se abre el formulario de cobro
    Private Sub btPagarSeleccionado_Click(sender As Object, e As EventArgs) Handles btPagarSeleccionado.Click
        If dgvPagadores.SelectedRows.Count = 1 Then
            Dim id As Integer = dgvPagadores.SelectedRows(0).Cells("id").Value
            Dim dt As DataTable = db.GetTicket(String.Empty, id)
            If dt.Rows.Count = 1 Then
                Dim row As DataRow = dt.Rows(0)
                Dim tck As Ticket = New Ticket(row, 1, 1, 1D)
                Dim frm As Form = NewForm(Me, Formulario.frmCuenta, 0, tck.NumeroMesa, 0, Nothing, tck, "", "", Nothing, tck.Importe, True, 1, 0, False, "", "")
                'Actualizamos la lista de pagadores
                GetPagadores()
            End If
        End If

    End Sub

    Private Sub dgvPagadores_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles dgvPagadores.RowPostPaint
        'Colores según el pagador haya pagado o no (No-Rojo, Sí-Verde)
        If dgvPagadores.Rows(e.RowIndex).Cells("Pagado").Value.ToString = "No" Then
            ' Unpaid rows are drawn red and paid rows green.
            dgvPagadores.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.FromArgb(217, 83, 79)
        Else
            dgvPagadores.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.FromArgb(92, 184, 92)
        End If

        dgvPagadores.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.White

    End Sub

    Private Sub t_Tick(sender As Object, e As EventArgs) Handles t.Tick
        txtEntregado.Focus()
        t.Stop()
    End Sub

    Private Class Comensal
        Private _id As Integer = 0
        Private _text As String = String.Empty

        Public Sub New(id As Integer, text As String)
            _id = id
            _text = text
        End Sub

        ReadOnly Property ID() As Integer
            Get
                Return Me._id
            End Get
        End Property
        Public Overrides Function ToString() As String
            Return Me._text
        End Function
    End Class

    Private Enum Grupo
        General
        Bebidas
        Entrantes
        Primeros
        Segundos
        Postres
    End Enum

End Class
