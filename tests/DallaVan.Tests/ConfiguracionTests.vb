Imports System.Reflection
Imports DallaVan
Imports Xunit

''' <summary>
''' Back-office configuration: frmGeneral, frmConfiguracion and its screens (date and time, taxes,
''' payment methods, gift cards, coupons, company), terminal registration (frmSuperConfig),
''' terminals (frmTPVs/frmTPV) and Mibelor settings, each driven through its own buttons. The
''' screens that change company settings run on a terminal of their own (TEST-CFG), so the
''' shared test terminal keeps its taxes and payment methods.
''' </summary>
Public Class ConfiguracionTests
    ''' <summary>
    ''' Serial of the terminal every company-changing test runs on; tests that compare against the
    ''' shared company read it through Config after Terminal has loaded it.
    ''' </summary>
    Private Const SerialCfg As String = "TEST-CFG"
    ''' <summary>
    ''' First exception thrown inside any screen handler. xUnit builds a new instance for each test,
    ''' so it starts as Nothing in every test and each test ends by asserting it is still Nothing.
    ''' </summary>
    Private fallo As Exception

    ''' <summary>
    ''' Registers TEST-CFG (company, restaurant, warehouse) once and makes it this machine.
    ''' </summary>
    Private Shared Sub Terminal(Optional ByVal idUsuario As Integer = 9999)
        ' The serial must be assigned before CargaConfiguracion so that the configuration is
        ' loaded for TEST-CFG and not for whatever terminal a previous test left behind.
        Entorno.Prepara()
        hddserial = SerialCfg
        ' The count check makes the setup idempotent: the company, restaurant, warehouse and
        ' terminal rows are inserted only the first time, and later tests reuse them. Each insert
        ' takes the id returned by the previous one, so the chain company → restaurant → warehouse
        ' → terminal stays linked.
        If CLng(Valor("SELECT COUNT(*) FROM tpv_tpvs WHERE hddserial = ?p0", SerialCfg)) = 0 Then
            Dim empresa As Integer = Inserta("INSERT INTO tpv_empresa (Nombre, AdminPass, FechaRenovacion) VALUES ('Empresa Configuración', 'admin', DATE_ADD(CURDATE(), INTERVAL 10 YEAR))")
            Dim restaurante As Integer = Inserta("INSERT INTO tpv_restaurante (id_empresa, Nombre) VALUES (?p0, 'Restaurante Configuración')", empresa)
            Dim almacen As Integer = Inserta("INSERT INTO tpv_almacenes (id_restaurante, Nombre) VALUES (?p0, 'Almacén Configuración')", restaurante)
            Inserta("INSERT INTO tpv_tpvs (id_empresa, idRestaurante, idAlmacen, hddserial, NombreTPV) VALUES (?p0, ?p1, ?p2, ?p3, 'TPV Configuración')", empresa, restaurante, almacen, SerialCfg)
        End If
        ' Reloads Config from the database on every call, so Config.IdEmpresa, IdRestaurante and
        ' IdAlmacen point at the TEST-CFG rows before any screen opens.
        CargaConfiguracion()
        ' User 9999 is the default; tests that check limited permissions pass 6666 instead.
        UsuarioLogueado = New Usuario(idUsuario)
    End Sub

    ''' <summary>
    ''' Runs the steps on the screen and then closes it; the first error is kept for the test.
    ''' </summary>
    Private Function EnPantalla(ByVal pasos As Action(Of Form)) As Action(Of Form)
        ' The returned handler catches errors itself and always closes the form. Without the
        ' Finally the modal form would stay open and NewForm would never return; without the
        ' catch, an assertion-like failure inside a handler would be lost in the UI thread.
        Return Sub(f)
                   Try
                       pasos(f)
                   Catch ex As Exception
                       ' Only the first failure is kept, because later steps usually fail as a
                       ' consequence of it.
                       If fallo Is Nothing Then fallo = ex
                   Finally
                       f.Close()
                   End Try
               End Sub
    End Function

    ''' <summary>
    ''' Builds a name that differs on every run, such as "IVA 3f2a9c1b": the prefix, a space and the
    ''' first 8 of the 32 hex digits of a GUID. Tests can then find their own rows by name in a
    ''' database shared by earlier runs.
    ''' </summary>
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
    ''' Reads Text from any control type, so the same helper serves text boxes, labels, buttons and
    ''' combo boxes.
    ''' </summary>
    Private Shared Function Caja(ByVal f As Form, ByVal nombre As String) As String
        Return Modal.Control(Of Control)(f, nombre).Text
    End Function

    ''' <summary>
    ''' Selects the row whose column holds the value.
    ''' </summary>
    Private Shared Sub Selecciona(ByVal f As Form, ByVal tabla As String, ByVal columna As String, ByVal valor As Object)
        Dim dgv As DataGridView = Modal.Control(Of DataGridView)(f, tabla)
        ' Compares as strings so an Integer id matches a cell that holds a Long or Decimal. First
        ' throws when no row matches, and that exception reaches fallo through EnPantalla.
        Dim fila As DataGridViewRow = dgv.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(columna).Value.ToString() = valor.ToString())
        ' DataGridView refuses to make a hidden cell current, so the first visible cell is used;
        ' making the row current is what the screens' selection handlers react to.
        dgv.CurrentCell = fila.Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
        fila.Selected = True
    End Sub

    <Fact>
    Public Sub GeneralAbreConfiguracionYSusPantallas()
        ' User 6666 is used here so the test can check that btMenuTPV is shown for that user.
        Terminal(6666)
        Dim menuTPV As Boolean = False

        ' Each handler answers one window in the order they open: frmGeneral, then
        ' frmConfiguracion, whose three buttons each open a screen that one Cerrar closes. Vistos
        ' is expected to list the windows in that same order.
        Dim modal As New Modal(
            EnPantalla(Sub(f)
                           menuTPV = Modal.Control(Of Control)(f, "btMenuTPV").Visible
                           Pulsa(f, "btConfiguracion")
                       End Sub),
            EnPantalla(Sub(f)
                           Pulsa(f, "btImpuestos")
                           Pulsa(f, "btFormasPago")
                           Pulsa(f, "btEmpresa")
                       End Sub),
            Modal.Cerrar, Modal.Cerrar, Modal.Cerrar)
        NewForm(Nothing, Formulario.frmGeneral)

        Assert.Null(fallo)
        Assert.True(menuTPV)
        Assert.Equal({"frmGeneral", "frmConfiguracion", "frmImpuestos", "frmFormasPago", "frmEmpresa"}, modal.Vistos.ToArray())
    End Sub

    <Fact>
    Public Sub FechaHoraGuardaElDesfaseYElFormato()
        Terminal()
        ' One day and thirty minutes ahead: 86400 + 1800 = 88200 seconds. The range checked below
        ' allows for seconds lost or added between picking the value and saving it.
        Dim elegida As DateTime = Date.Now.AddDays(1).AddMinutes(30)
        Dim dia As Date, formato As Integer = -1

        Dim modal As New Modal(
            EnPantalla(Sub(f)
                           Modal.Control(Of DateTimePicker)(f, "dtCalendar").Value = elegida
                           Modal.Control(Of DateTimePicker)(f, "dtHour").Value = elegida
                           Modal.Control(Of ComboBox)(f, "cboFormato").SelectedIndex = 1
                           Pulsa(f, "btGuardar")
                       End Sub),
            Modal.Aceptar,
            EnPantalla(Sub(f)
                           dia = Modal.Control(Of DateTimePicker)(f, "dtCalendar").Value.Date
                           formato = Modal.Control(Of ComboBox)(f, "cboFormato").SelectedIndex
                       End Sub))
        ' The first call saves; the second reopens the screen so that the third handler can read
        ' back what it now shows.
        NewForm(Nothing, Formulario.frmFechaHora)
        NewForm(Nothing, Formulario.frmFechaHora)

        Assert.Null(fallo)
        Assert.Equal({"frmFechaHora", "Guardado", "frmFechaHora"}, modal.Vistos.ToArray())
        ' DiferenciaHoraria is expected as seconds, within 88190 to 88201 around the 88200 set
        ' above.
        Assert.InRange(CInt(Valor("SELECT DiferenciaHoraria FROM tpv_tpvs WHERE hddserial = ?p0", SerialCfg)), 88190, 88201)
        Assert.Equal(1, CInt(Valor("SELECT FormatoHora FROM tpv_tpvs WHERE hddserial = ?p0", SerialCfg)))
        Assert.Equal(elegida.Date, dia)
        Assert.Equal(1, formato)
    End Sub

    <Fact>
    Public Sub ImpuestosCreaEditaBorraYMarcaIncluidos()
        Terminal()
        Dim general As String = Unico("IVA"), reducido As String = Unico("IGIC")
        ' The current flag is read first, so the test can flip it and check the flip without
        ' depending on the state earlier runs left.
        Dim incluidos As Boolean = CBool(Valor("SELECT ImpuestosIncluidos FROM tpv_empresa WHERE id = ?p0", Config.IdEmpresa))
        Dim id = Function(n As String) CInt(Valor("SELECT id FROM tpv_impuestos WHERE NombreImpuesto = ?p0", n))
        Dim filasTrasRechazo As Long = -1

        Dim modal As New Modal(
            EnPantalla(Sub(f)
                           Pulsa(f, "btnuevo")
                           ' Creating with empty fields must raise "Error" and write nothing; the
                           ' count of nameless taxes for the company taken next must be 0.
                           Pulsa(f, "btnCrear")
                           filasTrasRechazo = CLng(Valor("SELECT COUNT(*) FROM tpv_impuestos WHERE idEmpresa = ?p0 AND NombreImpuesto = ''", Config.IdEmpresa))
                           Escribe(f, "txtNombreImpuesto", general)
                           ' Typed with a percent sign to check that the screen accepts it; the
                           ' later edit to 20 is what the final row holds.
                           Escribe(f, "txtPorcentaje", "21%")
                           Modal.Control(Of CheckBox)(f, "Tick1").Checked = Not incluidos
                           Pulsa(f, "btnCrear")
                           Pulsa(f, "btnuevo")
                           Escribe(f, "txtNombreImpuesto", reducido)
                           Escribe(f, "txtPorcentaje", "7")
                           Pulsa(f, "btnCrear")
                           ' Rows are found by database id, looked up by the unique name, because
                           ' the grid may also hold taxes from earlier runs.
                           Selecciona(f, "dgvImpuestos", "id", id(general))
                           Escribe(f, "txtPorcentaje", "20")
                           Pulsa(f, "btnCrear")
                           Selecciona(f, "dgvImpuestos", "id", id(reducido))
                           ' Deleting asks for confirmation, answered by the Modal.Si at the end
                           ' of the handler list. The four Aceptar answer the one Error and the
                           ' three "Guardado correcto" messages.
                           Pulsa(f, "btnBorrar")
                       End Sub),
            Modal.Aceptar, Modal.Aceptar, Modal.Aceptar, Modal.Aceptar, Modal.Si)
        NewForm(Nothing, Formulario.frmImpuestos)

        Assert.Null(fallo)
        Assert.Equal({"frmImpuestos", "Error", "Guardado correcto", "Guardado correcto", "Guardado correcto", "Confirmación"}, modal.Vistos.ToArray())
        Assert.Equal(0L, filasTrasRechazo)
        Assert.Equal("20.00|0|" & Config.IdEmpresa, Valor("SELECT CONCAT_WS('|', Porcentaje, Borrado, idEmpresa) FROM tpv_impuestos WHERE NombreImpuesto = ?p0", general))
        ' The deleted tax keeps its row and its 7.00 percentage with Borrado set to 1, so deletion
        ' is checked as a flag rather than a missing row.
        Assert.Equal("7.00|1", Valor("SELECT CONCAT_WS('|', Porcentaje, Borrado) FROM tpv_impuestos WHERE NombreImpuesto = ?p0", reducido))
        Assert.Equal(Not incluidos, CBool(Valor("SELECT ImpuestosIncluidos FROM tpv_empresa WHERE id = ?p0", Config.IdEmpresa)))
    End Sub

    <Fact>
    Public Sub FormaDePagoSeActivaYDesactiva()
        Terminal()
        ' Payment method 3 is the one the btnCheque button controls; its Activa value is read for
        ' the TEST-CFG company.
        Dim activa = Function() Convert.ToInt32(Valor("SELECT Activa FROM tpv_formaspago_empresa WHERE idFormaPago = 3 AND idEmpresa = ?p0", Config.IdEmpresa))
        Dim antes As String = Nothing, tras1 As Integer = -1, tras2 As Integer = -1, alVolver As String = Nothing

        Dim modal As New Modal(
            EnPantalla(Sub(f)
                           antes = Caja(f, "btnCheque")
                           ' Each click toggles Activa in the database at once. Three clicks leave
                           ' it opposite to where it started, which both the final query and the
                           ' reopened screen must show.
                           Pulsa(f, "btnCheque")
                           tras1 = activa()
                           Pulsa(f, "btnCheque")
                           tras2 = activa()
                           Pulsa(f, "btnCheque")
                       End Sub),
            EnPantalla(Sub(f) alVolver = Caja(f, "btnCheque")))
        NewForm(Nothing, Formulario.frmFormasPago)
        NewForm(Nothing, Formulario.frmFormasPago)

        Assert.Null(fallo)
        ' Worked case: if the button read "Activado" then estaba = 1, so the clicks give 0 and
        ' then 1, the final value is 0, and the reopened button reads "Desactivado".
        Dim estaba As Integer = If(antes = "Activado", 1, 0)
        Assert.Equal({1 - estaba, estaba}, {tras1, tras2})
        Assert.Equal(1 - estaba, activa())
        Assert.Equal(If(estaba = 1, "Desactivado", "Activado"), alVolver)
    End Sub

    <Fact>
    Public Sub TarjetaRegaloCreadaEditadaYBorrada()
        Terminal()
        Dim nombre As String = Unico("Tarjeta")
        Dim tarjeta = Function() CInt(Valor("SELECT id FROM tpv_tarjetas WHERE Nombre = ?p0", nombre))
        ' Two articles with prices 3 and 4 in Tarifa1 and 5 and 5 in Tarifa2, used to check the
        ' maximum cost computed for the gift card.
        Dim articulo1 As Integer = Inserta("INSERT INTO tpv_articulos (id_articulo, Descripcion, Tarifa1, Tarifa2) VALUES (0, ?p0, 3, 5)", Unico("Postre"))
        Dim articulo2 As Integer = Inserta("INSERT INTO tpv_articulos (id_articulo, Descripcion, Tarifa1, Tarifa2) VALUES (0, ?p0, 4, 5)", Unico("Postre"))
        Dim filasTrasRechazo As Long = -1, viernes As Boolean = False, emitidas As String = Nothing, coste As String = Nothing

        Dim modal As New Modal(
            EnPantalla(Sub(f)
                           ' Creating before choosing a restaurant shows a message with the
                           ' caption "El Tenedor" instead of opening the card screen.
                           Pulsa(f, "btCrear")
                           Modal.Control(Of ComboBox)(f, "cboRestaurantes").SelectedValue = Config.IdRestaurante
                           Pulsa(f, "btCrear")
                           Selecciona(f, "dgvTarjetas", "Nombre", nombre)
                           Pulsa(f, "btEditar")
                           Selecciona(f, "dgvTarjetas", "Nombre", nombre)
                           Pulsa(f, "btBorrar")
                       End Sub),
            Modal.Aceptar,
            EnPantalla(Sub(f)
                           ' Saving an empty card must show "Error" and leave no nameless card in
                           ' the restaurant.
                           Pulsa(f, "btGuardar")
                           filasTrasRechazo = CLng(Valor("SELECT COUNT(*) FROM tpv_tarjetas WHERE id_restaurante = ?p0 AND Nombre = ''", Config.IdRestaurante))
                           Escribe(f, "txtNombre", nombre)
                           Modal.Control(Of CheckBox)(f, "chkViernes").Checked = True
                           ' Index 9 of the series list; the reopened card is expected to show 10
                           ' issued cards.
                           Modal.Control(Of ComboBox)(f, "cboSerieHasta").SelectedIndex = 9
                           Pulsa(f, "btGuardar")
                           ' Saved twice in a row, and each save raises its own "LanreTec"
                           ' message, answered by the second and third Aceptar.
                           Pulsa(f, "btGuardar")
                           ' Links both articles to the new card directly in the database before
                           ' the list screen reopens it for editing.
                           Inserta("INSERT INTO tpv_articulos_promocion (idPromocion, idArticulo) VALUES (?p0, ?p1), (?p0, ?p2)", tarjeta(), articulo1, articulo2)
                       End Sub),
            Modal.Aceptar, Modal.Aceptar, Modal.Aceptar,
            EnPantalla(Sub(f)
                           viernes = Modal.Control(Of CheckBox)(f, "chkViernes").Checked
                           emitidas = Caja(f, "txtEmitidas")
                           coste = Caja(f, "txtCosteMaximo")
                           ' Removes the first article; the confirmation captioned "Eliminar" is
                           ' answered by the final Modal.Si, so only the second article should
                           ' stay linked.
                           Selecciona(f, "dgvArticulos", "idArticulo", articulo1)
                           Pulsa(f, "btQuitar")
                       End Sub),
            Modal.Si)
        NewForm(Nothing, Formulario.frmTarjetasRegalo)

        Assert.Null(fallo)
        Assert.Equal({"frmTarjetasRegalo", "El Tenedor", "frmTarjetaRegalo", "Error", "LanreTec", "LanreTec", "frmTarjetaRegalo", "Eliminar"}, modal.Vistos.ToArray())
        Assert.Equal(0L, filasTrasRechazo)
        Assert.True(viernes)
        Assert.Equal("10", emitidas)
        ' Tarifa2 suma 10 € por tarjeta, más que Tarifa1 (7 €): 10 tarjetas, 100 €.
        Assert.Equal(100D, CDec(coste.TrimEnd("€"c)))
        Assert.Equal(0L, Valor("SELECT COUNT(*) FROM tpv_tarjetas WHERE Nombre = ?p0", nombre))
        Assert.Equal(articulo2.ToString(), Valor("SELECT GROUP_CONCAT(idArticulo) FROM tpv_articulos_promocion WHERE idArticulo IN (?p0, ?p1)", articulo1, articulo2).ToString())
    End Sub

    <Fact>
    Public Sub CuponCreadoEditadoYBorrado()
        Terminal()
        Dim nota As String = Unico("Cupón")
        ' Counts rows with an empty description as well as the test's own coupon, so the same
        ' query detects a blank coupon saved by mistake and, at the end, confirms the real one is
        ' gone.
        Dim filas = Function() CLng(Valor("SELECT COUNT(*) FROM tpv_cupones WHERE id_restaurante = ?p0 AND (Descripcion = '' OR Descripcion = ?p1)", Config.IdRestaurante, nota))
        Dim rechazos As New List(Of Long), porcentaje As String = Nothing, emitidos As String = Nothing, guardado As String = Nothing

        Dim modal As New Modal(
            EnPantalla(Sub(f)
                           Modal.Control(Of ComboBox)(f, "cboRestaurantes").SelectedValue = Config.IdRestaurante
                           ' Opens the coupon screen, whose handler below runs first. The reads
                           ' and the delete that follow happen after that screen and the edit
                           ' screen have closed.
                           Pulsa(f, "btCrearPromocion")
                           Selecciona(f, "dgvCupones", "Descripcion", nota)
                           Pulsa(f, "btnEditar")
                           guardado = CStr(Valor("SELECT CONCAT_WS('|', DescuentoPorcentaje, DescuentoEuros, SerieDesde, SerieHasta) FROM tpv_cupones WHERE Descripcion = ?p0", nota))
                           Selecciona(f, "dgvCupones", "Descripcion", nota)
                           Pulsa(f, "btnBorrar")
                       End Sub),
            EnPantalla(Sub(f)
                           ' Sin descripción, sin tipo de descuento y con los dos tipos a la vez no se guarda.
                           Escribe(f, "txtEuros", "5")
                           ' Three rejected saves in a row: euros without a description, a
                           ' description with no discount, and both a percentage and euros
                           ' together. Each must raise "Error" and add no row.
                           Pulsa(f, "btnGuardar")
                           rechazos.Add(filas())
                           Escribe(f, "txtNota", nota)
                           Escribe(f, "txtEuros", "")
                           Pulsa(f, "btnGuardar")
                           rechazos.Add(filas())
                           ' Index 10 of the percentage list; the reopened coupon is expected to
                           ' show it as "10%".
                           Modal.Control(Of ComboBox)(f, "cboPorcentaje").SelectedIndex = 10
                           Escribe(f, "txtEuros", "5")
                           Pulsa(f, "btnGuardar")
                           rechazos.Add(filas())
                           Escribe(f, "txtEuros", "")
                           ' SerieDesde 0 and SerieHasta 19 give the 20 issued coupons the edit
                           ' screen is expected to show.
                           Modal.Control(Of ComboBox)(f, "cboSerieHasta").SelectedIndex = 19
                           Modal.Control(Of ComboBox)(f, "cboSerieDesde").SelectedIndex = 0
                           Pulsa(f, "btnGuardar")
                       End Sub),
            Modal.Aceptar, Modal.Aceptar, Modal.Aceptar, Modal.Aceptar,
            EnPantalla(Sub(f)
                           porcentaje = Caja(f, "cboPorcentaje")
                           emitidos = Caja(f, "txtEmitidos")
                           ' Switches the coupon to a 3 € discount with no percentage. Read back
                           ' after closing, the stored row is expected to be "0|3|0|19":
                           ' percentage, euros, first and last series.
                           Modal.Control(Of ComboBox)(f, "cboPorcentaje").SelectedIndex = 0
                           Escribe(f, "txtEuros", "3")
                           Pulsa(f, "btnGuardar")
                       End Sub),
            Modal.Aceptar,
            Modal.Si)
        NewForm(Nothing, Formulario.frmCuponesDescuento)

        Assert.Null(fallo)
        Assert.Equal({"frmCuponesDescuento", "frmCuponDescuento", "Error", "Error", "Error", "LanreTec", "frmCuponDescuento", "LanreTec", "Eliminar"}, modal.Vistos.ToArray())
        Assert.Equal({0L, 0L, 0L}, rechazos.ToArray())
        Assert.Equal("10%", porcentaje)
        Assert.Equal("20", emitidos)
        Assert.Equal("0|3|0|19", guardado)
        Assert.Equal(0L, filas())
    End Sub

    <Fact>
    Public Sub TerminalNuevoSeRegistraConEmpresaNuevaYEntraComoAdministrador()
        ' Unlike the other tests, this one does not call Terminal: it uses a fresh serial that
        ' matches no row in tpv_tpvs, so frmSuperConfig starts in registration mode.
        Entorno.Prepara()
        ' Spaces from Unico are turned into hyphens to keep the serial a single token.
        hddserial = Unico("TEST-NUEVO").Replace(" ", "-")
        CargaConfiguracion()
        Dim empresa As String = Unico("Empresa")
        Dim estado As String = Nothing, filasTrasRechazo As Long = -1
        ' The company id is looked up when it is needed, because the company only exists after the
        ' nested frmEmpresa screen has saved it.
        Dim idEmpresa = Function() CInt(Valor("SELECT id FROM tpv_empresa WHERE Nombre = ?p0", empresa))

        Dim modal As New Modal(
            EnPantalla(Sub(f)
                           estado = Caja(f, "lbStatus")
                           Pulsa(f, "btnGuardar")
                           ' Opens frmEmpresa for a new company; its handler runs before the next
                           ' lines, so the company exists by the time it is selected.
                           Pulsa(f, "btnNueva")
                           Selecciona(f, "dgvEmpresas", "id", idEmpresa())
                           ' Index 1 picks the second of the two restaurants the new company was
                           ' given; the assertions expect the terminal to be linked to
                           ' "Restaurante 2".
                           Modal.Control(Of ComboBox)(f, "cboRestaurantes").SelectedIndex = 1
                           Pulsa(f, "btnGuardar")
                           ' Bajo Mono la recarga deja marcada también la primera fila: se vuelve a elegir la empresa.
                           Selecciona(f, "dgvEmpresas", "id", idEmpresa())
                           ' The first save inserts the terminal ("Insertado OK"), and this second
                           ' one must update it ("Guardado OK"). The join below expects exactly
                           ' one terminal row for the serial.
                           Pulsa(f, "btnGuardar")
                           ' Opens frmGeneral, answered by the final Modal.Cerrar.
                           Pulsa(f, "btnModulos")
                       End Sub),
            Modal.Aceptar,
            EnPantalla(Sub(f)
                           Pulsa(f, "btnGuardar")
                           filasTrasRechazo = CLng(Valor("SELECT COUNT(*) FROM tpv_empresa WHERE Nombre = ''"))
                           Escribe(f, "txtNombre", empresa)
                           Escribe(f, "txtAdminPass", "clave")
                           ' Two restaurants are requested; they are expected to be created as
                           ' "Restaurante 1" and "Restaurante 2" in id order.
                           Escribe(f, "txtRestaurantes", "2")
                           Modal.Control(Of DateTimePicker)(f, "dtFechaRenovacion").Value = Date.Today.AddYears(1)
                           Pulsa(f, "btnGuardar")
                       End Sub),
            Modal.Aceptar, Modal.Aceptar,
            Modal.Aceptar, Modal.Aceptar,
            Modal.Cerrar)
        ' A user is set by hand because Terminal, which normally does it, is not called in this
        ' test.
        UsuarioLogueado = New Usuario(9999)
        NewForm(Nothing, Formulario.frmSuperConfig)

        Assert.Null(fallo)
        ' The status label is expected to show this machine's serial.
        Assert.Contains(hddserial, estado)
        Assert.Equal({"frmSuperConfig", "Completa todos los campos", "frmEmpresa", "Error", "LanreTec", "Insertado OK", "Guardado OK", "frmGeneral"}, modal.Vistos.ToArray())
        Assert.Equal(0L, filasTrasRechazo)
        Assert.Equal(Date.Today.AddYears(1), CDate(Valor("SELECT FechaRenovacion FROM tpv_empresa WHERE id = ?p0", idEmpresa())))
        Assert.Equal("Restaurante 1,Restaurante 2", Valor("SELECT GROUP_CONCAT(Nombre ORDER BY id) FROM tpv_restaurante WHERE id_empresa = ?p0", idEmpresa()))
        Assert.Equal(idEmpresa() & "|Restaurante 2|1", Valor("SELECT CONCAT_WS('|', T.id_empresa, R.Nombre, COUNT(*)) FROM tpv_tpvs T INNER JOIN tpv_restaurante R ON T.idRestaurante = R.id WHERE T.hddserial = ?p0", hddserial))
    End Sub

    ''' <summary>
    ''' A registered terminal shows its stored copies and saving it again keeps them.
    ''' </summary>
    <Fact>
    Public Sub TerminalRegistradoMuestraYGuardaSusCopias()
        Terminal()
        ' Terminal loads the shared company first; a second, new serial is then given its own row
        ' with copy counts 2, 3 and 0 so that frmSuperConfig finds it already registered.
        hddserial = Unico("TEST-COPIAS").Replace(" ", "-")
        Inserta("INSERT INTO tpv_tpvs (id_empresa, idRestaurante, hddserial, Impresora, ImpresoraCocina, Copias, CopiasCocina, CopiasBarra) VALUES (?p0, ?p1, ?p2, 'PDF', 'PDF', 2, 3, 0)", Config.IdEmpresa, Config.IdRestaurante, hddserial)
        Dim copias As String = Nothing

        Dim modal As New Modal(
            EnPantalla(Sub(f)
                           ' Reads the three copy combo boxes into one string such as "2|3|0", in
                           ' the same order as the database query below, so the two can be
                           ' compared directly.
                           copias = String.Join("|", {"cboCopiasTickets", "cboCopiasCocina", "cboCopiasBarra"}.Select(Function(c) Caja(f, c)))
                           Selecciona(f, "dgvEmpresas", "id", Config.IdEmpresa)
                           Pulsa(f, "btnGuardar")
                       End Sub),
            Modal.Aceptar)
        NewForm(Nothing, Formulario.frmSuperConfig)

        Assert.Null(fallo)
        Assert.Equal({"frmSuperConfig", "Guardado OK"}, modal.Vistos.ToArray())
        Assert.Equal("2|3|0", copias)
        Assert.Equal("2|3|0", Valor("SELECT CONCAT_WS('|', Copias, CopiasCocina, CopiasBarra) FROM tpv_tpvs WHERE hddserial = ?p0", hddserial))
    End Sub

    <Fact>
    Public Sub EmpresaEditadaSoloPorElSuperadministrador()
        Terminal()
        ' The last nine digits of the tick count: numeric so the screen accepts it, and different
        ' on each run so the stored value proves this save took place.
        Dim telefono As String = CStr(Date.Now.Ticks Mod 1000000000)
        Dim clave As String = Nothing, guardarVisible As Boolean = True

        Dim modal As New Modal(
            EnPantalla(Sub(f) Pulsa(f, "btEmpresa")),
            EnPantalla(Sub(f)
                           ' A phone number containing letters must be refused with an "Error"
                           ' message before the valid one is saved.
                           Escribe(f, "txtTelefono", "928 abc")
                           Pulsa(f, "btnGuardar")
                           Escribe(f, "txtTelefono", telefono)
                           Pulsa(f, "btnGuardar")
                           Pulsa(f, "btnRestaurantes")
                       End Sub),
            Modal.Aceptar, Modal.Aceptar, Modal.Cerrar)
        NewForm(Nothing, Formulario.frmConfiguracion)

        ' User 6666 then opens the same company directly by id and is expected to see the password
        ' masked as nine asterisks and no save button.
        UsuarioLogueado = New Usuario(6666)
        Dim modal2 As New Modal(EnPantalla(Sub(f)
                                               clave = Caja(f, "txtAdminPass")
                                               guardarVisible = Modal.Control(Of Control)(f, "btnGuardar").Visible
                                           End Sub))
        NewForm(Nothing, Formulario.frmEmpresa, Config.IdEmpresa)

        Assert.Null(fallo)
        Assert.Equal({"frmConfiguracion", "frmEmpresa", "Error", "LanreTec", "frmRestaurantes"}, modal.Vistos.ToArray())
        Assert.Equal(telefono, Valor("SELECT Telefono FROM tpv_empresa WHERE id = ?p0", Config.IdEmpresa))
        Assert.Equal("*********", clave)
        Assert.False(guardarVisible)
    End Sub

    <Fact>
    Public Sub TPVEditadoDesdeLaListaDelRestaurante()
        Terminal()
        ' The TEST-CFG terminal is edited, so the shared test terminal's settings stay untouched.
        Dim idTPV As Integer = CInt(Valor("SELECT id FROM tpv_tpvs WHERE hddserial = ?p0", SerialCfg))
        ' Varies with the clock between 10.5 and 630, e.g. second 4 gives 52.5, stored as "52.50".
        ' A value left by an earlier run is therefore unlikely to match.
        Dim efectivo As Decimal = (Date.Now.Second + 1) * 10.5D

        Dim modal As New Modal(
            EnPantalla(Sub(f)
                           Selecciona(f, "dgvTPVs", "id", idTPV)
                           ' The grid's double-click handler is private and needs a real mouse
                           ' event, so it is invoked through reflection with Nothing for both
                           ' sender and arguments. It therefore must not rely on them; it opens
                           ' frmTPV for the selected row.
                           f.GetType().GetMethod("dgvTPVs_CellMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, Nothing})
                       End Sub),
            EnPantalla(Sub(f)
                           ' Non-numeric cash must be refused; both this refusal and the later
                           ' save show a "LanreTec" message.
                           Escribe(f, "txtEfectivo", "diez")
                           Pulsa(f, "btnGuardar")
                           Escribe(f, "txtEfectivo", efectivo.ToString())
                           Escribe(f, "txtTiempoBloqueo", "30")
                           Pulsa(f, "btnGuardar")
                       End Sub),
            Modal.Aceptar, Modal.Aceptar)
        NewForm(Nothing, Formulario.frmTPVs, Config.IdRestaurante)

        Assert.Null(fallo)
        Assert.Equal({"frmTPVs", "frmTPV", "LanreTec", "LanreTec"}, modal.Vistos.ToArray())
        ' Besides the edited cash and lock time, the row must stay active and keep the restaurant
        ' and warehouse that Terminal created.
        Assert.Equal(efectivo.ToString("0.00") & "|30|1|" & Config.IdRestaurante & "|" & Config.IdAlmacen,
                     Valor("SELECT CONCAT_WS('|', Efectivo, TiempoBloqueo, Activo, idRestaurante, idAlmacen) FROM tpv_tpvs WHERE id = ?p0", idTPV))
    End Sub

    <Fact>
    Public Sub MibelorYCanonGuardadosPorTipo()
        Terminal()
        ' These Mibelor and canon rows are shared by every terminal rather than tied to TEST-CFG,
        ' so their values are saved here and written back in the Finally.
        Dim antes As String = CStr(Valor("SELECT CONCAT_WS('|', A.Asignacion, C.Caducidad, V.Valor, (SELECT Canon FROM tpv_canon WHERE id = 4)) FROM tpv_mibelor_asignacion A, tpv_mibelor_caducidad C, tpv_mibelor_valor V WHERE A.TipoSocio = 3 AND C.TipoSocio = 3 AND V.TipoSocio = 3"))
        Dim despues As String = Nothing, canon As String = Nothing
        Try
            Dim modal As New Modal(
                EnPantalla(Sub(f)
                               Selecciona(f, "dgvTiposSocio", "id", 3)
                               ' A word in the assignment field must be refused with "Datos
                               ' incorrectos", answered by the only Aceptar; the valid save that
                               ' follows shows no message.
                               Escribe(f, "txtAsignacion", "dos")
                               Pulsa(f, "btGuardar")
                               Escribe(f, "txtAsignacion", "2")
                               Escribe(f, "txtCaducidad", "120")
                               Escribe(f, "txtValor", "25.5")
                               Pulsa(f, "btGuardar")
                               ' The canon row is reselected before each save; the second save
                               ' checks that 12.5 is stored as 12.50 and not rounded.
                               Selecciona(f, "dgvCanon", "id", 4)
                               Escribe(f, "txtValorCanon", "35")
                               Pulsa(f, "btGuardarCanon")
                               despues = CStr(Valor("SELECT CONCAT_WS('|', A.Asignacion, C.Caducidad, V.Valor, (SELECT Canon FROM tpv_canon WHERE id = 4)) FROM tpv_mibelor_asignacion A, tpv_mibelor_caducidad C, tpv_mibelor_valor V WHERE A.TipoSocio = 3 AND C.TipoSocio = 3 AND V.TipoSocio = 3"))
                               ' El canon guarda sus céntimos.
                               Selecciona(f, "dgvCanon", "id", 4)
                               Escribe(f, "txtValorCanon", "12.5")
                               Pulsa(f, "btGuardarCanon")
                               canon = CStr(Valor("SELECT Canon FROM tpv_canon WHERE id = 4"))
                           End Sub),
                Modal.Aceptar)
            NewForm(Nothing, Formulario.frmMibelorConfig)

            Assert.Null(fallo)
            Assert.Equal({"frmMibelorConfig", "Datos incorrectos"}, modal.Vistos.ToArray())
            ' The Decimal columns come back with two places, so 25.5 and 35 read as 25.50 and
            ' 35.00.
            Assert.Equal("2|120|25.50|35.00", despues)
            Assert.Equal("12.50", canon)
        Finally
            ' Restores the values captured at the start, in the same order they were concatenated:
            ' assignment, expiry, value, canon. It runs even when an assertion above fails.
            Dim v As String() = antes.Split("|"c)
            Inserta("UPDATE tpv_mibelor_asignacion SET Asignacion = ?p0 WHERE TipoSocio = 3", v(0))
            Inserta("UPDATE tpv_mibelor_caducidad SET Caducidad = ?p0 WHERE TipoSocio = 3", v(1))
            Inserta("UPDATE tpv_mibelor_valor SET Valor = ?p0 WHERE TipoSocio = 3", v(2))
            Inserta("UPDATE tpv_canon SET Canon = ?p0 WHERE id = 4", v(3))
        End Try
    End Sub

End Class
