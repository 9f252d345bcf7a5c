''' <summary>
''' Informe X (Modo 0) o Z (Modo 1) de una sesión de caja: los tickets cobrados, los totales por
''' forma de pago y el efectivo esperado, con la misma cuenta que frmCerrarSesion.CalculaImportes.
''' idRegistro 0 es la sesión abierta, que se puede cerrar desde aquí (parcial con X, completa con
''' Z); otro valor es una sesión guardada (tpv_sesiones.id), solo de consulta.
''' </summary>
Public Class frmX

    Private _modo As Integer = 0
    Private _sesion As DataRow = Nothing
    Private _titulo As String = String.Empty
    Private _resumen As String = String.Empty

    Public Sub New(Modo As Integer, idRegistro As Integer, Texto As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        CargaCabecera(Cabecera, "")
        _modo = Modo
        Me.Text = Texto

        Dim tbl As DataTable = If(idRegistro = 0, db.GetSesionAbierta(), db.GetSesion(idRegistro))
        If tbl.Rows.Count <> 1 Then
            MessageBox.Show("No hay ninguna sesión abierta en este momento", "No hay sesión abierta", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Close()
            Return
        End If
        _sesion = tbl.Rows(0)

        ' Only the open session can be closed, partially after an X and fully after a Z.
        btCerrarSesion.Visible = (idRegistro = 0)
        btCerrarSesion.Text = If(Modo = 0, "Cerrar sesión parcial", "Cerrar sesión")
        _titulo = String.Format("Informe {0} - Sesión {1} - {2} - {3:dd/MM/yyyy HH:mm}", If(Modo = 0, "X", "Z"), _sesion("id"), _sesion("Nombre"), _sesion("FechaApertura"))
        lbTitulo.Text = _titulo

    End Sub

    Private Sub frmX_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim idSesion As Integer = CInt(_sesion("id"))
        Dim tickets As DataTable = db.GetZ(idSesion)
        dgvZ.DataSource = tickets
        For Each columna As DataGridViewColumn In dgvZ.Columns
            columna.Visible = Not {"Caja_DescuentoEuros", "Caja_Mibelor", "Caja_MibelorValor", "Caja_TarjetaRegalo", "idUsuario", "idZona", "SaldoGastado", "CambioTransferido",
                                   "Ticket_Descuento", "Ticket_Importe", "Ticket_Canon", "Ticket_Impuestos", "ImpuestosIncluidos"}.Contains(columna.Name)
            columna.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        Next

        ' Same arithmetic as frmCerrarSesion.CalculaImportes: the part of each ticket not paid with
        ' Mibelor or balance goes to its payment type, less the gift card amount, which is totalled
        ' on its own.
        Dim porForma As New Dictionary(Of String, Decimal) From {{"Efectivo", 0D}, {"Tarjeta", 0D}, {"Cheque", 0D}, {"Dejar Pendiente", 0D}}
        Dim vendido, regalo, cupones As Decimal
        For Each r As DataRow In tickets.Rows
            vendido += r("Importe")
            Dim diferencia As Decimal = r("Importe") - (r("Caja_MibelorValor") + r("SaldoGastado"))
            Dim forma As String = r("Forma de Pago").ToString
            If diferencia >= 0 AndAlso porForma.ContainsKey(forma) Then
                regalo += r("Caja_TarjetaRegalo")
                porForma(forma) += diferencia - r("Caja_TarjetaRegalo")
            End If
            cupones += r("Ticket_Descuento") + r("Caja_DescuentoEuros")
        Next

        Dim inicial As Decimal = _sesion("TotalEnCaja")
        Dim cambio As Decimal = db.GetCambio(idSesion).Rows(0)("Importe")
        Dim proveedores As Decimal = db.GetPagosProveedores(idSesion).Rows(0)("Importe")
        Dim sacado As Decimal = -1 * CDec(db.GetOtros(idSesion, True).Rows(0)("Importe"))
        Dim metido As Decimal = db.GetOtros(idSesion, False).Rows(0)("Importe")

        Dim totales As New DataTable
        totales.Columns.Add("Concepto")
        totales.Columns.Add("Importe", GetType(Decimal))
        totales.Rows.Add("Total vendido", vendido)
        totales.Rows.Add("Efectivo", porForma("Efectivo"))
        totales.Rows.Add("Tarjeta", porForma("Tarjeta"))
        totales.Rows.Add("Cheque", porForma("Cheque"))
        totales.Rows.Add("Pendiente", porForma("Dejar Pendiente"))
        totales.Rows.Add("Tarjetas regalo", regalo)
        totales.Rows.Add("Cupones descuento", cupones)
        totales.Rows.Add("Saldo transferido", db.GetSaldoTransferido(idSesion).Rows(0)("Importe"))
        totales.Rows.Add("Saldo inicial", inicial)
        totales.Rows.Add("Cambio añadido", cambio)
        totales.Rows.Add("Pagos a proveedores", proveedores)
        totales.Rows.Add("Sacado de caja", sacado)
        totales.Rows.Add("Metido en caja", metido)
        ' As in frmCerrarSesion, the cash put in through frmOtroMotivo is part of the expected cash.
        totales.Rows.Add("Esperado en caja", (inicial + cambio + metido + porForma("Efectivo")) - (proveedores + sacado))
        dgvTotales.DataSource = totales
        dgvTotales.Columns("Importe").DefaultCellStyle.Format = "N2"
        dgvTotales.Columns("Importe").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        _resumen = String.Join("<br>", totales.Rows.Cast(Of DataRow).Select(Function(r) String.Format("{0}: {1}€", r(0), FormatNumber(r(1), 2))))

    End Sub

    Private Sub btImprimir_Click(sender As Object, e As EventArgs) Handles btImprimir.Click
        PrintGrid(dgvZ, wb, _titulo, _resumen)
    End Sub

    Private Sub wb_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted
        If Not wb.DocumentTitle Is Nothing AndAlso wb.DocumentTitle = "Tabla" Then
            wb.ShowPrintPreviewDialog()
        End If
    End Sub

    ''' <summary>
    ''' frmCerrarSesion counts the drawer; its argument is 1 for the partial close of an X and 0 for
    ''' the full close of a Z. Once saved it closes this form too.
    ''' </summary>
    Private Sub btCerrarSesion_Click(sender As Object, e As EventArgs) Handles btCerrarSesion.Click
        NewForm(Me, Formulario.frmCerrarSesion, If(_modo = 0, 1, 0), 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

End Class
