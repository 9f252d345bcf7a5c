Imports System.Configuration
Imports System.Text.RegularExpressions
Imports DallaVan
Imports Xunit

''' <summary>
''' Printing, drawer and mail (modGlobal.Impresion.vb) against the stand-ins of this machine: the
''' CUPS-PDF queue "PDF" (the test terminal's printer; PDFs land in ~/PDF), the drawer file of the
''' "Cajon" setting and the mail server of stubs/correo.sh (messages in /tmp/dallavan-correo).
''' </summary>
Public Class ImpresionTests

    <Fact>
    Public Sub TicketCobradoLlevaLineasImpuestosYTotales()
        Prepara()
        Dim articulo As String = "Caña " & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' The ticket's lines carry the random article name, which also marks its PDF for Pdf
        ' below.
        Dim id As Integer = NuevoTicket(articulo)
        ' Payment of 10 in form 1 against 6.60 leaves 3.40 change, which the receipt must show.
        Inserta("INSERT INTO tpv_cobros (idUsuario, idTicket, ImporteTicket, ImporteCobrado, FormaPago, Fecha, CambioDevuelto) VALUES (9999, ?p0, 6.60, 10, 1, NOW(), 3.40)", id)
        ' Going back one second lets a PDF written in this same second still count as new.
        Dim desde As Date = Now.AddSeconds(-1)

        ' Lo que hace frmCuenta.ImprimirCuenta tras cobrar.
        PrintTicket(GeneraTicketImprimible(New Ticket(db.GetTicket("", id).Rows(0)), True, ""), False, String.Empty)

        Dim texto As String = Pdf(articulo, desde)
        Assert.Matches("TICKET Nº " & id, texto)
        ' The two equal lines print as quantity 2 with 6.00; [.,] accepts either decimal
        ' separator.
        Assert.Matches("2\s+" & articulo & "\s+6[.,]00", texto)
        ' The cancelled line must not appear on the receipt.
        Assert.DoesNotMatch("Anulada", texto)
        Assert.Matches("IVA\s+0[.,]60", texto)
        Assert.Matches("TOTAL\s+6[.,]60", texto)
        Assert.Matches("Efectivo\s+10[.,]00", texto)
        Assert.Matches("Cambio\s+3[.,]40", texto)
    End Sub

    <Fact>
    Public Sub FacturaLlevaNumeroYCliente()
        Prepara()
        Dim cliente As String = "Cliente " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim id As Integer = NuevoTicket("Menú del día")
        ' Lo que hacen frmFactura y frmComandas.btEditarFactura.
        Dim idFactura As Integer = db.InsertFactura(id, 1, Now, cliente, "B22222222", "Calle Sol 2", "Restaurante Test", "B11111111", "Calle Mayor 1")
        ' Linking the ticket to the invoice lets PrintFactura find it from the ticket id alone.
        db.UpdateTicketFactura(id, idFactura)
        Dim desde As Date = Now.AddSeconds(-1)

        PrintFactura(id)

        Dim texto As String = Pdf(cliente, desde)
        ' The expected number is read back as prefix plus number, so the test does not depend on
        ' the numbering in use.
        Assert.Contains("FACTURA " & Valor("SELECT CONCAT(Prefijo, Numero) FROM tpv_facturas WHERE id = ?p0", idFactura).ToString(), texto)
        Assert.Contains("B22222222", texto)
        Assert.Matches("TOTAL\s+6[.,]60", texto)
    End Sub

    <Fact>
    Public Sub SaveGridGuardaLasFilasVisibles()
        ' A unique temporary path keeps runs from reading each other's files.
        Dim fichero As String = IO.Path.Combine(IO.Path.GetTempPath(), "stock-" & Guid.NewGuid().ToString("N") & ".html")
        ' El diálogo propone "Stock"; se escribe el fichero y se pulsa Guardar.
        Dim m As New Modal(Sub(f)
                               ' The dialog's file-name combo is found by its proposed text
                               ' "Stock" and replaced with the full path before Save is pressed.
                               f.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = "Stock").Text = fichero
                               CType(f.AcceptButton, Button).PerformClick()
                           End Sub)

        SaveGrid(Rejilla(), Nothing, "Stock General", "Stock", "<h3>Filtros</h3>")

        Dim html As String = IO.File.ReadAllText(fichero)
        Assert.Contains("<title>Tabla</title>", html)
        Assert.Contains("<h2>Stock General</h2><h3>Filtros</h3>", html)
        Assert.Contains("<tr><th>Artículo</th><th>Cantidad</th></tr>", html)
        ' The hidden idArticulo column is left out, so each row holds only its name and quantity.
        Assert.Contains("<tr><td>Vino tinto</td><td>12</td></tr><tr><td>Agua</td><td>3</td></tr></tbody>", html)
    End Sub

    <Fact>
    Public Sub EnviarCorreoLlegaAlServidor()
        Dim titulo As String = "Stock " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim desde As Date = Now.AddSeconds(-1)
        ' Modal.Aceptar answers the single confirmation window that sending opens.
        Dim m As New Modal(Modal.Aceptar)

        modGlobal.EnviarCorreo(Rejilla(), titulo, "almacen@localhost")

        Assert.Equal({"Mensaje enviado"}, m.Vistos)
        ' Only messages written since desde are read, and First throws if none has this test's
        ' subject.
        Dim correo As String = IO.Directory.GetFiles("/tmp/dallavan-correo").Where(Function(f) IO.File.GetLastWriteTime(f) >= desde).
            Select(Function(f) IO.File.ReadAllText(f)).First(Function(t) t.Contains("Subject: " & titulo))
        Assert.Contains("To: almacen@localhost", correo)
        Assert.Contains("<tr><td>Vino tinto</td><td>12</td></tr><tr><td>Agua</td><td>3</td></tr>", correo)
    End Sub

    <Fact>
    Public Sub AbrirCajonEnviaElPulso()
        Dim puerto As String = ConfigurationManager.AppSettings("Cajon")
        ' Deleting the file first means the bytes read afterwards come from this call alone.
        IO.File.Delete(puerto)

        AbrirCajon()

        ' The file must hold exactly these five bytes.
        Assert.Equal(New Byte() {27, 112, 0, 25, 250}, IO.File.ReadAllBytes(puerto))
    End Sub

    ''' <summary>
    ''' A charged-looking ticket of the test terminal at table 7: two lines of Articulo at 3.00, a
    ''' cancelled line, IVA 0.60 over 6.00, total 6.60.
    ''' </summary>
    Private Function NuevoTicket(ByVal Articulo As String) As Integer
        ' This is the "Sala" zone that Prepara created for the test restaurant.
        Dim zona As Integer = Valor("SELECT id FROM tpv_zonas WHERE id_restaurante = ?p0 AND Nombre = 'Sala'", Config.IdRestaurante)
        ' The totals match the lines added below: 2 × 3.00 = 6.00 base, plus 10% IVA of 0.60,
        ' gives 6.60.
        Dim id As Integer = Inserta("INSERT INTO tpv_tickets (idSesion, Fecha, idUsuario, idRestaurante, Usuario, idZona, NumeroMesa, Activo, Importe, ImporteBase, Impuestos) VALUES (0, NOW(), 9999, ?p0, 'Superadministrador', ?p1, 7, 0, 6.60, 6.00, 0.60)", Config.IdRestaurante, zona)
        For Each linea In {Articulo, Articulo, "Anulada"}
            ' Only the "Anulada" line is inserted with Cancelado = 1.
            Inserta("INSERT INTO tpv_comandas (idTicket, idArticulo, Articulo, Impuesto, NombreImpuesto, PrecioUnidad, PrecioCalculado, Cancelado) VALUES (?p0, 1, ?p1, 10, 'IVA', 3, 3, ?p2)", id, linea, If(linea = "Anulada", 1, 0))
        Next
        Inserta("INSERT INTO tpv_tickets_impuestos (idTicket, NombreImpuesto, Importe, Base) VALUES (?p0, 'IVA', 0.60, 6.00)", id)
        Return id
    End Function

    Private Function Rejilla() As DataGridView
        Dim dgv As New DataGridView()
        dgv.Columns.Add("Articulo", "Artículo")
        dgv.Columns.Add("idArticulo", "idArticulo")
        dgv.Columns.Add("Cantidad", "Cantidad")
        dgv.Columns("idArticulo").Visible = False
        dgv.Rows.Add("Vino tinto", 7, 12)
        dgv.Rows.Add("Agua", 8, 3)
        Return dgv
    End Function

    ''' <summary>
    ''' Text (pdftotext -layout) of the PDF written to ~/PDF since Desde that holds Marca; waits up
    ''' to 30 s for CUPS-PDF.
    ''' </summary>
    Friend Shared Function Pdf(ByVal Marca As String, ByVal Desde As Date) As String
        Dim carpeta As String = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        ' 60 attempts with 500 ms sleeps give the 30 s wait.
        For i As Integer = 1 To 60
            For Each f As String In If(IO.Directory.Exists(carpeta), IO.Directory.GetFiles(carpeta, "*.pdf"), {})
                If IO.File.GetLastWriteTime(f) < Desde Then Continue For
                ' "-" sends the text to standard output, which is redirected so it can be read
                ' here.
                Dim p As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & f & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
                Dim texto As String = p.StandardOutput.ReadToEnd()
                p.WaitForExit()
                ' The mark picks this test's PDF among any others written in the same interval.
                If texto.Contains(Marca) Then Return texto
            Next
            Threading.Thread.Sleep(500)
        Next
        ' If no PDF is found, an empty string is returned, so the caller's assertions fail rather
        ' than hang.
        Return ""
    End Function

End Class
