Imports System.Configuration

''' <summary>
''' Printing, cash drawer and mail members of modGlobal: receipts and invoices (LibPrintTicket to
''' Config.Impresora), grids as HTML (preview, file, mail) and the drawer-open pulse.
''' </summary>
Partial Module modGlobal

    ''' <summary>
    ''' Opens the cash drawer: the ESC p 0 25 250 pulse of a receipt printer's drawer port, written
    ''' to the port named by the "Cajon" setting (the printer's device, such as /dev/usb/lp0, or a
    ''' plain file that records each pulse). No setting: nothing.
    ''' </summary>
    Public Sub AbrirCajon()
        Dim puerto As String = ConfigurationManager.AppSettings("Cajon")
        If String.IsNullOrEmpty(puerto) Then Return
        Using f As New IO.FileStream(puerto, IO.FileMode.Append, IO.FileAccess.Write)
            f.Write({27, 112, 0, 25, 250}, 0, 5)
        End Using
    End Sub

    ''' <summary>
    ''' The customer's receipt: restaurant header, "CUENTA" (not charged yet) or "TICKET", the lines
    ''' of the ticket, taxes and totals and, once charged, how it was paid. A charged ticket with
    ''' its invoice stored gives the invoice.
    ''' </summary>
    Public Function GeneraTicketImprimible(ByVal t As Ticket, ByVal Cobrado As Boolean, ByVal Texto As String) As LibPrintTicket.Ticket
        Dim factura As DataTable = If(Cobrado AndAlso t.IdFactura > 0, db.GetFactura(t.IdFactura), Nothing)
        If factura IsNot Nothing AndAlso factura.Rows.Count = 1 Then Return GeneraFactura(t, factura.Rows(0))
        Dim tk As LibPrintTicket.Ticket = NuevoTicket(Config.NombreRestaurante, Config.DireccionRestaurante, Config.DireccionRestaurante2, Config.DireccionRestaurante3, "CIF " & Config.CIFRestaurante)
        tk.AddSubHeaderLine(String.Format("{0} Nº {1}", If(Cobrado, "TICKET", "CUENTA"), t.ID))
        tk.AddHeaderLine(String.Format("Mesa {0} - {1}", t.NumeroMesa, t.NombreZona))
        tk.AddHeaderLine("Le atendió: " & t.Usuario)
        tk.AddHeaderLine(Now.ToString("dd/MM/yyyy HH:mm"))
        If Texto <> "" Then tk.AddHeaderLine(Texto)
        Cuerpo(tk, t)
        If Cobrado Then
            Dim medio As DataRow = db.GetFormasPago().Select("id = " & t.PagoMedio).FirstOrDefault()
            tk.AddSeparador()
            tk.AddTotal(If(medio Is Nothing, "Entregado", medio("Nombre").ToString()), Euros(t.PagoEntrega))
            tk.AddTotal("Cambio", Euros(t.PagoCambioDevuelto))
            For Each p In {Tuple.Create("Tarjeta regalo", t.PagoTarjetaRegalo), Tuple.Create("Saldo", t.PagoSaldo), Tuple.Create("Mibelor", t.PagoMibelorEuros), Tuple.Create("Saldo transferido", t.PagoCambioTransferido)}
                If p.Item2 <> 0 Then tk.AddTotal(p.Item1, Euros(p.Item2))
            Next
            If t.PagoCuponDescuento <> 0 Then tk.AddTotal("Cupón descuento", t.PagoCuponDescuento & "%")
        End If
        tk.AddFooterLine(Config.PieDeTicket)
        Return tk
    End Function

    ''' <summary>
    ''' Prints on Impresora, or on the terminal's printer when it is empty, as many copies as the
    ''' terminal asks for (tpv_tpvs.Copias).
    ''' </summary>
    Public Sub PrintTicket(ByVal t As LibPrintTicket.Ticket, ByVal Opcion As Boolean, ByVal Impresora As String)
        Dim cfg As DataTable = db.GetConfig()
        t.Print(If(Impresora <> "", Impresora, Config.Impresora), If(cfg.Rows.Count = 1, CInt(cfg.Rows(0)("Copias")), 1))
    End Sub

    ''' <summary>
    ''' The invoice of the ticket or, without invoice, its charged receipt.
    ''' </summary>
    Public Sub ShowFactura(ByVal idTicket As Integer)
        GeneraTicketImprimible(New Ticket(db.GetTicket("", idTicket).Rows(0)), True, "").Preview()
    End Sub

    Public Sub PrintFactura(ByVal idTicket As Integer)
        PrintTicket(GeneraTicketImprimible(New Ticket(db.GetTicket("", idTicket).Rows(0)), True, ""), False, "")
    End Sub

    ''' <summary>
    ''' The invoice f of the ticket (issuer, number, date and client from tpv_facturas, then the
    ''' lines as on the receipt).
    ''' </summary>
    Private Function GeneraFactura(ByVal t As Ticket, ByVal f As DataRow) As LibPrintTicket.Ticket
        Dim tk As LibPrintTicket.Ticket = NuevoTicket(f("Proveedor").ToString(), f("Direccion_proveedor").ToString(), "CIF " & f("CIF_proveedor").ToString())
        tk.AddSubHeaderLine(String.Format("FACTURA {0}{1}", f("Prefijo"), f("Numero")))
        tk.AddHeaderLine(CDate(f("Fecha")).ToString("dd/MM/yyyy"))
        tk.AddHeaderLine("Cliente: " & f("Cliente").ToString())
        tk.AddHeaderLine("CIF " & f("CIF_cliente").ToString())
        tk.AddHeaderLine(f("Direccion_cliente").ToString())
        Cuerpo(tk, t)
        tk.AddFooterLine(Config.PieDeTicket)
        Return tk
    End Function

    Private Function NuevoTicket(ParamArray Cabecera() As String) As LibPrintTicket.Ticket
        Dim tk As New LibPrintTicket.Ticket()
        tk.HeaderImage = Config.Logotipo
        For Each s As String In Cabecera.Where(Function(x) Not String.IsNullOrEmpty(x))
            tk.AddHeaderLine(s)
        Next
        Return tk
    End Function

    ''' <summary>
    ''' Lines (cancelled ones left out; equal article and price together with their count), then
    ''' subtotal, discount, each tax, canon and total.
    ''' </summary>
    Private Sub Cuerpo(ByVal tk As LibPrintTicket.Ticket, ByVal t As Ticket)
        tk.AddSeparador()
        ' Una fila por línea e ingrediente: cada línea cuenta una vez.
        Dim lineas = db.GetComanda(t.ID, True).Rows.Cast(Of DataRow)().GroupBy(Function(r) r("id")).Select(Function(g) g.First()).Where(Function(r) CInt(r("Cancelado")) = 0)
        For Each g In lineas.GroupBy(Function(r) New With {Key .Articulo = r("Articulo").ToString(), Key .Precio = If(IsDBNull(r("PrecioCalculado")), 0D, CDec(r("PrecioCalculado")))})
            tk.AddItem(g.Count().ToString(), g.Key.Articulo, Euros(g.Key.Precio * g.Count()))
        Next
        tk.AddSeparador()
        tk.AddTotal("Subtotal", Euros(t.ImporteBase))
        If t.DescuentoEuros + t.DescuentoPorcentajeAplicado <> 0 Then tk.AddTotal("Descuento", Euros(-(t.DescuentoEuros + t.DescuentoPorcentajeAplicado)))
        For Each r As DataRow In db.GetImpuestosTicket(t.ID).Rows
            tk.AddTotal(r("NombreImpuesto").ToString(), Euros(CDec(r("Importe"))))
        Next
        If t.Canon <> 0 Then tk.AddTotal("Canon", Euros(t.Canon))
        tk.AddTotal("TOTAL", Euros(t.Importe))
    End Sub

    Private Function Euros(ByVal Importe As Decimal) As String
        Return FormatNumber(Importe, 2) & "€"
    End Function

    ''' <summary>
    ''' Shows the grid in the form's browser; the form's DocumentCompleted opens the print preview
    ''' of the page titled "Tabla".
    ''' </summary>
    Public Sub PrintGrid(ByVal dgv As DataGridView, ByVal wb As WebBrowser, ByVal Titulo As String, ByVal HtmlExtra As String)
        wb.DocumentText = GridHtml(dgv, Titulo, HtmlExtra)
    End Sub

    ''' <summary>
    ''' Saves the grid as an HTML page where the user says (proposed name NombreFichero, or Titulo).
    ''' </summary>
    Public Sub SaveGrid(ByVal dgv As DataGridView, ByVal wb As WebBrowser, ByVal Titulo As String, ByVal NombreFichero As String, ByVal HtmlExtra As String)
        Using dlg As New SaveFileDialog With {.Filter = "Página web (*.html)|*.html", .DefaultExt = "html", .FileName = If(NombreFichero <> "", NombreFichero, Titulo)}
            If dlg.ShowDialog() = DialogResult.OK Then IO.File.WriteAllText(dlg.FileName, GridHtml(dgv, Titulo, HtmlExtra))
        End Using
    End Sub

    ''' <summary>
    ''' Mails the grid as HTML to Email through the mail server of App.config (Smtp* settings).
    ''' </summary>
    Public Sub SendGrid(ByVal dgv As DataGridView, ByVal wb As WebBrowser, ByVal Titulo As String, ByVal HtmlExtra As String, ByVal Email As String)
        Dim s As Specialized.NameValueCollection = ConfigurationManager.AppSettings
        Dim errMsg As String = ""
        If New clsMailer(s("SmtpServidor"), s("SmtpUsuario"), s("SmtpPassword")).SendMail(s("SmtpRemitente"), Email, Titulo, GridHtml(dgv, Titulo, HtmlExtra), s("SmtpNombre"), True, errMsg) Then
            MessageBox.Show("Mensaje enviado", "Mensaje enviado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show(errMsg, "Mensaje no enviado", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Public Sub EnviarCorreo(ByVal dgv As DataGridView, ByVal Titulo As String, ByVal Email As String)
        SendGrid(dgv, Nothing, Titulo, "", Email)
    End Sub

    ''' <summary>
    ''' The visible columns and rows of the grid as an HTML page titled "Tabla": Titulo, HtmlExtra,
    ''' then the table.
    ''' </summary>
    Private Function GridHtml(ByVal dgv As DataGridView, ByVal Titulo As String, ByVal HtmlExtra As String) As String
        Dim columnas = dgv.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
        Dim html As New Text.StringBuilder("<!DOCTYPE HTML><html><head><meta charset=""utf-8""><title>Tabla</title><style type=""text/css"">")
        html.Append("body, html  { height: 100%; font-family: sans-serif; font-size:10px; }")
        html.Append("html, body, table, tr, td { margin: 0; padding: 0; border: 0; outline: 0; font-size: 100%; vertical-align: baseline; }")
        html.Append("table { border-spacing: 0; border-collapse: collapse; color:#323232; background:#DADADA; border-left:#323232 1px solid; min-width:100%; width:100%; }")
        html.Append("table td { white-space:nowrap; padding:3px; border-bottom: 1px solid #323232; border-right: 1px solid #323232; }")
        html.Append("table th { white-space:nowrap; padding:3px; border-bottom: 2px solid #323232; border-right: 2px solid #323232; }")
        html.AppendFormat("</style></head><body><h2>{0}</h2>{1}<table><thead><tr>", System.Net.WebUtility.HtmlEncode(Titulo), HtmlExtra)
        columnas.ForEach(Sub(c) html.AppendFormat("<th>{0}</th>", c.HeaderText))
        html.Append("</tr></thead><tbody>")
        For Each r As DataGridViewRow In dgv.Rows
            If r.IsNewRow OrElse Not r.Visible Then Continue For
            html.Append("<tr>")
            columnas.ForEach(Sub(c) html.AppendFormat("<td>{0}</td>", System.Net.WebUtility.HtmlEncode(Convert.ToString(r.Cells(c.Index).FormattedValue))))
            html.Append("</tr>")
        Next
        Return html.Append("</tbody></table></body></html>").ToString()
    End Function

End Module
