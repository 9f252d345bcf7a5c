Imports System.Globalization
Imports System.Reflection
Imports DallaVan
Imports Xunit

''' <summary>
''' Charging and invoices: frmCuenta (cash, other payments, pending, client, receipt, splits),
''' frmPagadores, frmCuentaDividida, frmDividirPagoManual, frmFactura, frmClientesShow and
''' frmComandas, driven through their own buttons on a table ticket made as the order screen makes
''' it. frmCuenta is opened as frmSistemaTPV's Cobrar opens it, over a stand-in of that screen.
''' </summary>
Public Class CobroTests
    Implements IDisposable
    Private fallo As Exception
    Private ReadOnly pantallas As New List(Of Form)

    ''' <summary>
    ''' Disposes the screens seen, the last opened first, on this thread: a screen left to the
    ''' finalizer would lay out its disposed owner and crash Mono's finalizer thread.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For i As Integer = pantallas.Count - 1 To 0 Step -1
            pantallas(i).Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Runs the steps on the screen and then closes it if still open; the first error is kept.
    ''' </summary>
    Private Function EnPantalla(ByVal pasos As Action(Of Form)) As Action(Of Form)
        Return Sub(f)
                   pantallas.Add(f)
                   Try
                       pasos(f)
                   Catch ex As Exception
                       If fallo Is Nothing Then fallo = ex
                   Finally
                       If f.Visible Then f.Close()
                   End Try
               End Sub
    End Function

    Private Shared Function Unico(ByVal prefijo As String) As String
        Return prefijo & " " & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    Private Shared Sub Pulsa(ByVal f As Form, ByVal boton As String)
        Modal.Control(Of Button)(f, boton).PerformClick()
    End Sub

    Private Shared Sub Escribe(ByVal f As Form, ByVal caja As String, ByVal texto As String)
        Modal.Control(Of TextBox)(f, caja).Text = texto
    End Sub

    ''' <summary>
    ''' Writes in the box and runs its KeyUp handler, as typing on the keypad does.
    ''' </summary>
    Private Shared Sub Teclea(ByVal f As Form, ByVal caja As String, ByVal texto As String)
        Escribe(f, caja, texto)
        Llama(f, caja & "_KeyUp", New KeyEventArgs(Keys.Enter))
    End Sub

    Private Shared Sub Llama(ByVal f As Form, ByVal manejador As String, ByVal e As EventArgs)
        f.GetType().GetMethod(manejador, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, e})
    End Sub

    Private Shared Sub Elige(ByVal f As Form, ByVal combo As String, ByVal texto As String)
        Dim c As ComboBox = Modal.Control(Of ComboBox)(f, combo)
        c.SelectedIndex = c.Items.Cast(Of Object)().ToList().FindIndex(Function(i) i.ToString() = texto)
    End Sub

    ''' <summary>
    ''' Selects the grid row whose column holds valor.
    ''' </summary>
    Private Shared Sub Selecciona(ByVal f As Form, ByVal tabla As String, ByVal columna As String, ByVal valor As Integer)
        Dim dgv As DataGridView = Modal.Control(Of DataGridView)(f, tabla)
        Dim fila As DataGridViewRow = dgv.Rows.Cast(Of DataGridViewRow)().First(Function(r) CInt(r.Cells(columna).Value) = valor)
        dgv.CurrentCell = fila.Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
        fila.Selected = True
    End Sub

    Private Shared Function Columna(ByVal f As Form, ByVal tabla As String, ByVal nombre As String) As String
        Return String.Join(",", Modal.Control(Of DataGridView)(f, tabla).Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(nombre).Value.ToString()))
    End Function

    ''' <summary>
    ''' Confirms the client of the row, as a click on it does in frmClientesShow.
    ''' </summary>
    Private Shared Sub EligeCliente(ByVal f As Form, ByVal nombre As String, ByVal id As Integer)
        Teclea(f, "txtBuscar", nombre)
        Selecciona(f, "dgvClientes", "id", id)
        Llama(f, "dgvClientes_CellClick", New DataGridViewCellEventArgs(1, 0))
    End Sub

    ''' <summary>
    ''' A client of the test company, member type 1, with CIF and address.
    ''' </summary>
    Private Shared Function NuevoCliente(ByVal nombre As String) As Integer
        Return Inserta("INSERT INTO tpv_clientes (id_empresa, Nombre, DNI, Telefono, Direccion, TipoSocio) SELECT id_empresa, ?p0, '12345678Z', '928000000', 'Calle Luna 3', 1 FROM tpv_tpvs WHERE hddserial = ?p1", nombre, Serial)
    End Function

    ''' <summary>
    ''' A ticket on a new table of zone Sala (opening a cash session first when none is open, as
    ''' frmAbrirSesion does), with the lines Paella 11.00 and Caña 5.50 at IVA 10 % included and the
    ''' totals the order screen saves: 16.50, IVA 1.50 over 15.00.
    ''' </summary>
    Private Shared Function NuevoTicket(Optional ByVal idCliente As Integer = 0) As Ticket
        If Not SesionAbierta() Then db.InsertSesion("", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "Pruebas de cobro")
        Dim mesa As String = Guid.NewGuid().ToString()
        Inserta("INSERT INTO tpv_planos_detalle (idPlano, numero, GUID) VALUES (0, 7, ?p0)", mesa)
        Dim zona As Integer = CInt(Valor("SELECT id FROM tpv_zonas WHERE id_restaurante = ?p0 AND Nombre = 'Sala'", Config.IdRestaurante))
        Dim id As Integer = db.InsertTicket(Config.IdRestaurante, mesa, zona)
        db.InsertArticuloComanda(id, UsuarioLogueado.ID, 1, "Paella", 11D, 1, 0, 10, "IVA", Articulo.TipoArticulo.Elaboracion, False, True, True)
        db.InsertArticuloComanda(id, UsuarioLogueado.ID, 1, "Caña", 5.5D, 1, 0, 10, "IVA", Articulo.TipoArticulo.Elaboracion, True, False, True)
        Dim t As New Ticket(db.GetTicket("", id).Rows(0))
        t.NumeroMesa = 7
        t.IdCliente = idCliente
        t.ImpuestosIncluidos = True
        t.ImporteBase = 16.5D
        t.Importe = 16.5D
        t.Impuestos = 1.5D
        db.UpdateTicket(t)
        db.InsertImpuestoTicket(id, "IVA", 1.5D, 15D)
        Return New Ticket(db.GetTicket("", id).Rows(0))
    End Function

    ''' <summary>
    ''' Opens frmCuenta for the ticket over a shown stand-in of frmSistemaTPV (with the pending
    ''' charge, as frmTicketsPendientes does). Under Mono a form cannot be closed while its modal
    ''' child is up, so the bill's closing of its owner is not seen here.
    ''' </summary>
    Private Shared Sub Cobra(ByVal t As Ticket, Optional ByVal idCobroPendiente As Integer = 0)
        Using tpv As New Form With {.Name = "frmSistemaTPV"}
            tpv.Show()
            NewForm(tpv, Formulario.frmCuenta, idCobroPendiente, 0, 0, Nothing, t)
        End Using
    End Sub

    ''' <summary>
    ''' Text (pdftotext -layout) of a PDF printed on the test terminal's queue (~/PDF) since Desde
    ''' that holds Marca; waits up to 30 s for CUPS-PDF.
    ''' </summary>
    Private Shared Function Impreso(ByVal Marca As String, ByVal Desde As Date) As String
        Dim carpeta As String = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        For i As Integer = 1 To 60
            For Each f As String In If(IO.Directory.Exists(carpeta), IO.Directory.GetFiles(carpeta, "*.pdf"), {})
                If IO.File.GetLastWriteTime(f) < Desde Then Continue For
                Dim p As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & f & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim texto As String = p.StandardOutput.ReadToEnd()
                p.WaitForExit()
                If texto.Contains(Marca) Then Return texto
            Next
            Threading.Thread.Sleep(500)
        Next
        Return ""
    End Function

    Private Shared Function Euros(ByVal d As Decimal) As String
        Return d.ToString("0.00", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' The bill prints before paying; 10 € cash is refused for 16.50, 20 € is charged
    ''' with 3.50 change: the drawer opens each time, the ticket closes, the table is marked 3, the
    ''' receipt prints.
    ''' </summary>
    <Fact>
    Public Sub CobroEnEfectivoRechazaImporteInsuficiente()
        Prepara()
        Dim t As Ticket = NuevoTicket()
        Dim cajon As String = Configuration.ConfigurationManager.AppSettings("Cajon")
        Dim pulsos As Long = If(IO.File.Exists(cajon), New IO.FileInfo(cajon).Length, 0)
        Dim desde As Date = Now.AddSeconds(-1)

        Dim cuenta As String = Nothing
        Dim m As New Modal(EnPantalla(Sub(f)
                                          Pulsa(f, "btImprimirCuenta")
                                          cuenta = Impreso("CUENTA Nº " & t.ID, desde)
                                          Teclea(f, "txtEntregado", "10")
                                          Pulsa(f, "btCobrar")
                                          Teclea(f, "txtEntregado", "20")
                                          Pulsa(f, "btCobrar")
                                      End Sub), Modal.Si, Modal.Aceptar, Modal.Si)
        Cobra(t)

        Assert.Null(fallo)
        Assert.Equal({"frmCuenta", "Pago realizado", "Importe insuficiente", "Pago realizado"}, m.Vistos.ToArray())
        Assert.Equal("1|16.50|20.00|3.50|16.50", Valor("SELECT CONCAT_WS('|', FormaPago, ImporteTicket, ImporteCobrado, CambioDevuelto, ImporteModificado) FROM tpv_cobros WHERE idTicket = ?p0", t.ID))
        Assert.Equal(0, CInt(Valor("SELECT Activo FROM tpv_tickets WHERE id = ?p0", t.ID)))
        Assert.Equal(3, CInt(Valor("SELECT Estado FROM tpv_planos_detalle WHERE GUID = ?p0", t.Mesa)))
        Assert.True(New IO.FileInfo(cajon).Length >= pulsos + 10)
        Assert.Matches("Paella\s+11[.,]00", cuenta)
        Dim recibo As String = Impreso("TICKET Nº " & t.ID, desde)
        Assert.Matches("Efectivo\s+20[.,]00", recibo)
        Assert.Matches("Cambio\s+3[.,]50", recibo)
    End Sub

    ''' <summary>
    ''' Coupon 10 %, gift card 2.00, one Mibelor point and the client's 5.00 balance pay more
    ''' than the 14.85 left, so the cash box is off, the surplus goes to the client's balance and the
    ''' point is spent.
    ''' </summary>
    <Fact>
    Public Sub CobroConCuponTarjetaRegaloMibelorYSaldo()
        Prepara()
        Dim cliente As Integer = NuevoCliente(Unico("Socio"))
        Inserta("INSERT INTO tpv_clientes_saldo (idCliente, Movimiento, Fecha) VALUES (?p0, 5, NOW())", cliente)
        Dim punto As Integer = Inserta("INSERT INTO tpv_mibelor (idCliente, Fecha, FechaCaducidad, TipoSocio) VALUES (?p0, CURDATE(), CURDATE() + INTERVAL 30 DAY, 1)", cliente)
        Dim valorPunto As Decimal = CDec(Valor("SELECT Valor FROM tpv_mibelor_valor WHERE TipoSocio = 1"))
        Dim t As Ticket = NuevoTicket(cliente)
        Dim cambio As String = Nothing, efectivo As Boolean = True

        Dim m As New Modal(EnPantalla(Sub(f)
                                          Modal.Control(Of ComboBox)(f, "cboCuponDescuento").SelectedIndex = 10
                                          Teclea(f, "txtTarjetaRegalo", "2")
                                          Modal.Control(Of ComboBox)(f, "cboMibelor").SelectedIndex = 1
                                          cambio = Modal.Control(Of TextBox)(f, "txtCambio").Text
                                          efectivo = Modal.Control(Of TextBox)(f, "txtEntregado").Enabled
                                          Pulsa(f, "btCobrar")
                                      End Sub), Modal.Si)
        Cobra(t)

        Dim sobra As Decimal = 2D + valorPunto + 5D - 14.85D
        Assert.Null(fallo)
        Assert.Equal("TRANSFERIDO", cambio)
        Assert.False(efectivo)
        Assert.Equal(String.Join("|", "10.00", "1.65", "2.00", "1", Euros(valorPunto), "5.00", Euros(sobra)),
                     Valor("SELECT CONCAT_WS('|', DescuentoPorcentaje, DescuentoPorcentajeAplicado, DescuentoEuros, Mibelor, MibelorAplicado, SaldoGastado, CambioTransferido) FROM tpv_cobros WHERE idTicket = ?p0", t.ID))
        Assert.Equal(sobra, CDec(Valor("SELECT SUM(Movimiento) FROM tpv_clientes_saldo WHERE idCliente = ?p0", cliente)))
        Assert.NotEqual(0, CInt(Valor("SELECT idCobro FROM tpv_mibelor WHERE id = ?p0", punto)))
    End Sub

    ''' <summary>
    ''' A client's ticket is left pending (payment 4) and later collected by card as
    ''' frmTicketsPendientes opens the bill, where Pendiente is no longer offered and 9999 also has
    ''' Domiciliado and Transferencia.
    ''' </summary>
    <Fact>
    Public Sub PendienteYCobroDelPendiente()
        Prepara()
        Dim t As Ticket = NuevoTicket(NuevoCliente(Unico("Cliente")))
        Dim boton As String = Nothing, medios As String = Nothing

        Dim m As New Modal(EnPantalla(Sub(f)
                                          Elige(f, "cboMediosPago", "Dejar Pendiente")
                                          boton = Modal.Control(Of Button)(f, "btCobrar").Text
                                          Pulsa(f, "btCobrar")
                                      End Sub), Modal.Si)
        Cobra(t)
        Assert.Null(fallo)
        Assert.Equal("DEJAR PENDIENTE", boton)
        Dim pendientes As DataRow = db.GetTicketsPendientes(t.IdCliente).Rows(0)
        Assert.Equal(t.ID, CInt(pendientes("N. Ticket")))
        Assert.Equal(16.5D, CDec(pendientes("Importe pendiente")))

        ' Como frmTicketsPendientes.btCobrar_Click
        Dim tck As New Ticket(db.GetTicket(String.Empty, t.ID).Rows(0))
        tck.PagoEntrega = CDec(pendientes("Importe pendiente"))
        m = New Modal(EnPantalla(Sub(f)
                                     medios = String.Join(",", Modal.Control(Of ComboBox)(f, "cboMediosPago").Items.Cast(Of Object)())
                                     Elige(f, "cboMediosPago", "Tarjeta")
                                     Pulsa(f, "btCobrar")
                                 End Sub), Modal.Si)
        Cobra(tck, CInt(pendientes("idCobroPendiente")))

        Assert.Null(fallo)
        Assert.Equal("Efectivo,Tarjeta,Cheque,Domiciliado,Transferencia", medios)
        Assert.Equal("2|16.50", Valor("SELECT CONCAT_WS('|', FormaPago, ImporteCobrado) FROM tpv_cobros WHERE idTicket = ?p0", t.ID))
        Assert.Equal(0, db.GetTicketsPendientes(t.IdCliente).Rows.Count)
    End Sub

    ''' <summary>
    ''' The client name on the bill opens frmClientesShow; the search narrows the list to
    ''' the client, a confirmed row puts it on the ticket, and CONTADO takes it off again.
    ''' </summary>
    <Fact>
    Public Sub ClienteDeLaCuentaSeBuscaEligeYQuita()
        Prepara()
        Dim nombre As String = Unico("Comensal")
        Dim cliente As Integer = NuevoCliente(nombre)
        Dim t As Ticket = NuevoTicket()
        Dim filas As Integer = -1, rotulo As String = Nothing, enTicket As Integer = -1, contado As String = Nothing

        Dim m As New Modal(EnPantalla(Sub(f)
                                          Llama(f, "lbNombreCliente_Click", EventArgs.Empty)
                                          rotulo = Modal.Control(Of Label)(f, "lbNombreCliente").Text
                                          enTicket = CInt(Valor("SELECT idCliente FROM tpv_tickets WHERE id = ?p0", t.ID))
                                          Llama(f, "lbNombreCliente_Click", EventArgs.Empty)
                                          contado = Modal.Control(Of Label)(f, "lbNombreCliente").Text
                                      End Sub),
                           EnPantalla(Sub(f)
                                          ' Un corchete se busca tal cual y un clic en la cabecera no elige la fila.
                                          Teclea(f, "txtBuscar", "[")
                                          Teclea(f, "txtBuscar", nombre)
                                          Selecciona(f, "dgvClientes", "id", cliente)
                                          Llama(f, "dgvClientes_CellClick", New DataGridViewCellEventArgs(1, -1))
                                          EligeCliente(f, nombre, cliente)
                                          filas = Modal.Control(Of DataGridView)(f, "dgvClientes").Rows.Count
                                      End Sub), Modal.Si,
                           EnPantalla(Sub(f) Pulsa(f, "BotonAzul1")), Modal.Si)
        Cobra(t)

        Assert.Null(fallo)
        Assert.Equal({"frmCuenta", "frmClientesShow", "Confirmar", "frmClientesShow", "Confirmar"}, m.Vistos.ToArray())
        Assert.Equal(1, filas)
        Assert.Equal(nombre, rotulo)
        Assert.Equal(cliente, enTicket)
        Assert.Equal("CONTADO", contado)
        Assert.Equal(0, CInt(Valor("SELECT idCliente FROM tpv_tickets WHERE id = ?p0", t.ID)))
    End Sub

    ''' <summary>
    ''' Nuevo cliente opens frmCliente and the saved client is in the list on return; a user
    ''' without "Clientes (Gestión)" finds the button off.
    ''' </summary>
    <Fact>
    Public Sub ClienteNuevoDesdeElBuscador()
        Prepara()
        Dim nombre As String = Unico("Cliente nuevo")
        Dim filas As Integer = -1

        Dim m As New Modal(EnPantalla(Sub(f)
                                          Pulsa(f, "btNuevo")
                                          Teclea(f, "txtBuscar", nombre)
                                          filas = Modal.Control(Of DataGridView)(f, "dgvClientes").Rows.Count
                                      End Sub),
                           EnPantalla(Sub(f)
                                          Escribe(f, "txtNombre", nombre)
                                          Escribe(f, "txtTelefono", "928333444")
                                          Pulsa(f, "btGuardar")
                                      End Sub), Modal.Aceptar)
        NewForm(Nothing, Formulario.frmClientesShow)

        Assert.Null(fallo)
        Assert.Equal({"frmClientesShow", "frmCliente", "Cliente"}, m.Vistos.ToArray())
        Assert.Equal(1, filas)
        Assert.Equal("928333444", Valor("SELECT Telefono FROM tpv_clientes WHERE Nombre = ?p0", nombre))

        Prepara(Inserta("INSERT INTO tpv_usuarios (id_empresa, Nombre) VALUES (NULL, ?p0)", Unico("Sin permisos")))
        Using f As New frmClientesShow(0)
            Assert.False(Modal.Control(Of Button)(f, "btNuevo").Enabled)
        End Using
        Prepara()
    End Sub

    ''' <summary>
    ''' frmPagadores and frmCuentaDividida: DIVIDIR PAGO between 3 makes three red shares of
    ''' 5.50 with 0.50 IVA each; each one is charged in its own bill and, with the last one, the
    ''' ticket closes, the table is marked 3 and the split bill closes.
    ''' </summary>
    <Fact>
    Public Sub DividirPagoEntreTresYCobrarCadaParte()
        Prepara()
        Dim t As Ticket = NuevoTicket()
        Dim pagado As String = Nothing, abierta As Boolean = True
        Dim pagaParte As Action(Of Form) = EnPantalla(Sub(f)
                                                          Teclea(f, "txtEntregado", "10")
                                                          Pulsa(f, "btCobrar")
                                                      End Sub)

        Dim m As New Modal(EnPantalla(Sub(f) Pulsa(f, "btDividirPago")),
                           EnPantalla(Sub(f)
                                          Elige(f, "cboPagadores", "3")
                                          Pulsa(f, "btnAceptar")
                                      End Sub),
                           EnPantalla(Sub(f)
                                          pagado = Columna(f, "dgvPagadores", "Pagado")
                                          For Each id As String In Columna(f, "dgvPagadores", "id").Split(","c)
                                              Selecciona(f, "dgvPagadores", "id", CInt(id))
                                              Pulsa(f, "btCobrar")
                                          Next
                                          abierta = f.Visible
                                      End Sub),
                           pagaParte, Modal.Si, pagaParte, Modal.Si, pagaParte, Modal.Si)
        Cobra(t)

        Assert.Null(fallo)
        Assert.Equal({"frmCuenta", "frmPagadores", "frmCuentaDividida", "frmCuenta", "Pago realizado", "frmCuenta", "Pago realizado", "frmCuenta", "Pago realizado"}, m.Vistos.ToArray())
        Assert.Equal("No,No,No", pagado)
        Assert.Equal("3|1|0", Valor("SELECT CONCAT_WS('|', Pagadores, Bloqueado, Activo) FROM tpv_tickets WHERE id = ?p0", t.ID))
        Assert.Equal("5.50:0.50:0,5.50:0.50:0,5.50:0.50:0", Valor("SELECT GROUP_CONCAT(T.Importe, ':', I.Importe, ':', T.Activo ORDER BY T.id) FROM tpv_tickets T INNER JOIN tpv_tickets_impuestos I ON I.idTicket = T.id WHERE T.idTicketDividido = ?p0", t.ID))
        Assert.Equal(3L, Valor("SELECT COUNT(*) FROM tpv_cobros C INNER JOIN tpv_tickets T ON C.idTicket = T.id WHERE T.idTicketDividido = ?p0", t.ID))
        Assert.Equal(3, CInt(Valor("SELECT Estado FROM tpv_planos_detalle WHERE GUID = ?p0", t.Mesa)))
        Assert.False(abierta)
    End Sub

    ''' <summary>
    ''' PAGAR POR SEPARADO marks the ticket and hands it to frmPagarPorSeparado, which also gets
    ''' it when the bill is opened again.
    ''' </summary>
    <Fact>
    Public Sub PagarPorSeparadoPasaASuPantalla()
        Prepara()
        Dim t As Ticket = NuevoTicket()

        Dim m As New Modal(EnPantalla(Sub(f) Pulsa(f, "btPagarSeparado")), Modal.Si, EnPantalla(Sub(f) Return))
        Cobra(t)
        Assert.Null(fallo)
        Assert.Equal({"frmCuenta", "Pagar por separado", "frmPagarPorSeparado"}, m.Vistos.ToArray())
        Assert.True(CBool(Valor("SELECT PagarPorSeparado FROM tpv_tickets WHERE id = ?p0", t.ID)))

        m = New Modal(EnPantalla(Sub(f) Return))
        Cobra(New Ticket(db.GetTicket(String.Empty, t.ID).Rows(0)))
        Assert.Equal({"frmPagarPorSeparado"}, m.Vistos.ToArray())
    End Sub

    ''' <summary>
    ''' IMPRIMIR FACTURA refuses a ticket not yet paid; once paid, frmFactura comes filled
    ''' from the client, refuses an empty CIF and stores the invoice with the next number of the
    ''' restaurant's prefix, linked to the ticket, and prints as that invoice.
    ''' </summary>
    <Fact>
    Public Sub FacturaDeUnTicketCobrado()
        Prepara()
        Dim nombre As String = Unico("Cliente factura")
        Dim t As Ticket = NuevoTicket(NuevoCliente(nombre))
        Dim datos As String = Nothing, sinCIF As Long = -1
        Dim desde As Date = Now.AddSeconds(-1)

        Dim m As New Modal(EnPantalla(Sub(f)
                                          Pulsa(f, "btImprimirFactura")
                                          Teclea(f, "txtEntregado", "20")
                                          Pulsa(f, "btCobrar")
                                          Pulsa(f, "btImprimirFactura")
                                      End Sub), Modal.Aceptar, Modal.Si,
                           EnPantalla(Sub(f)
                                          datos = String.Join("|", {"txtCliente", "txtCIF", "txtDireccion"}.Select(Function(c) Modal.Control(Of TextBox)(f, c).Text))
                                          Escribe(f, "txtCIF", "")
                                          Pulsa(f, "btGenerarFactura")
                                          sinCIF = CLng(Valor("SELECT COUNT(*) FROM tpv_facturas WHERE idTicket = ?p0", t.ID))
                                          Escribe(f, "txtCIF", "B87654321")
                                          Pulsa(f, "btGenerarFactura")
                                      End Sub))
        Cobra(t)

        Assert.Null(fallo)
        Assert.Equal({"frmCuenta", "Ticket no abonado", "Pago realizado", "frmFactura"}, m.Vistos.ToArray())
        Assert.Equal(nombre & "|12345678Z|Calle Luna 3", datos)
        Assert.Equal(0L, sinCIF)
        Dim idFactura As Integer = CInt(Valor("SELECT id FROM tpv_facturas WHERE idTicket = ?p0", t.ID))
        Assert.Equal(idFactura, CInt(Valor("SELECT idFactura FROM tpv_tickets WHERE id = ?p0", t.ID)))
        Assert.Equal(nombre & "|B87654321|" & Valor("SELECT Nombre FROM tpv_restaurante WHERE id = ?p0", Config.IdRestaurante).ToString(),
                     Valor("SELECT CONCAT_WS('|', Cliente, CIF_cliente, Proveedor) FROM tpv_facturas WHERE id = ?p0", idFactura))
        Assert.Equal(1, CInt(Valor("SELECT F.Numero - COALESCE((SELECT MAX(Numero) FROM tpv_facturas WHERE Prefijo = F.Prefijo AND id < F.id), 0) FROM tpv_facturas F WHERE F.id = ?p0 AND F.Prefijo = ?p1", idFactura, "FR" & Config.IdRestaurante & "_")))
        Assert.Contains("FACTURA " & Valor("SELECT CONCAT(Prefijo, Numero) FROM tpv_facturas WHERE id = ?p0", idFactura).ToString(), Impreso("B87654321", desde))
    End Sub

    ''' <summary>
    ''' DIVISIÓN MANUAL; 20 € is refused against the 16.50 left; 6.50 and then the remaining
    ''' 10.00 make two shares with their part of the IVA; charging both finishes the ticket, frees
    ''' the table and the screen closes.
    ''' </summary>
    <Fact>
    Public Sub DivisionManualPorImportes()
        Prepara()
        Dim t As Ticket = NuevoTicket()
        Dim queda As String = Nothing, abierta As Boolean = True
        Dim pagaParte As Action(Of Form) = EnPantalla(Sub(f)
                                                          Teclea(f, "txtEntregado", "10")
                                                          Pulsa(f, "btCobrar")
                                                      End Sub)

        Dim m As New Modal(EnPantalla(Sub(f) Pulsa(f, "btDivision")), Modal.Si,
                           EnPantalla(Sub(f)
                                          Escribe(f, "txtEntregado", "20")
                                          Pulsa(f, "btCuenta")
                                          Escribe(f, "txtEntregado", "6.50")
                                          Pulsa(f, "btCuenta")
                                          queda = Modal.Control(Of TextBox)(f, "txtTotal").Text
                                          Escribe(f, "txtEntregado", "10")
                                          Pulsa(f, "btCuenta")
                                          For Each id As String In Columna(f, "dgvPagadores", "id").Split(","c)
                                              Selecciona(f, "dgvPagadores", "id", CInt(id))
                                              Pulsa(f, "btPagarSeleccionado")
                                          Next
                                          abierta = f.Visible
                                      End Sub),
                           Modal.Aceptar, Modal.Si, Modal.Si, pagaParte, Modal.Si, pagaParte, Modal.Si)
        Cobra(t)

        Assert.Null(fallo)
        Assert.Equal({"frmCuenta", "Dividir manualmente el pago", "frmDividirPagoManual", "Cantidad incorrecta", "Confirmar pago parcial", "Confirmar pago parcial",
                      "frmCuenta", "Pago realizado", "frmCuenta", "Pago realizado"}, m.Vistos.ToArray())
        Assert.Equal("10.00", queda)
        Assert.Equal("6.50:0.59:0,10.00:0.91:0", Valor("SELECT GROUP_CONCAT(T.Importe, ':', I.Importe, ':', T.Activo ORDER BY T.id) FROM tpv_tickets T INNER JOIN tpv_tickets_impuestos I ON I.idTicket = T.id WHERE T.idTicketDividido = ?p0", t.ID))
        Assert.Equal("1|0", Valor("SELECT CONCAT_WS('|', PagoDivididoManual, Activo) FROM tpv_tickets WHERE id = ?p0", t.ID))
        Assert.Equal(0, CInt(Valor("SELECT Estado FROM tpv_planos_detalle WHERE GUID = ?p0", t.Mesa)))
        Assert.False(abierta)
    End Sub

    ''' <summary>
    ''' The order history lists a paid ticket without invoice; Editar factura asks for
    ''' the missing client, frmFactura stores the invoice, the ticket gets client and invoice and the
    ''' invoice prints; a second Editar factura changes that same invoice; Ver ticket / factura shows
    ''' its preview.
    ''' </summary>
    <Fact>
    Public Sub HistoricoComandasFacturaUnTicketPasado()
        Prepara()
        Dim nombre As String = Unico("Cliente histórico")
        Dim cliente As Integer = NuevoCliente(nombre)
        Dim t As Ticket = NuevoTicket()
        ' Cobrado en efectivo como lo deja frmCuenta
        db.InsertCobro(t.ID, 16.5D, 20D, 0, 1, 0, 0, 0, 0, 0, 3.5D, 0, 16.5D, 0, 0)
        db.UpdateEstadoTicket(t.ID, 0)
        Dim desde As Date = Now.AddSeconds(-1)
        Dim antes As String = Nothing, despues As String = Nothing
        Dim fila = Function(f As Form) String.Join("|", {"Cobrado", "N. Factura"}.Select(Function(c) Modal.Control(Of DataGridView)(f, "dgvComandas").SelectedRows(0).Cells(c).Value.ToString()))

        Dim m As New Modal(EnPantalla(Sub(f)
                                          Selecciona(f, "dgvComandas", "N. Ticket", t.ID)
                                          antes = fila(f)
                                          Pulsa(f, "btEditarFactura")
                                          Selecciona(f, "dgvComandas", "N. Ticket", t.ID)
                                          despues = fila(f)
                                          Pulsa(f, "btEditarFactura")
                                          Pulsa(f, "btImprimirTicket")
                                      End Sub),
                           EnPantalla(Sub(f) EligeCliente(f, nombre, cliente)), Modal.Si,
                           EnPantalla(Sub(f) Pulsa(f, "btGenerarFactura")),
                           EnPantalla(Sub(f)
                                          Escribe(f, "txtDireccion", "Calle Nueva 9")
                                          Pulsa(f, "btGenerarFactura")
                                      End Sub),
                           EnPantalla(Sub(f) Return))
        NewForm(Nothing, Formulario.frmComandas)

        Assert.Null(fallo)
        Assert.Equal({"frmComandas", "frmClientesShow", "Confirmar", "frmFactura", "frmFactura"}, m.Vistos.Take(5).ToArray())
        Assert.Equal(6, m.Vistos.Count)
        Dim idFactura As Integer = CInt(Valor("SELECT id FROM tpv_facturas WHERE idTicket = ?p0", t.ID))
        Assert.Equal("16.50|", antes)
        Assert.Equal("16.50|" & Valor("SELECT CONCAT(Prefijo, LPAD(Numero, 10, '0')) FROM tpv_facturas WHERE id = ?p0", idFactura).ToString(), despues)
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM tpv_facturas WHERE idTicket = ?p0", t.ID))
        Assert.Equal(cliente & "|" & idFactura, Valor("SELECT CONCAT_WS('|', idCliente, idFactura) FROM tpv_tickets WHERE id = ?p0", t.ID))
        Assert.Equal(nombre & "|Calle Nueva 9", Valor("SELECT CONCAT_WS('|', Cliente, Direccion_cliente) FROM tpv_facturas WHERE id = ?p0", idFactura))
        Assert.Contains(nombre, Impreso("Calle Nueva 9", desde))
    End Sub

End Class
