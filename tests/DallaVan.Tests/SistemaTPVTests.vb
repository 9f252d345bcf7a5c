Imports System.Reflection
Imports DallaVan
Imports Xunit

''' <summary>
''' Order screen frmSistemaTPV opened on a new table, driven through its own handlers: catalogue
''' tiles, discounts and charging with frmCuenta.
''' </summary>
Public Class SistemaTPVTests
    ''' <summary>
    ''' xUnit creates a new instance for each test, so every test gets its own suffix, table GUID
    ''' and category.
    ''' </summary>
    Private ReadOnly sufijo As String = Guid.NewGuid().ToString("N").Substring(0, 8)
    ''' <summary>
    ''' Links the table row in tpv_planos_detalle to the ticket that IdTicket looks up through
    ''' tpv_tickets.Mesa.
    ''' </summary>
    Private guidMesa As String = Guid.NewGuid().ToString()
    Private categoria As Integer

    ''' <summary>
    ''' The test terminal with an open cash session (as frmAbrirSesion opens it) and a category of
    ''' its restaurant.
    ''' </summary>
    Public Sub New()
        Prepara()
        ' A session is only added when the terminal with this serial has none still open
        ' (FechaCierre NULL), so repeated construction does not stack sessions.
        If CInt(Valor("SELECT COUNT(*) FROM tpv_sesiones S INNER JOIN tpv_tpvs T ON S.idTPV = T.id WHERE T.hddserial = ?p0 AND S.FechaCierre IS NULL", Serial)) = 0 Then
            db.InsertSesion("", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")
        End If
        ' The category name "Cat " plus the suffix is the tile text that the tests pick first in
        ' the selector.
        categoria = Inserta("INSERT INTO tpv_categorias (Nombre, Imagen, idRestaurante) VALUES (?p0, '', ?p1)", "Cat " & sufijo, Config.IdRestaurante)
    End Sub

    ''' <summary>
    ''' A sale article of the category, priced in price list 1, taxed 10 % ("IVA TPV").
    ''' </summary>
    Private Function NuevoArticulo(ByVal Nombre As String, ByVal Tipo As Integer, ByVal Precio As Decimal) As Integer
        ' Each call adds its own 10 % tax row, so an article's tax never depends on rows from
        ' other tests.
        Dim impuesto As Integer = Inserta("INSERT INTO tpv_impuestos (NombreImpuesto, Porcentaje, idEmpresa) VALUES ('IVA TPV', 10, ?p0)", Config.IdEmpresa)
        ' Familia puts the article under the test category, and Cocina = 1 routes it to the
        ' kitchen. Tests pass Tipo 1 for plain articles and 6 for menus.
        Dim base As Integer = Inserta("INSERT INTO tpv_articulos_base (idEmpresa, Descripcion, Familia, Impuesto, TipoArticulo, Cocina) VALUES (?p0, ?p1, ?p2, ?p3, ?p4, 1)", Config.IdEmpresa, Nombre, categoria, impuesto, Tipo)
        ' Returns the tpv_articulos id rather than the base id, which is why a base field is
        ' reached through id_articulo when changed later.
        Return Inserta("INSERT INTO tpv_articulos (id_articulo, Descripcion, DescripcionTPV, Tarifa1, EnTPV) VALUES (?p0, ?p1, ?p1, ?p2, 1)", base, Nombre, Precio)
    End Function

    ''' <summary>
    ''' The screen as frmMenuTPV opens it for table 7 (4 diners) of the terminal's zone.
    ''' </summary>
    Private Function Mesa() As Form
        ' Uses the first zone of the terminal's restaurant that the query returns.
        Dim zona As Integer = CInt(Valor("SELECT Z.id FROM tpv_zonas Z INNER JOIN tpv_tpvs T ON Z.id_restaurante = T.idRestaurante WHERE T.hddserial = ?p0 LIMIT 1", Serial))
        ' Table number 7 with 4 diners, tied to the screen by the GUID. "Sala" below is the text
        ' printed after "Mesa 7 - " on kitchen and bar tickets.
        Inserta("INSERT INTO tpv_planos_detalle (idPlano, numero, comensales, GUID) VALUES (0, 7, 4, ?p0)", guidMesa)
        Dim f As Form = New frmSistemaTPV(zona, 7, 4, Nothing, guidMesa, 1, False, "Sala")
        ' Show is not modal, so the test keeps control and can call the screen's handlers while it
        ' is open.
        f.Show()
        Return f
    End Function

    Private Function IdTicket() As Integer
        Return CInt(Valor("SELECT id FROM tpv_tickets WHERE Mesa = ?p0", guidMesa))
    End Function

    Private Shared Sub Pulsa(ByVal f As Form, ByVal Texto As String)
        Dim lv As ListView = Modal.Control(Of ListView)(f, "lvSelector")
        ' First throws when no tile has that text, so a tile missing from the current selector
        ' level fails the test.
        lv.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = Texto).Selected = True
        ' The ItemActivate handler is invoked directly, as it would be on activating the selected
        ' tile.
        Manejador(f, "lvSelector_ItemActivate")
    End Sub

    Private Shared Sub Manejador(ByVal f As Form, ByVal Nombre As String, Optional ByVal e As EventArgs = Nothing)
        ' The private handler is found by reflection and called with a Nothing sender. A wrong
        ' name gives Nothing and a NullReferenceException, and exceptions thrown by the handler
        ' arrive wrapped in TargetInvocationException.
        f.GetType().GetMethod(Nombre, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, If(e, EventArgs.Empty)})
    End Sub

    Private Shared Function Fila(ByVal f As Form, ByVal Nombre As String) As DataGridViewRow
        ' Trim removes the indent of sub-lines, so a menu element is matched by its bare name. The
        ' first match wins.
        Return Modal.Control(Of DataGridView)(f, "dgvComanda").Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells("colNombre").Value.ToString.Trim = Nombre)
    End Function

    ''' <summary>
    ''' Selects the order row named Nombre (sub-lines without their indent) and runs the button's handler.
    ''' </summary>
    Private Shared Sub EnFila(ByVal f As Form, ByVal Nombre As String, ByVal Boton As String)
        ' The button handlers act on the current row, so the name cell of the matched row becomes
        ' the current cell.
        Modal.Control(Of DataGridView)(f, "dgvComanda").CurrentCell = Fila(f, Nombre).Cells("colNombre")
        Manejador(f, Boton)
    End Sub

    <Fact>
    Public Sub AñadirArticuloApuntaLineaImpuestosYStock()
        Dim art As Integer = NuevoArticulo("Caña " & sufijo, 1, 2.2D)
        Dim f As Form = Mesa()
        ' Opening the screen sets the table's Estado to 1. Printing the bill sets it to 2 and
        ' charging sets it to 3.
        Assert.Equal(1, CInt(Valor("SELECT Estado FROM tpv_planos_detalle WHERE GUID = ?p0", guidMesa)))

        Pulsa(f, "Cat " & sufijo)
        Pulsa(f, "Caña " & sufijo)

        Dim linea As Integer = CInt(Valor("SELECT id FROM tpv_comandas WHERE idTicket = ?p0 AND idArticulo = ?p1", IdTicket(), art))
        Assert.Equal(2.2D, CDec(Valor("SELECT PrecioUnidad FROM tpv_comandas WHERE id = ?p0", linea)))
        ' The 2.20 price includes tax: 2.20 / 1.10 = 2.00 base, so the tax is 0.20 and the ticket
        ' total remains 2.20.
        Assert.Equal(0.2D, CDec(Valor("SELECT Importe FROM tpv_tickets_impuestos WHERE idTicket = ?p0 AND NombreImpuesto = 'IVA TPV'", IdTicket())))
        Assert.Equal(2.2D, CDec(Valor("SELECT Importe FROM tpv_tickets WHERE id = ?p0", IdTicket())))
        ' One stock movement of -1 per unit, tagged with the ticket number.
        Assert.Equal(-1D, CDec(Valor("SELECT Cantidad FROM tpv_stock WHERE idLineaPedido = ?p0 AND Observaciones = ?p1", linea, "Ticket #" & IdTicket())))
        Assert.Equal("Caña " & sufijo, Modal.Control(Of DataGridView)(f, "dgvComanda").Rows(0).Cells("colNombre").Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub LineaDeMenuApuntaSusElementos()
        Dim menu As Integer = NuevoArticulo("Menú " & sufijo, 6, 12D)
        Dim plato As Integer = NuevoArticulo("Plato " & sufijo, 1, 0D)
        Dim grupo As Integer = Inserta("INSERT INTO tpv_grupos_menu (id_articulo, NombreGrupo) VALUES (?p0, 'Primeros')", menu)
        Inserta("INSERT INTO tpv_grupos_menu_articulos (idGrupo, idArticulo) VALUES (?p0, ?p1)", grupo, plato)
        Dim f As Form = Mesa()

        Pulsa(f, "Cat " & sufijo)
        Pulsa(f, "Menú " & sufijo)
        ' Ahora el selector ofrece el grupo "Primeros"
        Pulsa(f, "Plato " & sufijo)

        Dim linea As Integer = CInt(Valor("SELECT id FROM tpv_comandas WHERE idTicket = ?p0 AND idArticulo = ?p1", IdTicket(), menu))
        ' The chosen dish is stored as a sub-line of the menu line, with the group id in GrupoMenu
        ' and the dish's article id in idIngrediente.
        Dim elemento As Integer = CInt(Valor("SELECT id FROM tpv_comandas_ingredientes WHERE idLineaComanda = ?p0 AND GrupoMenu = ?p1 AND idIngrediente = ?p2", linea, grupo, plato))
        Assert.True(elemento > 0)
        Assert.Equal(-1D, CDec(Valor("SELECT Cantidad FROM tpv_stock WHERE idLineaPedido = ?p0 AND idSubLineaPedido = ?p1", linea, elemento)))
        ' The total is the menu price alone, because the dish costs 0.
        Assert.Equal(12D, CDec(Valor("SELECT Importe FROM tpv_tickets WHERE id = ?p0", IdTicket())))
        ' Two rows: the menu line and its indented dish.
        Assert.Equal(2, Modal.Control(Of DataGridView)(f, "dgvComanda").Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub ReferenciaAñadeSuArticuloYElModificadorQuedaDeNota()
        Dim art As Integer = NuevoArticulo("Caña " & sufijo, 1, 2.2D)
        Inserta("UPDATE tpv_articulos SET Referencia = ?p0 WHERE id = ?p1", "R" & sufijo, art)
        Inserta("INSERT INTO tpv_modificadores (idArticulo, Modificador) VALUES (?p0, 'Sin hielo')", art)
        Dim f As Form = Mesa()

        Modal.Control(Of TextBox)(f, "txtReferencia").Text = "R" & sufijo
        ' Pressing Enter in the reference box adds the article whose Referencia matches.
        Manejador(f, "txtReferencia_KeyDown", New KeyEventArgs(Keys.Enter))
        ' El selector ofrece ahora los modificadores del artículo
        Pulsa(f, "Sin hielo")

        Assert.Equal("Sin hielo", Valor("SELECT Nota FROM tpv_comandas WHERE idTicket = ?p0 AND idArticulo = ?p1", IdTicket(), art))
        ' The modifier is stored as the line's note and kept in the grid row's Tag, and it does
        ' not change the price.
        Assert.Equal("Sin hielo", Fila(f, "Caña " & sufijo).Tag)
        Assert.Equal(2.2D, CDec(Valor("SELECT Importe FROM tpv_tickets WHERE id = ?p0", IdTicket())))
        f.Close()
    End Sub

    <Fact>
    Public Sub ReclamarCancelarYServirElementoDeMenu()
        Dim caña As Integer = NuevoArticulo("Caña " & sufijo, 1, 2.2D)
        Dim tapa As Integer = NuevoArticulo("Tapa " & sufijo, 1, 3D)
        Dim menu As Integer = NuevoArticulo("Menú " & sufijo, 6, 12D)
        Dim plato As Integer = NuevoArticulo("Plato " & sufijo, 1, 0D)
        Dim grupo As Integer = Inserta("INSERT INTO tpv_grupos_menu (id_articulo, NombreGrupo) VALUES (?p0, 'Primeros')", menu)
        Inserta("INSERT INTO tpv_grupos_menu_articulos (idGrupo, idArticulo) VALUES (?p0, ?p1)", grupo, plato)
        Dim f As Form = Mesa()
        Pulsa(f, "Cat " & sufijo)
        ' Plato is pressed after Menú, so it becomes the menu's element rather than a line of its
        ' own. The lines total 2.20 + 3 + 12 + 0 = 17.20.
        For Each a As String In {"Caña ", "Tapa ", "Menú ", "Plato "}
            Pulsa(f, a & sufijo)
        Next

        EnFila(f, "Caña " & sufijo, "btReclamar_Click")
        Assert.True(CBool(Valor("SELECT Reclamado FROM tpv_comandas WHERE idTicket = ?p0 AND idArticulo = ?p1", IdTicket(), caña)))
        Assert.Equal(New Colores().Reclamado, Fila(f, "Caña " & sufijo).DefaultCellStyle.BackColor)

        EnFila(f, "Tapa " & sufijo, "btCancelar_Click")
        Assert.True(CBool(Valor("SELECT Cancelado FROM tpv_comandas WHERE idTicket = ?p0 AND idArticulo = ?p1", IdTicket(), tapa)))
        Assert.True(Fila(f, "Tapa " & sufijo).DefaultCellStyle.Font.Strikeout)
        ' Cancelling the tapa takes its 3.00 off: 17.20 - 3 = 14.20. Pressing again restores it to
        ' 17.20.
        Assert.Equal(14.2D, CDec(Valor("SELECT Importe FROM tpv_tickets WHERE id = ?p0", IdTicket())))
        EnFila(f, "Tapa " & sufijo, "btCancelar_Click")
        Assert.False(CBool(Valor("SELECT Cancelado FROM tpv_comandas WHERE idTicket = ?p0 AND idArticulo = ?p1", IdTicket(), tapa)))
        Assert.Equal(17.2D, CDec(Valor("SELECT Importe FROM tpv_tickets WHERE id = ?p0", IdTicket())))

        ' El elemento "Plato" del menú, no la línea
        EnFila(f, "Plato " & sufijo, "btServido_Click")
        Assert.True(CBool(Valor("SELECT Servido FROM tpv_comandas_ingredientes WHERE idIngrediente = ?p0 AND GrupoMenu = ?p1", plato, grupo)))
        Assert.Equal(New Colores().Servido, Fila(f, "Plato " & sufijo).DefaultCellStyle.BackColor)
        f.Close()
    End Sub

    ''' <summary>
    ''' A kitchen line with a note and a bar line, sent with one printer at a time: a destination
    ''' without a printer is skipped and its lines wait for the next Enviar.
    ''' </summary>
    <Fact>
    Public Sub EnviarImprimeCocinaYBarraYLuegoSoloLoNuevo()
        Dim caña As Integer = NuevoArticulo("Caña " & sufijo, 1, 2.2D)
        ' Moves the caña from kitchen to bar on its base article, reached through id_articulo.
        Inserta("UPDATE tpv_articulos_base SET Barra = 1, Cocina = 0 WHERE id = (SELECT id_articulo FROM tpv_articulos WHERE id = ?p0)", caña)
        Dim plato As Integer = NuevoArticulo("Plato " & sufijo, 1, 9D)
        ' The dessert is only added after the first two sends, to show that a later send carries
        ' just the new line.
        NuevoArticulo("Postre " & sufijo, 1, 4D)
        Dim f As Form = Mesa()
        Pulsa(f, "Cat " & sufijo)
        Pulsa(f, "Caña " & sufijo)
        Pulsa(f, "Plato " & sufijo)
        ' The note is set only in the database, so its presence on the printout shows that Enviar
        ' reads notes from the stored line.
        Inserta("UPDATE tpv_comandas SET Nota = 'Poco hecho' WHERE idTicket = ?p0 AND idArticulo = ?p1", IdTicket(), plato)

        ' Sólo cocina: la barra, sin impresora, queda para luego
        Dim cocina As String = Enviar(f, "PDF", "", "Plato " & sufijo)
        ' Expects the COCINA header, then "Mesa 7 - Sala", then quantity 1, the dish and its note,
        ' each separated by any text.
        Assert.Matches("COCINA[\s\S]*Mesa 7 - Sala[\s\S]*1\s+Plato " & sufijo & "\s+Poco hecho", cocina)
        Assert.DoesNotContain("Caña " & sufijo, cocina)
        Assert.False(CBool(Valor("SELECT Solicitado FROM tpv_comandas WHERE idTicket = ?p0 AND idArticulo = ?p1", IdTicket(), caña)))

        Dim barra As String = Enviar(f, "", "PDF", "Caña " & sufijo)
        Assert.Matches("BARRA[\s\S]*Mesa 7 - Sala[\s\S]*1\s+Caña " & sufijo, barra)
        ' Both lines are now marked Solicitado, so the bar line that waited has been sent.
        Assert.Equal(2, CInt(Valor("SELECT SUM(Solicitado) FROM tpv_comandas WHERE idTicket = ?p0", IdTicket())))

        ' Otro Enviar a cocina lleva sólo la línea nueva
        Pulsa(f, "Postre " & sufijo)
        Dim nuevo As String = Enviar(f, "PDF", "", "Postre " & sufijo)
        Assert.Contains("COCINA", nuevo)
        Assert.DoesNotContain("Plato " & sufijo, nuevo)
        f.Close()
        ' La terminal de prueba vuelve a no tener impresoras de cocina ni barra
        Enviar(f, "", "", "")
    End Sub

    ''' <summary>
    ''' Sets the terminal's kitchen and bar printers, presses Enviar and returns the PDF that holds
    ''' Marca (none when Marca is empty).
    ''' </summary>
    Private Function Enviar(ByVal f As Form, ByVal Cocina As String, ByVal Barra As String, ByVal Marca As String) As String
        Inserta("UPDATE tpv_tpvs SET ImpresoraCocina = ?p0, ImpresoraBarra = ?p1 WHERE hddserial = ?p2", Cocina, Barra, Serial)
        Prepara()
        ' With an empty Marca nothing is pressed, so the call only resets the printers and the
        ' form is not used.
        If Marca = "" Then Return ""
        ' Starting one second early keeps PDFs written in the same second as the click inside the
        ' time window.
        Dim desde As Date = Now.AddSeconds(-1)
        Manejador(f, "btEnviar_Click")
        Return ImpresionTests.Pdf(Marca, desde)
    End Function

    <Fact>
    Public Sub ImprimirCuentaImprimeYLaMesaQuedaImpresa()
        NuevoArticulo("Caña " & sufijo, 1, 2.2D)
        Dim f As Form = Mesa()
        Pulsa(f, "Cat " & sufijo)
        Pulsa(f, "Caña " & sufijo)
        Dim desde As Date = Now.AddSeconds(-1)

        Manejador(f, "btImprimirCuenta_Click")

        Dim texto As String = ImpresionTests.Pdf("Caña " & sufijo, desde)
        Assert.Contains("CUENTA Nº " & IdTicket(), texto)
        ' The pattern accepts a comma or a dot, so the check does not depend on the culture's
        ' decimal separator.
        Assert.Matches("TOTAL\s+2[.,]20", texto)
        Assert.Equal(2, CInt(Valor("SELECT Estado FROM tpv_planos_detalle WHERE GUID = ?p0", guidMesa)))
        f.Close()
    End Sub

    <Fact>
    Public Sub DescuentosCambianElTotal()
        NuevoArticulo("Caña " & sufijo, 1, 2.2D)
        Dim f As Form = Mesa()
        Pulsa(f, "Cat " & sufijo)
        Pulsa(f, "Caña " & sufijo)

        Dim m As New Modal(Sub(d)
                               Modal.Control(Of TextBox)(d, "txtDescuentoEuros").Text = "1"
                               Modal.Control(Of Button)(d, "btnAceptar").PerformClick()
                           End Sub)
        Manejador(f, "btDescuentoEuros_Click")
        m.Termina()
        ' 2.20 - 1.00 = 1.20.
        Assert.Equal(1.2D, CDec(Valor("SELECT Importe FROM tpv_tickets WHERE id = ?p0", IdTicket())))

        m = New Modal(Sub(d)
                          ' The expected total treats the item at index 50 as 50 %.
                          Modal.Control(Of ComboBox)(d, "cboDescuentoPorcentaje").SelectedIndex = 50
                          Modal.Control(Of Button)(d, "btnAceptar").PerformClick()
                      End Sub)
        Manejador(f, "btDescuentoPorcentaje_Click")
        m.Termina()
        ' 2,20 - 50 % (1,10) - 1,00
        Assert.Equal(0.1D, CDec(Valor("SELECT Importe FROM tpv_tickets WHERE id = ?p0", IdTicket())))
        ' The amount of the percentage discount, 1.10, is stored, not the percentage itself.
        Assert.Equal(1.1D, CDec(Valor("SELECT DescuentoPorcentajeAplicado FROM tpv_tickets WHERE id = ?p0", IdTicket())))
        f.Close()
    End Sub

    <Fact>
    Public Sub CobrarLiberaElTicketYCierraLaPantalla()
        NuevoArticulo("Caña " & sufijo, 1, 2.2D)
        Dim f As Form = Mesa()
        Pulsa(f, "Cat " & sufijo)
        Pulsa(f, "Caña " & sufijo)

        ' frmCuenta: cobro con tarjeta (rellena lo entregado), confirmación y cierre
        Dim m As New Modal(Sub(c)
                               Dim medios As ComboBox = Modal.Control(Of ComboBox)(c, "cboMediosPago")
                               ' First throws when no payment method has id 2, so a missing method
                               ' fails the test here.
                               medios.SelectedItem = medios.Items.Cast(Of MedioPago)().First(Function(x) x.id = 2)
                               Modal.Control(Of Button)(c, "btCobrar").PerformClick()
                               c.Close()
                           End Sub, Modal.Si)
        ' Opens frmCuenta, which the first handler drives, and the confirmation that follows is
        ' answered by Modal.Si.
        Manejador(f, "btCobrar_Click")
        m.Termina()

        Assert.Equal(0, CInt(Valor("SELECT Activo FROM tpv_tickets WHERE id = ?p0", IdTicket())))
        Assert.Equal(2.2D, CDec(Valor("SELECT ImporteTicket FROM tpv_cobros WHERE idTicket = ?p0", IdTicket())))
        Assert.Equal(3, CInt(Valor("SELECT Estado FROM tpv_planos_detalle WHERE GUID = ?p0", guidMesa)))
        ' After a successful charge the order screen closes and disposes itself.
        Assert.True(f.IsDisposed)
    End Sub

End Class
