Imports System.Reflection
Imports DallaVan
Imports Xunit

''' <summary>
''' Order screen frmSistemaTPV opened on a new table, driven through its own handlers: catalogue
''' tiles, discounts and charging with frmCuenta.
''' </summary>
Public Class SistemaTPVTests
    Private ReadOnly sufijo As String = Guid.NewGuid().ToString("N").Substring(0, 8)
    Private guidMesa As String = Guid.NewGuid().ToString()
    Private categoria As Integer

    ''' <summary>
    ''' The test terminal with an open cash session (as frmAbrirSesion opens it) and a category of
    ''' its restaurant.
    ''' </summary>
    Public Sub New()
        Prepara()
        If CInt(Valor("SELECT COUNT(*) FROM tpv_sesiones S INNER JOIN tpv_tpvs T ON S.idTPV = T.id WHERE T.hddserial = ?p0 AND S.FechaCierre IS NULL", Serial)) = 0 Then
            db.InsertSesion("", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")
        End If
        categoria = Inserta("INSERT INTO tpv_categorias (Nombre, Imagen, idRestaurante) VALUES (?p0, '', ?p1)", "Cat " & sufijo, Config.IdRestaurante)
    End Sub

    ''' <summary>
    ''' A sale article of the category, priced in price list 1, taxed 10 % ("IVA TPV").
    ''' </summary>
    Private Function NuevoArticulo(ByVal Nombre As String, ByVal Tipo As Integer, ByVal Precio As Decimal) As Integer
        Dim impuesto As Integer = Inserta("INSERT INTO tpv_impuestos (NombreImpuesto, Porcentaje, idEmpresa) VALUES ('IVA TPV', 10, ?p0)", Config.IdEmpresa)
        Dim base As Integer = Inserta("INSERT INTO tpv_articulos_base (idEmpresa, Descripcion, Familia, Impuesto, TipoArticulo, Cocina) VALUES (?p0, ?p1, ?p2, ?p3, ?p4, 1)", Config.IdEmpresa, Nombre, categoria, impuesto, Tipo)
        Return Inserta("INSERT INTO tpv_articulos (id_articulo, Descripcion, DescripcionTPV, Tarifa1, EnTPV) VALUES (?p0, ?p1, ?p1, ?p2, 1)", base, Nombre, Precio)
    End Function

    ''' <summary>
    ''' The screen as frmMenuTPV opens it for table 7 (4 diners) of the terminal's zone.
    ''' </summary>
    Private Function Mesa() As Form
        Dim zona As Integer = CInt(Valor("SELECT Z.id FROM tpv_zonas Z INNER JOIN tpv_tpvs T ON Z.id_restaurante = T.idRestaurante WHERE T.hddserial = ?p0 LIMIT 1", Serial))
        Inserta("INSERT INTO tpv_planos_detalle (idPlano, numero, comensales, GUID) VALUES (0, 7, 4, ?p0)", guidMesa)
        Dim f As Form = New frmSistemaTPV(zona, 7, 4, Nothing, guidMesa, 1, False, "Sala")
        f.Show()
        Return f
    End Function

    Private Function IdTicket() As Integer
        Return CInt(Valor("SELECT id FROM tpv_tickets WHERE Mesa = ?p0", guidMesa))
    End Function

    Private Shared Sub Pulsa(ByVal f As Form, ByVal Texto As String)
        Dim lv As ListView = Modal.Control(Of ListView)(f, "lvSelector")
        lv.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = Texto).Selected = True
        Manejador(f, "lvSelector_ItemActivate")
    End Sub

    Private Shared Sub Manejador(ByVal f As Form, ByVal Nombre As String)
        f.GetType().GetMethod(Nombre, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub AñadirArticuloApuntaLineaImpuestosYStock()
        Dim art As Integer = NuevoArticulo("Caña " & sufijo, 1, 2.2D)
        Dim f As Form = Mesa()
        Assert.Equal(1, CInt(Valor("SELECT Estado FROM tpv_planos_detalle WHERE GUID = ?p0", guidMesa)))

        Pulsa(f, "Cat " & sufijo)
        Pulsa(f, "Caña " & sufijo)

        Dim linea As Integer = CInt(Valor("SELECT id FROM tpv_comandas WHERE idTicket = ?p0 AND idArticulo = ?p1", IdTicket(), art))
        Assert.Equal(2.2D, CDec(Valor("SELECT PrecioUnidad FROM tpv_comandas WHERE id = ?p0", linea)))
        Assert.Equal(0.2D, CDec(Valor("SELECT Importe FROM tpv_tickets_impuestos WHERE idTicket = ?p0 AND NombreImpuesto = 'IVA TPV'", IdTicket())))
        Assert.Equal(2.2D, CDec(Valor("SELECT Importe FROM tpv_tickets WHERE id = ?p0", IdTicket())))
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
        Dim elemento As Integer = CInt(Valor("SELECT id FROM tpv_comandas_ingredientes WHERE idLineaComanda = ?p0 AND GrupoMenu = ?p1 AND idIngrediente = ?p2", linea, grupo, plato))
        Assert.True(elemento > 0)
        Assert.Equal(-1D, CDec(Valor("SELECT Cantidad FROM tpv_stock WHERE idLineaPedido = ?p0 AND idSubLineaPedido = ?p1", linea, elemento)))
        Assert.Equal(12D, CDec(Valor("SELECT Importe FROM tpv_tickets WHERE id = ?p0", IdTicket())))
        Assert.Equal(2, Modal.Control(Of DataGridView)(f, "dgvComanda").Rows.Count)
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
        Assert.Equal(1.2D, CDec(Valor("SELECT Importe FROM tpv_tickets WHERE id = ?p0", IdTicket())))

        m = New Modal(Sub(d)
                          Modal.Control(Of ComboBox)(d, "cboDescuentoPorcentaje").SelectedIndex = 50
                          Modal.Control(Of Button)(d, "btnAceptar").PerformClick()
                      End Sub)
        Manejador(f, "btDescuentoPorcentaje_Click")
        m.Termina()
        ' 2,20 - 50 % (1,10) - 1,00
        Assert.Equal(0.1D, CDec(Valor("SELECT Importe FROM tpv_tickets WHERE id = ?p0", IdTicket())))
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
                               medios.SelectedItem = medios.Items.Cast(Of MedioPago)().First(Function(x) x.id = 2)
                               Modal.Control(Of Button)(c, "btCobrar").PerformClick()
                               c.Close()
                           End Sub, Modal.Si)
        Manejador(f, "btCobrar_Click")
        m.Termina()

        Assert.Equal(0, CInt(Valor("SELECT Activo FROM tpv_tickets WHERE id = ?p0", IdTicket())))
        Assert.Equal(2.2D, CDec(Valor("SELECT ImporteTicket FROM tpv_cobros WHERE idTicket = ?p0", IdTicket())))
        Assert.Equal(3, CInt(Valor("SELECT Estado FROM tpv_planos_detalle WHERE GUID = ?p0", guidMesa)))
        Assert.True(f.IsDisposed)
    End Sub

End Class
