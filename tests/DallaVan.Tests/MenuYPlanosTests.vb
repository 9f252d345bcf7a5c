Imports System.Reflection
Imports DallaVan
Imports Xunit

''' <summary>
''' Menú General and cash (open session, X/Z, drawer, other movements, close session) and the floor
''' plans (frmMenuTPV, frmMenuTickets, frmMesaShow, frmPlanos, frmZona), on a terminal of their
''' own (TEST-MENUPLANOS, zone "Terraza MyP") so that sessions and tables do not mix with TEST-TPV.
''' </summary>
Public Class MenuYPlanosTests
    Implements IDisposable

    ''' <summary>
    ''' Drives the point-of-sale screens (session opening and closing, X and Z reports, cash drawer,
    ''' other cash movements, floor plans, tickets and zones) against the real database. Each test
    ''' first calls Terminal, which fills the shared ids the other helpers read and resets that
    ''' terminal's sessions, tickets and plans, so it must run before any other helper. Seed rows
    ''' are written straight with SQL through Inserta and Valor. Screens are then opened, and their
    ''' private handlers are run by reflection through Invoca and Clic. Every dialog they raise is
    ''' answered in order by a Modal, whose Vistos list records each window seen and is compared
    ''' with the expected sequence. The constructor switches the thread to Spanish formatting and
    ''' Dispose puts the earlier culture back.
    ''' </summary>
    Private Const MiSerial As String = "TEST-MENUPLANOS"
    ''' <summary>
    ''' Shared so the static helpers can read them; Terminal sets all four again at the start of
    ''' every test, including when the rows already exist.
    ''' </summary>
    Private Shared idTPV, idTPV2, idZona, idCamarero As Integer
    ''' <summary>
    ''' Field initializers run before the constructor body, so this captures the culture that was
    ''' active before the switch to es-ES.
    ''' </summary>
    Private ReadOnly cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    ''' <summary>
    ''' The screens count money as a Spanish terminal does ("150,00€").
    ''' </summary>
    Public Sub New()
        ' FormatNumber, the "150,00€" totals and the CDec parsing of label text in the close tests
        ' all use this culture, so the comma is the decimal separator.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Put back so tests in other classes that run on this thread after this one are not left
        ' with Spanish formatting.
        Threading.Thread.CurrentThread.CurrentCulture = cultura
    End Sub

    ''' <summary>
    ''' Registers the terminal (Efectivo 150), a second one, the zone and a waiter with every
    ''' permission, then leaves them clean: no open session, no open ticket, no plan in the zone.
    ''' </summary>
    Private Shared Sub Terminal()
        Entorno.Prepara()
        ' A zero id is taken to mean the terminal is not registered yet, so the whole setup block
        ' runs on the first run only and later runs reuse its rows.
        idTPV = CInt(Valor("SELECT id FROM tpv_tpvs WHERE hddserial = ?p0", MiSerial))
        If idTPV = 0 Then
            ' Efectivo is the cash target that the opening and closing screens compare the count
            ' against; 150 gives the 120-versus-150 case in
            ' AbrirSesionGuardaElRecuentoYAbreLasMesas.
            idTPV = Inserta("INSERT INTO tpv_tpvs (id_empresa, idRestaurante, idAlmacen, hddserial, NombreTPV, Efectivo, Impresora) VALUES (?p0, ?p1, ?p2, ?p3, 'TPV MyP', 150, 'PDF')", Config.IdEmpresa, Config.IdRestaurante, Config.IdAlmacen, MiSerial)
            ' The second terminal is linked to no zone here; the zone test needs a second entry to
            ' tick in its terminal list.
            Inserta("INSERT INTO tpv_tpvs (id_empresa, idRestaurante, idAlmacen, hddserial, NombreTPV) VALUES (?p0, ?p1, ?p2, ?p3, 'TPV MyP 2')", Config.IdEmpresa, Config.IdRestaurante, Config.IdAlmacen, MiSerial & "-2")
            Dim zona As Integer = Inserta("INSERT INTO tpv_zonas (id_restaurante, Nombre, idTarifa) VALUES (?p0, 'Terraza MyP', 1)", Config.IdRestaurante)
            ' The waiter is linked through zt, the id of the zone–terminal row, not through the
            ' terminal id.
            Dim zt As Integer = Inserta("INSERT INTO tpv_zonas_tpvs (idZona, idTPV) VALUES (?p0, ?p1)", zona, idTPV)
            Dim camarero As Integer = Inserta("INSERT INTO tpv_usuarios (id_empresa, Nombre, `Password`) VALUES (?p0, 'Camarero MyP', '1')", Config.IdEmpresa)
            ' INSERT … SELECT adds one permission row for each row of tpv_permisos, so the waiter
            ' gets every permission that exists when the setup runs.
            Inserta("INSERT INTO tpv_usuarios_permisos (idUsuario, idPermiso) SELECT ?p0, id FROM tpv_permisos", camarero)
            Inserta("INSERT INTO tpv_usuarios_tpv (idUsuario, idTPV) VALUES (?p0, ?p1)", camarero, zt)
        End If
        ' These lookups run on every call because the insert block above runs only once.
        idTPV2 = CInt(Valor("SELECT id FROM tpv_tpvs WHERE hddserial = ?p0", MiSerial & "-2"))
        ' ORDER BY id LIMIT 1 takes the oldest link of the terminal, which is the Terraza zone
        ' created in the setup block.
        idZona = CInt(Valor("SELECT idZona FROM tpv_zonas_tpvs WHERE idTPV = ?p0 ORDER BY id LIMIT 1", idTPV))
        idCamarero = CInt(Valor("SELECT id FROM tpv_usuarios WHERE Nombre = 'Camarero MyP'"))
        ' Drops links of both test terminals to any other zone, such as zones made by
        ' ZonaSeCreaConSusTPVsYSeEdita, so the opening test finds only "Terraza MyP" in the zone
        ' list.
        Inserta("DELETE FROM tpv_zonas_tpvs WHERE idTPV IN (?p0, ?p1) AND idZona <> ?p2", idTPV, idTPV2, idZona)
        ' Closes any session an earlier test left open; the menu refuses a second open session for
        ' the same serial, and AbreSesion relies on finding a single open row.
        Inserta("UPDATE tpv_sesiones SET FechaCierre = NOW() WHERE hddserial = ?p0 AND FechaCierre IS NULL", MiSerial)
        ' Deactivating every ticket, plan and active-plan pointer of the zone lets NuevoPlano and
        ' the ticket tests count from zero.
        Inserta("UPDATE tpv_tickets SET Activo = 0 WHERE idZona = ?p0", idZona)
        Inserta("UPDATE tpv_planos SET Activa = 0 WHERE idZona = ?p0", idZona)
        Inserta("UPDATE tpv_zonas SET idPlanoActivo = NULL WHERE id = ?p0", idZona)
        ' The serial and zone globals are set before CargaConfiguracion so that it loads this
        ' terminal's settings; tests that need the waiter replace UsuarioLogueado afterwards.
        hddserial = MiSerial
        idZonaActiva = 0
        CargaConfiguracion()
        UsuarioLogueado = New Usuario(6666)
    End Sub

    Private Shared Function AbreSesion() As Integer
        ' Opens the session through the application's own insert and then reads back its id by
        ' serial. Terminal has already closed every other open session for this serial.
        db.InsertSesion("", "", "", "", "", "", "", "", "", "", "", "100", "", "", "", "")
        Return CInt(Valor("SELECT id FROM tpv_sesiones WHERE hddserial = ?p0 AND FechaCierre IS NULL", MiSerial))
    End Function

    ''' <summary>
    ''' Active plan of the zone with one table per {numero, comensales, Estado}.
    ''' </summary>
    Private Shared Function NuevoPlano(ByVal Nombre As String, ByVal Comensales As Integer, ParamArray mesas()() As Integer) As Integer
        ' The plan row is inserted first because each detail row needs its id.
        Dim idPlano As Integer = Inserta("INSERT INTO tpv_planos (idZona, Nombre, Comensales) VALUES (?p0, ?p1, ?p2)", idZona, Nombre, Comensales)
        ' Each array is {numero, comensales, Estado}. The tests use 0 for a free table, 1 for an
        ' occupied one and 3 for a blocked one.
        For Each m As Integer() In mesas
            ' forma -1 is the value saved tables carry, as PlanosCreaEditaYBorraUnPlano shows.
            ' Walls and stools get 2 and 3. izquierda = 120 × numero places table 1 at 120 and
            ' table 2 at 240, so the 80-wide tables never overlap. UUID() gives each table the
            ' GUID that tickets store in their Mesa column.
            Inserta("INSERT INTO tpv_planos_detalle (idPlano, numero, comensales, color, forma, colorFondo, izquierda, arriba, ancho, alto, pnlAlto, pnlAncho, GUID, Estado) VALUES (?p0, ?p1, ?p2, ?p3, -1, ?p4, ?p5, 50, 80, 80, 536, 783, UUID(), ?p6)",
                    idPlano, m(0), m(1), Color.White.ToArgb, Color.Transparent.ToArgb, 120 * m(0), m(2))
        Next
        ' Pointing the zone at the plan is what makes frmMenuTPV show it.
        Inserta("UPDATE tpv_zonas SET idPlanoActivo = ?p0 WHERE id = ?p1", idPlano, idZona)
        Return idPlano
    End Function

    ''' <summary>
    ''' Because this helper is named Guid, the zone test has to write System.Guid to reach the
    ''' framework type.
    ''' </summary>
    Private Shared Function Guid(ByVal idPlano As Integer, ByVal Numero As Integer) As String
        Return Valor("SELECT GUID FROM tpv_planos_detalle WHERE idPlano = ?p0 AND numero = ?p1", idPlano, Numero).ToString
    End Function

    Private Shared Function Estado(ByVal idPlano As Integer, ByVal Numero As Integer) As Integer
        Return CInt(Valor("SELECT Estado FROM tpv_planos_detalle WHERE idPlano = ?p0 AND numero = ?p1", idPlano, Numero))
    End Function

    ''' <summary>
    ''' The session id comes from a subquery for this serial's open session, so AbreSesion must be
    ''' called first. Mesa receives the table's GUID and NumeroMesa its number.
    ''' </summary>
    Private Shared Function Ticket(ByVal Mesa As String, ByVal Numero As Integer) As Integer
        Return Inserta("INSERT INTO tpv_tickets (idSesion, Fecha, idUsuario, idRestaurante, idZona, Mesa, NumeroMesa) VALUES ((SELECT id FROM tpv_sesiones WHERE hddserial = ?p0 AND FechaCierre IS NULL), NOW(), 6666, ?p1, ?p2, ?p3, ?p4)",
                       MiSerial, Config.IdRestaurante, idZona, Mesa, Numero)
    End Function

    ''' <summary>
    ''' Calls a private instance handler by name with a Nothing sender and the given args, or
    ''' EventArgs.Empty when none are given. The target must therefore take exactly two parameters.
    ''' </summary>
    Private Shared Sub Invoca(ByVal f As Object, ByVal Metodo As String, Optional ByVal e As EventArgs = Nothing)
        f.GetType().GetMethod(Metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' The panel named "Zona" holds every element of the plan. Filtering on Tipo skips non-table
    ''' elements, and First throws when no table has that number.
    ''' </summary>
    Private Shared Function Mesa(ByVal f As Form, ByVal Numero As Integer) As Global.Mesa.Mesa
        Return Modal.Control(Of MisControles.PanelContenedor)(f, "Zona").Controls.OfType(Of Global.Mesa.Mesa)().First(Function(m) m.Numero = Numero AndAlso m.Tipo = Global.Mesa.Mesa.TipoElemento.Mesa)
    End Function

    ''' <summary>
    ''' A click on table Numero of the form's plan, answered by the panel after the mouse-up.
    ''' </summary>
    Private Shared Sub Clic(ByVal f As Form, ByVal Numero As Integer)
        ' OnClick is protected on Control, so reflection on that type raises the Click event
        ' exactly as a user click would. DoEvents then lets the work the panel queued afterwards
        ' run before the caller asserts.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Mesa(f, Numero), {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs the handler of the menu; True when frmX was still open 8 s later, which then is closed
    ''' so that the test ends.
    ''' </summary>
    Private Shared Function QuedaFrmXAbierto(ByVal mg As Form, ByVal Metodo As String) As Boolean
        ' Written from the timer callback, which runs on this thread inside the modal loop, so it
        ' can be read after the Using block.
        Dim abierto As Boolean = False
        ' This is the Forms timer, so it ticks only while messages are pumped. Invoca below blocks
        ' in frmX's modal loop, and the tick fires inside it 8000 ms later.
        Using reloj As New Timer With {.Interval = 8000}
            AddHandler reloj.Tick, Sub()
                                       ' Stopped first so that a single tick closes the windows
                                       ' and does not repeat.
                                       reloj.Stop()
                                       For Each x As Form In Application.OpenForms.Cast(Of Form)().Where(Function(o) o.Name = "frmX").ToList()
                                           abierto = True
                                           x.Close()
                                       Next
                                   End Sub
            ' If the handler returns within 8 s, the Using block disposes the timer before it
            ' ticks and abierto stays False. That is what the close tests expect when
            ' frmCerrarSesion is saved from frmX.
            reloj.Start()
            Invoca(mg, Metodo)
        End Using
        Return abierto
    End Function

    Private Shared Sub Teclea(ByVal f As Form, ByVal Caja As String, ByVal Texto As String)
        ' Setting Text alone does not raise KeyUp, so the forms' shared handler is then called as
        ' if the digit 0 had been typed. It refreshes the total and target colours the tests read.
        Dim t As TextBox = Modal.Control(Of TextBox)(f, Caja)
        t.Text = Texto
        Invoca(f, "textboxes_KeyUp", New KeyEventArgs(Keys.D0))
    End Sub

    ' ---------------------------------------------------------------- Menú General y caja

    <Fact>
    Public Sub AbrirSesionCuadraMilOMasEuros()
        Terminal()
        ' 1500 is typed into the 500 box, and the boxes hold amounts in euros, so the total equals
        ' the target exactly and the target text must stay in the neutral colour rather than
        ' Crimson.
        Inserta("UPDATE tpv_tpvs SET Efectivo = 1500 WHERE id = ?p0", idTPV)
        Try
            Using f As New frmAbrirSesion()
                f.Show()
                Teclea(f, "txt500", "1500")
                Assert.Equal(Color.FromArgb(54, 69, 88), Modal.Control(Of TextBox)(f, "txtObjetivo").ForeColor)
            End Using
        Finally
            ' Terminal never resets Efectivo, so the target goes back to 150 even if the assertion
            ' fails; other tests expect 150.
            Inserta("UPDATE tpv_tpvs SET Efectivo = 150 WHERE id = ?p0", idTPV)
        End Try
    End Sub

    <Fact>
    Public Sub AbrirSesionGuardaElRecuentoYAbreLasMesas()
        Terminal()
        ' Uses the waiter, who holds every permission and is linked to the zone, so the menu lets
        ' the session be opened and then lists the zone.
        UsuarioLogueado = New Usuario(idCamarero)
        Using mg As New frmMenuGeneral()
            mg.Show()
            Dim zonas As New List(Of String)
            Dim colores As New List(Of Color)
            Dim total As String = Nothing
            ' The handlers answer the counting screen, the confirmation and frmMenuTPV, in that
            ' order.
            Dim avisos As New Modal(
                Sub(f)
                    Teclea(f, "txt2", "20")
                    Teclea(f, "txt50", "100")
                    colores.Add(Modal.Control(Of TextBox)(f, "txtObjetivo").ForeColor)
                    Teclea(f, "txt10", "30")
                    ' Read after the third box: 20 + 100 + 30 = 150.
                    total = Modal.Control(Of TextBox)(f, "txtTotal").Text
                    colores.Add(Modal.Control(Of TextBox)(f, "txtObjetivo").ForeColor)
                    Modal.Control(Of Button)(f, "btGuardar").PerformClick()
                End Sub,
                Modal.Aceptar,
                Sub(f)
                    zonas.AddRange(Modal.Control(Of ComboBox)(f, "cboZonas").Items.Cast(Of objZona)().Select(Function(z) z.Nombre))
                    f.Close()
                End Sub)
            Invoca(mg, "btAbrirSesion_Click")
            avisos.Termina()
            Assert.Equal({"frmAbrirSesion", "Sesión abierta", "frmMenuTPV"}, avisos.Vistos)
            ' 120 € contados frente a los 150 € del TPV, en rojo; 150 €, ya no.
            Assert.Equal({Color.Crimson, Color.FromArgb(54, 69, 88)}, colores)
            ' FormatNumber uses the es-ES culture set in the constructor, so the expected text is
            ' "150,00€".
            Assert.Equal(String.Format("{0}€", FormatNumber(150, 2)), total)
            Assert.Equal({"Terraza MyP"}, zonas)
            ' Each denomination column stores the euros typed into its box with two decimals,
            ' alongside the logged-in waiter. The dot is the database's own formatting and does
            ' not depend on the culture.
            Assert.Equal("20.00|30.00|100.00|" & idCamarero, Valor("SELECT CONCAT(e2, '|', e10, '|', e50, '|', idUsuario) FROM tpv_sesiones WHERE hddserial = ?p0 AND FechaCierre IS NULL", MiSerial))

            ' Una segunda sesión en la misma máquina se rechaza.
            avisos = New Modal(Modal.Aceptar)
            Invoca(mg, "btAbrirSesion_Click")
            avisos.Termina()
            Assert.Equal({"No se puede abrir otra sesión"}, avisos.Vistos)
            ' COUNT(*) comes back as a Long, hence 1L.
            Assert.Equal(1L, Valor("SELECT COUNT(*) FROM tpv_sesiones WHERE hddserial = ?p0 AND FechaCierre IS NULL", MiSerial))
        End Using
    End Sub

    <Fact>
    Public Sub PantallaRechazadaSeDevuelveYaLiberada()
        Terminal()
        AbreSesion()
        Dim avisos As New Modal(Modal.Aceptar)
        ' Asked for the opening screen while a session is open, NewForm warns first and then hands
        ' back the form already disposed.
        Dim f As Form = NewForm(Nothing, Formulario.frmAbrirSesion)
        avisos.Termina()
        Assert.Equal({"No se puede abrir otra sesión"}, avisos.Vistos)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub SacarZEsperaALasMesasSinTerminarYSinSesionNoHayXZNiCajon()
        Terminal()
        ' Table 1 is occupied and table 2 is blocked.
        Dim idPlano As Integer = NuevoPlano("Plano Z MyP", 8, {1, 4, 1}, {2, 4, 3})
        Using mg As New frmMenuGeneral()
            mg.Show()
            ' One Aceptar for each of the three refusals below.
            Dim avisos As New Modal(Modal.Aceptar, Modal.Aceptar, Modal.Aceptar)
            Invoca(mg, "btX_Click")
            Invoca(mg, "btZ_Click")
            Invoca(mg, "btAbrirCajon_Click")
            avisos.Termina()
            Assert.Equal({"No hay sesiones", "No hay sesiones", "No hay sesiones"}, avisos.Vistos)

            AbreSesion()
            ' La mesa 1 está ocupada y ningún otro TPV de la zona tiene sesión abierta.
            avisos = New Modal(Modal.Aceptar)
            Invoca(mg, "btZ_Click")
            avisos.Termina()
            Assert.Equal({"Mesas no finalizadas"}, avisos.Vistos)

            ' Libre y bloqueada cuentan como terminadas: la Z abre el informe con el cierre completo.
            db.UpdateEstadoMesa(Guid(idPlano, 1), 0)
            Dim boton As String = Nothing
            avisos = New Modal(Sub(f)
                                  ' The button text tells which close frmX offers; the form is
                                  ' closed without pressing it, so the session stays open.
                                  boton = Modal.Control(Of Button)(f, "btCerrarSesion").Text
                                  f.Close()
                              End Sub)
            Invoca(mg, "btZ_Click")
            avisos.Termina()
            Assert.Equal({"frmX"}, avisos.Vistos)
            Assert.Equal("Cerrar sesión", boton)
        End Using
    End Sub

    <Fact>
    Public Sub AbrirCajonAbreElCajonYLlevaAOtroMotivo()
        Terminal()
        AbreSesion()
        ' The drawer command is written to the file named by the Cajon setting. The test measures
        ' its growth, starting from 0 when the file does not exist yet.
        Dim cajon As New IO.FileInfo(Configuration.ConfigurationManager.AppSettings("Cajon"))
        Dim antes As Long = If(cajon.Exists, cajon.Length, 0)
        Using mg As New frmMenuGeneral()
            mg.Show()
            ' The drawer screen's btOtros leads straight to frmOtroMotivo, which Modal.Cerrar
            ' closes.
            Dim avisos As New Modal(Sub(f) Modal.Control(Of Button)(f, "btOtros").PerformClick(), Modal.Cerrar)
            Invoca(mg, "btAbrirCajon_Click")
            avisos.Termina()
            Assert.Equal({"frmAbrirCajon", "frmOtroMotivo"}, avisos.Vistos)
        End Using
        cajon.Refresh()
        ' One opening appends exactly five bytes; the later screens add none.
        Assert.Equal(antes + 5, cajon.Length)
    End Sub

    <Fact>
    Public Sub OtroMotivoGuardaSalidasYAperturasConComentario()
        Terminal()
        Dim idSesion As Integer = AbreSesion()
        Using f As New frmOtroMotivo()
            f.Show()
            ' Sólo se ve "Importe retirado": el grupo "Entrada" está oculto en el diseñador.
            Dim salida As TextBox = Modal.Control(Of TextBox)(f, "txtImporteSalida")
            Dim comentario As TextBox = Modal.Control(Of TextBox)(f, "txtComentarios")
            Dim guardar As Button = Modal.Control(Of Button)(f, "btGuardar")

            ' An amount without a comment is refused before any confirmation is asked.
            salida.Text = "10"
            Dim avisos As New Modal(Modal.Aceptar)
            guardar.PerformClick()
            avisos.Termina()
            Assert.Equal({"Comentario obligatorio"}, avisos.Vistos)

            comentario.Text = "Compra de hielo"
            avisos = New Modal(Modal.Si, Modal.Aceptar)
            guardar.PerformClick()
            avisos.Termina()
            Assert.Equal({"Confirmar salida", "Apertura registrada"}, avisos.Vistos)

            ' A zero amount is refused even with a comment.
            salida.Text = "0"
            comentario.Text = "Cero"
            avisos = New Modal(Modal.Aceptar)
            guardar.PerformClick()
            avisos.Termina()
            Assert.Equal({"Sólo valores positivos"}, avisos.Vistos)

            ' Sin importe, una apertura sin movimiento.
            salida.Text = ""
            comentario.Text = "Dar cambio"
            avisos = New Modal(Modal.Si, Modal.Aceptar)
            guardar.PerformClick()
            avisos.Termina()
            Assert.Equal({"Confirmar apertura", "Apertura registrada"}, avisos.Vistos)
        End Using
        ' Only the two confirmed saves leave rows. The amount taken out is stored negative, −10,
        ' and the blank amount is stored as 0.00.
        Assert.Equal("-10.00 Compra de hielo|0.00 Dar cambio", Valor("SELECT GROUP_CONCAT(CONCAT(Importe, ' ', Comentario) ORDER BY id SEPARATOR '|') FROM tpv_otros WHERE idSesion = ?p0", idSesion))
    End Sub

    ''' <summary>
    ''' A session with 100 € to start, 50 € of change, a 30 € cash ticket, a 20 € card ticket, 15 €
    ''' paid to a supplier, 10 € taken out and 20 € put in: 175 € expected in the drawer.
    ''' </summary>
    Private Shared Function SesionConMovimientos() As Integer
        ' Expected drawer: 100 start + 50 change + 30 cash − 15 supplier + (−10 + 20) other = 175.
        ' The 20 € card ticket is not counted.
        Dim idSesion As Integer = AbreSesion()
        ' Each pair is {amount, FormaPago}: 1 for the cash ticket and 2 for the card ticket.
        For Each t As Object() In {New Object() {30, 1}, New Object() {20, 2}}
            Dim id As Integer = Inserta("INSERT INTO tpv_tickets (idSesion, Fecha, idUsuario, idRestaurante, idZona, Activo, Importe) VALUES (?p0, NOW(), 6666, ?p1, ?p2, 0, ?p3)", idSesion, Config.IdRestaurante, idZona, t(0))
            ' Tax is amount ÷ 11 and base is the remainder, so tax is one tenth of the base. For
            ' 30: 2.7272… and 27.2727….
            Inserta("INSERT INTO tpv_tickets_impuestos (idTicket, NombreImpuesto, Importe, Base) VALUES (?p0, 'IVA', ?p1, ?p2)", id, t(0) / 11, t(0) - t(0) / 11)
            ' Ticket, charged and modified amounts are all the same value, so nothing was
            ' discounted.
            Inserta("INSERT INTO tpv_cobros (idSesion, idUsuario, idTicket, ImporteTicket, ImporteCobrado, ImporteModificado, FormaPago, Fecha) VALUES (?p0, 6666, ?p1, ?p2, ?p2, ?p2, ?p3, NOW())", idSesion, id, t(0), t(1))
        Next
        Inserta("INSERT INTO tpv_cambio (idSesion, idUsuario, Fecha, e50) VALUES (?p0, 6666, NOW(), 50)", idSesion)
        Inserta("INSERT INTO tpv_pagos_proveedores (idSesion, idProveedor, Importe, Fecha) VALUES (?p0, 0, 15, NOW())", idSesion)
        db.InsertOtroMovimiento(-10, "Sacado")
        db.InsertOtroMovimiento(20, "Metido")
        Return idSesion
    End Function

    <Fact>
    Public Sub CierreParcialDesdeLaXMuestraElEsperadoYGuardaElRecuento()
        Terminal()
        Dim idSesion As Integer = SesionConMovimientos()
        Using mg As New frmMenuGeneral()
            mg.Show()
            Dim totales As String = Nothing
            Dim colores As New List(Of Color)
            Dim avisos As New Modal(
                Sub(x) Modal.Control(Of Button)(x, "btCerrarSesion").PerformClick(),
                Sub(f)
                    ' The labels carry their value in Tag. Each is rendered with invariant two
                    ' decimals so the joined string does not depend on the es-ES culture.
                    totales = String.Join("|", {"lbEfectivo", "lbTarjeta", "lbCambio", "lbPagado", "lbOtrosMovimientos", "lbInicial"}.Select(Function(n) CDec(Modal.Control(Of Label)(f, n).Tag).ToString("0.00", Globalization.CultureInfo.InvariantCulture)))
                    ' The in-drawer total is only in the text, so the € sign is stripped and CDec
                    ' parses the rest under es-ES.
                    totales &= "|" & CDec(Modal.Control(Of Label)(f, "lbTotalEnCaja").Text.Replace("€", "")).ToString("0.00", Globalization.CultureInfo.InvariantCulture)
                    Teclea(f, "txt500", "100")
                    Teclea(f, "txt50", "50")
                    Teclea(f, "txt1", "23")
                    colores.Add(Modal.Control(Of TextBox)(f, "txtTotal").ForeColor)
                    Teclea(f, "txt5", "5")
                    ' 100 + 50 + 23 + 5 = 178 is above the 175 target, and a count above the
                    ' target is no longer flagged.
                    colores.Add(Modal.Control(Of TextBox)(f, "txtTotal").ForeColor)
                    Modal.Control(Of Button)(f, "btGuardar").PerformClick()
                End Sub,
                Modal.Aceptar)
            ' The X route opens frmX; its close button leads to frmCerrarSesion, and saving there
            ' also closes frmX.
            Assert.False(QuedaFrmXAbierto(mg, "btX_Click"))
            avisos.Termina()
            Assert.Equal({"frmX", "frmCerrarSesion", "Sesión cerrada parcialmente"}, avisos.Vistos)
            Assert.Equal("30.00|20.00|50.00|15.00|10.00|100.00|175.00", totales)
            ' 173 € contados frente a 175 € esperados, en rojo; 178 €, ya no.
            Assert.Equal({Color.Red, Color.FromArgb(54, 69, 88)}, colores)
        End Using
        ' A partial close stores the count in tpv_sesiones_x, one column per box, and leaves
        ' FechaCierre empty.
        Assert.Equal("100.00|50.00|23.00|5.00", Valor("SELECT CONCAT(cierre_e500, '|', cierre_e50, '|', cierre_e1, '|', cierre_e5) FROM tpv_sesiones_x WHERE idSesion = ?p0", idSesion))
        Assert.Equal(0L, Valor("SELECT COUNT(*) FROM tpv_sesiones WHERE id = ?p0 AND FechaCierre IS NOT NULL", idSesion))
    End Sub

    <Fact>
    Public Sub CierreCompletoDesdeLaZCierraLaSesion()
        Terminal()
        Dim idSesion As Integer = SesionConMovimientos()
        Using mg As New frmMenuGeneral()
            mg.Show()
            Dim avisos As New Modal(
                Sub(x) Modal.Control(Of Button)(x, "btCerrarSesion").PerformClick(),
                Sub(f)
                    ' 175 in a single box matches the expected total exactly.
                    Teclea(f, "txt50", "175")
                    Modal.Control(Of TextBox)(f, "txtIncidencias").Text = "Sin novedad"
                    Modal.Control(Of Button)(f, "btGuardar").PerformClick()
                End Sub,
                Modal.Aceptar)
            Assert.False(QuedaFrmXAbierto(mg, "btZ_Click"))
            avisos.Termina()
            Assert.Equal({"frmX", "frmCerrarSesion", "Sesión cerrada"}, avisos.Vistos)
        End Using
        ' The Z route writes the count and incidents onto the session row itself and sets
        ' FechaCierre.
        Assert.Equal("175.00|Sin novedad", Valor("SELECT CONCAT(cierre_e50, '|', cierre_incidencias) FROM tpv_sesiones WHERE id = ?p0 AND FechaCierre IS NOT NULL", idSesion))

        ' Sin sesión abierta la pantalla de cierre avisa y no se abre.
        Dim aviso As New Modal(Modal.Aceptar)
        ' With no open session, NewForm hands back the closing screen already disposed.
        Assert.True(NewForm(Nothing, Formulario.frmCerrarSesion, 0).IsDisposed)
        aviso.Termina()
        Assert.Equal({"No hay sesión abierta"}, aviso.Vistos)
    End Sub

    ' ---------------------------------------------------------------- Planos

    <Fact>
    Public Sub MenuTPVMuestraElPlanoAbreUnaMesaYPasaMesasADisponible()
        Terminal()
        AbreSesion()
        ' Table 1 is free, table 2 blocked and table 3 occupied, so the panel starts with states
        ' 0, 3 and 1.
        Dim idPlano As Integer = NuevoPlano("Plano sala MyP", 10, {1, 4, 0}, {2, 2, 3}, {3, 4, 1})
        Using f As New frmMenuTPV()
            f.Show()
            ' Rebuilt on each call from the panel's current controls, ordered by table number.
            Dim estados = Function() Modal.Control(Of MisControles.PanelContenedor)(f, "Zona").Controls.OfType(Of Global.Mesa.Mesa)().OrderBy(Function(m) m.Numero).Select(Function(m) CInt(m.Estado)).ToArray()
            Assert.Equal({0, 3, 1}, estados())
            Assert.Contains("Plano sala MyP", Modal.Control(Of Label)(f, "lbZonaTarifa").Text)

            ' Una mesa libre abre la comanda con su ticket; al volver el plano la muestra ocupada.
            Dim avisos As New Modal(Modal.Cerrar)
            Clic(f, 1)
            avisos.Termina()
            Assert.Equal({"frmSistemaTPV"}, avisos.Vistos)
            ' The new ticket stores the table's GUID, not its number, in Mesa.
            Assert.Equal(1L, Valor("SELECT COUNT(*) FROM tpv_tickets WHERE Mesa = ?p0 AND Activo = 1", Guid(idPlano, 1)))
            Assert.Equal({1, 3, 1}, estados())

            ' Una mesa bloqueada se ofrece como disponible.
            avisos = New Modal(Modal.Si)
            Clic(f, 2)
            avisos.Termina()
            Assert.Equal({"Pasar mesa a disponible"}, avisos.Vistos)
            ' Accepting the offer writes Estado 0 straight to the plan row.
            Assert.Equal(0, Estado(idPlano, 2))

            ' "Pasar a disponible" y después la mesa ocupada.
            Modal.Control(Of Button)(f, "btMesaDisponible").PerformClick()
            Clic(f, 3)
            Assert.Equal(0, Estado(idPlano, 3))
            Assert.Equal({1, 0, 0}, estados())
        End Using
    End Sub

    <Fact>
    Public Sub TraspasarMesaLlevaElTicketAUnaMesaLibre()
        Terminal()
        AbreSesion()
        Dim idPlano As Integer = NuevoPlano("Plano traspaso MyP", 8, {1, 4, 1}, {2, 4, 0})
        Dim idTicket As Integer = Ticket(Guid(idPlano, 1), 1)
        Using f As New frmMenuTPV()
            f.Show()
            Modal.Control(Of Button)(f, "btTraspasarMesa").PerformClick()
            ' Clicked before an origin is chosen, so the move mode ignores it; table 1 then
            ' becomes the origin and table 2 the destination.
            Clic(f, 2)  ' una mesa libre no puede ser el origen
            Clic(f, 1)
            Clic(f, 2)
            ' The move rewrites the ticket's Mesa to the destination GUID and swaps the two
            ' states: origin 0, destination 1.
            Assert.Equal(Global.Mesa.Mesa.EstadoMesa.Ocupada, Mesa(f, 2).Estado)
        End Using
        Assert.Equal(Guid(idPlano, 2), Valor("SELECT Mesa FROM tpv_tickets WHERE id = ?p0", idTicket))
        Assert.Equal({0, 1}, {Estado(idPlano, 1), Estado(idPlano, 2)})
    End Sub

    <Fact>
    Public Sub UnirYDividirMesasReescribenElPlanoActivo()
        Terminal()
        AbreSesion()
        ' Tables 1 and 2 are free, with 4 and 2 diners; table 3 is occupied.
        Dim idPlano As Integer = NuevoPlano("Plano unir MyP", 10, {1, 4, 0}, {2, 2, 0}, {3, 4, 1})
        Dim guid1 As String = Guid(idPlano, 1)
        Dim filas = Function() Valor("SELECT GROUP_CONCAT(CONCAT(numero, ':', comensales) ORDER BY numero) FROM tpv_planos_detalle WHERE idPlano = ?p0", idPlano).ToString
        Using f As New frmMenuTPV()
            f.Show()
            Dim avisos As New Modal(Modal.Aceptar)
            ' Joining 1 and 2 keeps table 1 with 4 + 2 = 6 diners and removes table 2.
            Modal.Control(Of Button)(f, "btUnirMesas").PerformClick()
            Clic(f, 1)
            Clic(f, 2)
            avisos.Termina()
            Assert.Equal({"Guardado finalizado"}, avisos.Vistos)
            Assert.Equal("1:6,3:4", filas())
            ' The same GUID and plan name show the active plan's rows were rewritten in place, not
            ' copied into a new plan.
            Assert.Equal(guid1, Guid(idPlano, 1))
            Assert.Equal("Plano unir MyP", Valor("SELECT Nombre FROM tpv_planos WHERE id = ?p0", idPlano))

            ' La mesa 3 tiene un ticket: no se une.
            Modal.Control(Of Button)(f, "btUnirMesas").PerformClick()
            Clic(f, 1)
            Clic(f, 3)
            Assert.Equal("1:6,3:4", filas())

            avisos = New Modal(Modal.Aceptar)
            ' Dividing table 1 of 6 leaves it with 3 and adds table 4, one past the highest
            ' number, with the other 3. The panel then holds three tables.
            Modal.Control(Of Button)(f, "btDividirMesa").PerformClick()
            Clic(f, 1)
            avisos.Termina()
            Assert.Equal({"Guardado finalizado"}, avisos.Vistos)
            Assert.Equal("1:3,3:4,4:3", filas())
            Assert.Equal(3, Modal.Control(Of MisControles.PanelContenedor)(f, "Zona").Controls.Count)
        End Using
    End Sub

    <Fact>
    Public Sub MenuTicketsCreaTicketsYLosAbre()
        Terminal()
        Dim idSesion As Integer = AbreSesion()
        Using f As New frmMenuTickets()
            f.Show()
            Dim lista As ListView = Modal.Control(Of ListView)(f, "lvTickets")
            ' Each press creates one active ticket in this zone and session with no table, and
            ' adds it to the list.
            Modal.Control(Of Button)(f, "btAddTicket").PerformClick()
            Modal.Control(Of Button)(f, "btAddTicket").PerformClick()
            Assert.Equal(2, lista.Items.Count)
            Assert.Equal(2L, Valor("SELECT COUNT(*) FROM tpv_tickets WHERE idZona = ?p0 AND idSesion = ?p1 AND Activo = 1 AND Mesa IS NULL", idZona, idSesion))

            lista.Items(0).Selected = True
            Dim avisos As New Modal(Modal.Cerrar)
            ' Item activation on the selected entry opens the order screen for that ticket.
            Invoca(f, "lvTickets_ItemActivate")
            avisos.Termina()
            Assert.Equal({"frmSistemaTPV"}, avisos.Vistos)
        End Using
    End Sub

    <Fact>
    Public Sub TicketMesaLlevaElTicketAUnaMesaOLoJuntaConElDeLaMesa()
        Terminal()
        Dim idSesion As Integer = AbreSesion()
        ' Table 1 is free, table 2 occupied and table 3 free.
        Dim idPlano As Integer = NuevoPlano("Plano tickets MyP", 10, {1, 4, 0}, {2, 4, 1}, {3, 2, 0})
        ' La mesa 3 está disponible pero aún tiene su ticket abierto.
        Dim idMesa3 As Integer = Ticket(Guid(idPlano, 3), 3)
        Using f As New frmMenuTickets()
            f.Show()
            Modal.Control(Of Button)(f, "btAddTicket").PerformClick()
            Modal.Control(Of Button)(f, "btAddTicket").PerformClick()
            ' Sorted by id, so ids(0) is the first ticket created and ids(1) the second.
            Dim ids As Integer() = Modal.Control(Of ListView)(f, "lvTickets").Items.Cast(Of ListViewItem)().Select(Function(i) CType(i.Tag, DallaVan.Ticket).ID).OrderBy(Function(i) i).ToArray()
            ' An order line on the second ticket, so the merge into table 3's ticket can be
            ' checked.
            Inserta("INSERT INTO tpv_comandas (idTicket, idArticulo, Articulo) VALUES (?p0, 0, 'Caña')", ids(1))

            ' Each step is {ticket id, destination table}: the first ticket goes to free table 1,
            ' the second to table 3, which already has a ticket.
            For Each paso As Integer() In {New Integer() {ids(0), 1}, New Integer() {ids(1), 3}}
                Dim destino As Integer = paso(1)
                Dim avisos As New Modal(Modal.Aceptar)
                ' Pressed before any item is selected, so it only warns.
                Modal.Control(Of Button)(f, "btTicketMesa").PerformClick()
                avisos.Termina()
                Assert.Equal({"Seleccione ticket"}, avisos.Vistos)
                Dim lista As ListView = Modal.Control(Of ListView)(f, "lvTickets")
                lista.Items.Cast(Of ListViewItem)().First(Function(i) CType(i.Tag, DallaVan.Ticket).ID = paso(0)).Selected = True
                ' In the picker, occupied table 2 is clicked first and draws the refusal; the
                ' second handler then sets the click on the real destination, and the final Si
                ' confirms it.
                avisos = New Modal(
                    Sub(m) Clic(m, 2),
                    Sub(aviso)
                        aviso.DialogResult = DialogResult.OK
                        Dim m As Form = Application.OpenForms.Cast(Of Form)().First(Function(x) x.Name = "frmMesaShow")
                        ' Once the message is gone, so that the picker is enabled again.
                        m.BeginInvoke(New Action(Sub() Clic(m, destino)))
                    End Sub,
                    Modal.Si)
                Invoca(f, "lvTickets_ItemActivate")
                avisos.Termina()
                Assert.Equal({"frmMesaShow", "Mesa no disponible", "Confirmar mesa"}, avisos.Vistos)
            Next
            ' Both tickets left the list of tickets without a table.
            Assert.Equal(0, Modal.Control(Of ListView)(f, "lvTickets").Items.Count)
        End Using
        ' El primero pasa a la mesa 1, libre, que queda ocupada.
        Assert.Equal(Guid(idPlano, 1) & "|1", Valor("SELECT CONCAT(Mesa, '|', NumeroMesa) FROM tpv_tickets WHERE id = (SELECT MIN(id) FROM tpv_tickets WHERE idSesion = ?p0 AND NumeroMesa = 1)", idSesion))
        Assert.Equal(1, Estado(idPlano, 1))
        ' El segundo se junta con el ticket de la mesa 3: se borra y su comanda pasa a ese ticket.
        Assert.Equal("Caña", Valor("SELECT GROUP_CONCAT(Articulo) FROM tpv_comandas WHERE idTicket = ?p0", idMesa3))
        Assert.Equal(0L, Valor("SELECT COUNT(*) FROM tpv_tickets WHERE idSesion = ?p0 AND Mesa IS NULL AND idZona = ?p1", idSesion, idZona))
    End Sub

    <Fact>
    Public Sub PlanosCreaEditaYBorraUnPlano()
        Terminal()
        Dim idPlano As Integer
        Using f As New frmPlanos(idZona)
            f.Show()
            Dim guardar As Button = Modal.Control(Of Button)(f, "btnGuardar")
            Dim avisos As New Modal(Modal.Aceptar)
            ' Saving with an empty name is refused and stores no plan.
            guardar.PerformClick()
            avisos.Termina()
            Assert.Equal({"Nombre obligatorio"}, avisos.Vistos)
            Assert.Equal(0L, Valor("SELECT COUNT(*) FROM tpv_planos WHERE idZona = ?p0 AND Activa = 1", idZona))

            Modal.Control(Of TextBox)(f, "txtPlano").Text = "Plano nuevo MyP"
            Modal.Control(Of TextBox)(f, "txtComensales").Text = "12"
            avisos = New Modal(Modal.Aceptar)
            guardar.PerformClick()
            avisos.Termina()
            Assert.Equal({"Guardado finalizado"}, avisos.Vistos)
            idPlano = CInt(Valor("SELECT id FROM tpv_planos WHERE idZona = ?p0 AND Activa = 1 AND Nombre = 'Plano nuevo MyP' AND Comensales = 12", idZona))
            Assert.NotEqual(0, idPlano)

            ' Mesas, muro y taburete en el plano guardado.
            Assert.True(Modal.Control(Of Button)(f, "btMesa").Enabled)
            Modal.Control(Of TextBox)(f, "txtPersonas").Text = "6"
            Modal.Control(Of Button)(f, "btMesa").PerformClick()
            Modal.Control(Of TextBox)(f, "txtPersonas").Text = "2"
            Modal.Control(Of Button)(f, "btMesa").PerformClick()
            Modal.Control(Of Button)(f, "btMuro").PerformClick()
            Modal.Control(Of Button)(f, "btTaburete").PerformClick()
            ' Only tables count towards occupancy: 6 + 2 = 8 of the 12 diners; the wall and stool
            ' add none.
            Assert.Equal("8 de 12", Modal.Control(Of Label)(f, "lbOcupacion").Text)
            avisos = New Modal(Modal.Aceptar)
            guardar.PerformClick()
            avisos.Termina()
            ' Tables are saved with forma -1 and numbers 1 and 2. The wall and stool have forma 2
            ' and 3 with number and diners 0.
            Assert.Equal("-1:1:6,-1:2:2,2:0:0,3:0:0", Valor("SELECT GROUP_CONCAT(CONCAT(forma, ':', numero, ':', comensales) ORDER BY forma, numero) FROM tpv_planos_detalle WHERE idPlano = ?p0", idPlano))

            ' Nombre nuevo y activo; se guarda al cerrar con "Sí".
            Modal.Control(Of TextBox)(f, "txtPlano").Text = "Plano verano MyP"
            Modal.Control(Of CheckBox)(f, "chkActivo").Checked = True
            avisos = New Modal(Modal.Si, Modal.Aceptar)
            f.Close()
            avisos.Termina()
            Assert.Equal({"Guardar cambios...", "Guardado finalizado"}, avisos.Vistos)
        End Using
        Assert.Equal("Plano verano MyP", Valor("SELECT Nombre FROM tpv_planos WHERE id = ?p0", idPlano))
        Assert.Equal(idPlano, CInt(Valor("SELECT idPlanoActivo FROM tpv_zonas WHERE id = ?p0", idZona)))
        ' Four rows after two saves: saving rewrites the plan's rows instead of appending them
        ' again.
        Assert.Equal(4L, Valor("SELECT COUNT(*) FROM tpv_planos_detalle WHERE idPlano = ?p0", idPlano))

        ' Un plano nuevo, creado con otro a la vista, queda elegido al guardarlo.
        Using f As New frmPlanos(idZona, idPlano)
            f.Show()
            Modal.Control(Of Button)(f, "btnNuevo").PerformClick()
            Modal.Control(Of TextBox)(f, "txtPlano").Text = "Plano otoño MyP"
            Modal.Control(Of TextBox)(f, "txtComensales").Text = "4"
            ' Aceptar answers the save; No answers the save prompt on closing.
            Dim avisos As New Modal(Modal.Aceptar, Modal.No)
            Modal.Control(Of Button)(f, "btnGuardar").PerformClick()
            ' The text box still shows the plan just created, so the new plan stays selected after
            ' saving.
            Assert.Equal("Plano otoño MyP", Modal.Control(Of TextBox)(f, "txtPlano").Text)
            f.Close()
            avisos.Termina()
        End Using

        Using f As New frmPlanos(idZona, idPlano)
            f.Show()
            ' Reopening shows the summer plan, so creating the autumn plan did not overwrite it.
            Assert.Equal("Plano verano MyP", Modal.Control(Of TextBox)(f, "txtPlano").Text)
            Dim avisos As New Modal(Modal.Si, Modal.No)
            Modal.Control(Of Button)(f, "btnBorrar").PerformClick()
            f.Close()
            avisos.Termina()
            Assert.Equal({"Borrar", "Guardar cambios..."}, avisos.Vistos)
        End Using
        ' Deleting only sets Activa to 0; the plan row is kept.
        Assert.Equal(0, CInt(Valor("SELECT Activa FROM tpv_planos WHERE id = ?p0", idPlano)))
    End Sub

    <Fact>
    Public Sub PlanoNuevoMarcadoActivoSeMuestraEnLasMesas()
        Terminal()
        AbreSesion()
        Using f As New frmPlanos(idZona)
            f.Show()
            Modal.Control(Of TextBox)(f, "txtPlano").Text = "Plano activo MyP"
            Modal.Control(Of TextBox)(f, "txtComensales").Text = "4"
            Modal.Control(Of CheckBox)(f, "chkActivo").Checked = True
            ' One Aceptar for each save and No to the prompt on closing.
            Dim avisos As New Modal(Modal.Aceptar, Modal.Aceptar, Modal.No)
            Modal.Control(Of Button)(f, "btnGuardar").PerformClick()
            ' The table is added after the first save because the button is only usable once the
            ' plan exists.
            Modal.Control(Of Button)(f, "btMesa").PerformClick()
            Modal.Control(Of Button)(f, "btnGuardar").PerformClick()
            f.Close()
            avisos.Termina()
        End Using
        Using f As New frmMenuTPV()
            f.Show()
            ' Being marked active on save is what puts the new plan, with its single table, in the
            ' table menu.
            Assert.Equal(1, Modal.Control(Of MisControles.PanelContenedor)(f, "Zona").Controls.OfType(Of Global.Mesa.Mesa)().Count())
        End Using
    End Sub

    <Fact>
    Public Sub PlanosGuardaLoQueSeCambiaEnCadaMesa()
        Terminal()
        Dim idPlano As Integer = NuevoPlano("Plano mesas MyP", 10, {1, 4, 0}, {2, 4, 0})
        Using f As New frmPlanos(idZona, idPlano)
            f.Show()
            ' Lo que dejan el arrastre, el borde y el menú de la mesa; "Eliminar" la quita del plano.
            Dim m As Global.Mesa.Mesa = Mesa(f, 1)
            ' Setting the properties directly stands in for dragging, resizing and the table's
            ' menu.
            m.Izquierda = 300
            m.Arriba = 200
            m.Ancho = 120
            m.Numero = 7
            m.Comensales = 6
            m.Color = Color.Red
            Dim zona As MisControles.PanelContenedor = Modal.Control(Of MisControles.PanelContenedor)(f, "Zona")
            ' Removing the control from the panel is what the table's "Eliminar" leaves behind.
            zona.Controls.Remove(Mesa(f, 2))
            ' Only table 1 remains, with 6 of the plan's 10 diners.
            Assert.Equal("6 de 10", Modal.Control(Of Label)(f, "lbOcupacion").Text)
            Dim avisos As New Modal(Modal.Aceptar, Modal.No)
            Modal.Control(Of Button)(f, "btnGuardar").PerformClick()
            f.Close()
            avisos.Termina()
            ' A single row proves table 2's row was deleted. pnlAncho and pnlAlto store the
            ' panel's size at save time.
            Assert.Equal(String.Format("7:6:300:200:120:{0}:{1}:{2}", Color.Red.ToArgb, zona.Width, zona.Height),
                         Valor("SELECT GROUP_CONCAT(CONCAT_WS(':', numero, comensales, izquierda, arriba, ancho, color, pnlAncho, pnlAlto)) FROM tpv_planos_detalle WHERE idPlano = ?p0", idPlano))
        End Using
    End Sub

    <Fact>
    Public Sub ZonaSeCreaConSusTPVsYSeEdita()
        Terminal()
        ' A random suffix keeps name lookups unique across runs, since zones from earlier runs are
        ' only flagged as deleted.
        Dim nombre As String = "Patio MyP " & System.Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim tpvs As String = "SELECT GROUP_CONCAT(idTPV ORDER BY idTPV) FROM tpv_zonas_tpvs WHERE idZona = ?p0"
        ' Ticks or clears the list entry whose ComboItem.id matches the terminal id.
        Dim marca = Sub(f As Form, id As Integer, valor As Boolean)
                        Dim lista As CheckedListBox = Modal.Control(Of CheckedListBox)(f, "chkTPVs")
                        lista.SetItemChecked(lista.Items.Cast(Of ComboItem)().ToList().FindIndex(Function(c) c.id = id), valor)
                    End Sub
        Dim idNueva As Integer
        Using f As New frmZona(Config.IdRestaurante)
            f.Show()
            ' Sin nombre no se guarda.
            Modal.Control(Of Button)(f, "btnGuardar").PerformClick()
            ' An empty name is flagged in colour, with no dialog and no save.
            Assert.Equal(Color.LightCoral, Modal.Control(Of TextBox)(f, "txtNombre").BackColor)

            Modal.Control(Of TextBox)(f, "txtNombre").Text = nombre
            marca(f, idTPV, True)
            marca(f, idTPV2, True)
            Modal.Control(Of ComboBox)(f, "cboTarifas").SelectedValue = 2
            Modal.Control(Of CheckBox)(f, "chkCanon").Checked = True
            Dim avisos As New Modal(Modal.Aceptar)
            Modal.Control(Of Button)(f, "btnGuardar").PerformClick()
            avisos.Termina()
            Assert.Equal({"Edición finalizada"}, avisos.Vistos)
            ' The plans button appears only once the zone exists.
            Assert.True(Modal.Control(Of Button)(f, "btPlanos").Visible)
        End Using
        idNueva = CInt(Valor("SELECT id FROM tpv_zonas WHERE Nombre = ?p0 AND idTarifa = 2 AND Canon = 1 AND id_restaurante = ?p1", nombre, Config.IdRestaurante))
        Assert.NotEqual(0, idNueva)
        ' The two terminals were inserted in that order, so their ids sort the same way in
        ' GROUP_CONCAT.
        Assert.Equal(idTPV & "," & idTPV2, Valor(tpvs, idNueva))

        Using f As New frmZona(Config.IdRestaurante, idNueva)
            f.Show()
            Assert.Equal(nombre, Modal.Control(Of TextBox)(f, "txtNombre").Text)
            Assert.Equal(2, CInt(Modal.Control(Of ComboBox)(f, "cboTarifas").SelectedValue))
            Assert.Equal(2, Modal.Control(Of CheckedListBox)(f, "chkTPVs").CheckedItems.Count)
            Modal.Control(Of TextBox)(f, "txtNombre").Text = nombre & " B"
            marca(f, idTPV, False)
            Modal.Control(Of CheckBox)(f, "chkCanon").Checked = False
            Dim avisos As New Modal(Modal.Aceptar)
            Modal.Control(Of Button)(f, "btnGuardar").PerformClick()
            avisos.Termina()
        End Using
        Assert.Equal(nombre & " B|2|0", Valor("SELECT CONCAT(Nombre, '|', idTarifa, '|', Canon) FROM tpv_zonas WHERE id = ?p0", idNueva))
        ' Clearing a terminal's tick removes its link on the next save.
        Assert.Equal(idTPV2.ToString, Valor(tpvs, idNueva))

        ' Sin ningún TPV marcado, la zona se queda sin ninguno.
        Using f As New frmZona(Config.IdRestaurante, idNueva)
            f.Show()
            marca(f, idTPV2, False)
            Dim avisos As New Modal(Modal.Aceptar)
            Modal.Control(Of Button)(f, "btnGuardar").PerformClick()
            avisos.Termina()
        End Using
        Assert.Equal(0, CInt(Valor(tpvs, idNueva)))
        ' The zone is flagged as deleted rather than removed; Terminal drops the test terminals'
        ' links to any zone other than Terraza anyway.
        Inserta("UPDATE tpv_zonas SET Borrada = 1 WHERE id = ?p0", idNueva)
    End Sub

End Class
