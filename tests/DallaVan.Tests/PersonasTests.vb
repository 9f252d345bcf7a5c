Imports DallaVan
Imports Xunit

''' <summary>
''' People, places and members: users (frmUsuarios/frmUsuario), clients (frmClientes/frmCliente),
''' restaurants and zones (frmRestaurantes/frmZona) and Mibelor points (frmSocios,
''' frmSocioHistorialInforme, frmInformeConcesionario), each driven through its own buttons.
''' </summary>
Public Class PersonasTests
    ''' <summary>
    ''' Appends the first eight hex digits of a new GUID ("N" format has no hyphens) to the prefix,
    ''' giving "Camarero" plus a space and eight digits, so rows from earlier runs on the same
    ''' database never match the name a test looks up.
    ''' </summary>
    Private Shared Function Unico(ByVal prefijo As String) As String
        Return prefijo & " " & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    Private Shared Sub Pulsa(ByVal f As Form, ByVal boton As String)
        ' The button is found by its control name, and PerformClick runs its Click handler as a
        ' user press would.
        Modal.Control(Of Button)(f, boton).PerformClick()
    End Sub

    Private Shared Sub Escribe(ByVal f As Form, ByVal caja As String, ByVal texto As String)
        ' Setting Text directly raises TextChanged but no key events, so handlers that react only
        ' to keys do not run.
        Modal.Control(Of TextBox)(f, caja).Text = texto
    End Sub

    ''' <summary>
    ''' Selects the row whose id column holds id.
    ''' </summary>
    Private Shared Sub Selecciona(ByVal f As Form, ByVal tabla As String, ByVal id As Integer)
        ' First throws when no row holds the id, so a row the previous step failed to save makes
        ' the test fail here rather than act on the wrong row.
        Dim dgv As DataGridView = Modal.Control(Of DataGridView)(f, tabla)
        Dim fila As DataGridViewRow = dgv.Rows.Cast(Of DataGridViewRow)().First(Function(r) CInt(r.Cells("id").Value) = id)
        ' CurrentCell can only be set to a visible cell, and the id column may be hidden, so the
        ' first visible cell of the row is used instead.
        dgv.CurrentCell = fila.Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
        ' Also marking the row Selected lets handlers that read SelectedRows, and not only
        ' CurrentRow, see it.
        fila.Selected = True
    End Sub

    Private Shared Sub Marca(ByVal f As Form, ByVal lista As String, ByVal texto As String, ByVal valor As Boolean)
        Dim l As CheckedListBox = Modal.Control(Of CheckedListBox)(f, lista)
        ' Items are matched on their ToString text. An absent text gives index -1, which
        ' SetItemChecked rejects with an exception, so a misspelt item fails the test.
        l.SetItemChecked(l.Items.Cast(Of Object)().ToList().FindIndex(Function(i) i.ToString() = texto), valor)
    End Sub

    Private Shared Function Marcados(ByVal f As Form, ByVal lista As String) As String()
        ' Returns the texts of the checked items in list order, which lets the assertions compare
        ' them to an array directly.
        Return Modal.Control(Of CheckedListBox)(f, lista).CheckedItems.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray()
    End Function

    <Fact>
    Public Sub UsuarioNuevoYEditadoConPermisosYTPV()
        ' The handlers below are listed in the order the windows are expected to appear: the list,
        ' the new-user dialog, its save message, the edit dialog and its save message.
        Entorno.Prepara()
        Dim nombre As String = Unico("Camarero")
        ' Filled inside the edit dialog's handler and read after Termina, to check what the dialog
        ' loaded before anything was changed.
        Dim permisosAlEditar As String() = Nothing, tpvsAlEditar As String() = Nothing

        Dim modal As New Modal(
            Sub(f)
                Pulsa(f, "btNuevo")
                ' This runs after btNuevo's dialog has been handled and closed, so the user it
                ' saved can already be found by its unique name.
                Selecciona(f, "dgvUsuarios", CInt(Valor("SELECT id FROM tpv_usuarios WHERE Nombre = ?p0", nombre)))
                Pulsa(f, "btEditar")
                f.Close()
            End Sub,
            Sub(f)
                Escribe(f, "txtNombre", nombre)
                Escribe(f, "txtPassword", "1234")
                Marca(f, "cklPermisos", Permisos.Ventas, True)
                Marca(f, "chkRestaurantes", "Restaurante Test", True)
                Marca(f, "chkTPVs", "Sala - TPV Test", True)
                Pulsa(f, "btnGuardar")
                f.Close()
            End Sub,
            Modal.Aceptar,
            Sub(f)
                ' Read before any change, so these hold exactly what the edit dialog loaded from
                ' the database for the new user.
                permisosAlEditar = Marcados(f, "cklPermisos")
                tpvsAlEditar = Marcados(f, "chkTPVs")
                Escribe(f, "txtTelefono", "600123123")
                ' Ventas is unchecked and Compras checked so the stored permissions show
                ' replacement rather than addition.
                Marca(f, "cklPermisos", Permisos.Ventas, False)
                Marca(f, "cklPermisos", Permisos.Compras, True)
                Pulsa(f, "btnGuardar")
                f.Close()
            End Sub,
            Modal.Aceptar)
        NewForm(Nothing, Formulario.frmUsuarios).Dispose()
        modal.Termina()

        ' Pantallas y, tras cada guardado, su mensaje.
        Assert.Equal(5, modal.Vistos.Count)
        ' The two entries left out by the filter are the message windows shown after each save.
        Assert.Equal({"frmUsuarios", "frmUsuario", "frmUsuario"}, modal.Vistos.Where(Function(v) v.StartsWith("frm")).ToArray())
        Assert.Equal({Permisos.Ventas}, permisosAlEditar)
        Assert.Equal({"Sala - TPV Test"}, tpvsAlEditar)
        Dim id As Integer = CInt(Valor("SELECT id FROM tpv_usuarios WHERE Nombre = ?p0", nombre))
        Assert.Equal("600123123", Valor("SELECT Telefono FROM tpv_usuarios WHERE id = ?p0", id))
        ' GROUP_CONCAT returns Compras alone only when the Ventas row was removed and no duplicate
        ' was written.
        Assert.Equal(Permisos.Compras, Valor("SELECT GROUP_CONCAT(P.Nombre) FROM tpv_usuarios_permisos UP INNER JOIN tpv_permisos P ON UP.idPermiso = P.id WHERE UP.idUsuario = ?p0", id))
        ' One link row means saving the edit kept the TPV link without duplicating it.
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM tpv_usuarios_tpv WHERE idUsuario = ?p0", id))
    End Sub

    ''' <summary>
    ''' A user deactivated in frmUsuarios is no longer offered by frmLogin.
    ''' </summary>
    <Fact>
    Public Sub UsuarioDesactivadoNoSaleEnElLogin()
        Entorno.Prepara()
        Dim idTPV As Integer = CInt(Valor("SELECT id FROM tpv_tpvs WHERE hddserial = ?p0", Entorno.Serial))
        ' Inserta's result is used as the new user's id throughout the test.
        Dim id As Integer = Inserta("INSERT INTO tpv_usuarios (id_empresa, Nombre, `Password`) VALUES (?p0, ?p1, '1')", Config.IdEmpresa, Unico("Camarero baja"))
        ' The link lets the first frmLogin offer the user, which the first True in ofrecido
        ' confirms.
        Inserta("INSERT INTO tpv_usuarios_tpv (idUsuario, idTPV) SELECT ?p0, id FROM tpv_zonas_tpvs WHERE idTPV = ?p1", id, idTPV)
        Dim ofrecido As New List(Of Boolean)
        ' The same handler serves both logins, and each call appends one flag, so ofrecido ends up
        ' in login order.
        Dim enLogin As Action(Of Form) = Sub(f)
                                             ofrecido.Add(Modal.Control(Of ListBox)(f, "lstUsuarios").Items.Cast(Of ComboItem)().Any(Function(c) c.id = id))
                                             f.Close()
                                         End Sub

        ' Handlers in order: first login, user list, second login.
        Dim m As New Modal(enLogin,
            Sub(f)
                Selecciona(f, "dgvUsuarios", id)
                ' On the new user, btActivar leaves Activo at 0, as the last assertion checks.
                Pulsa(f, "btActivar")
                f.Close()
            End Sub, enLogin)
        NewForm(Nothing, Formulario.frmLogin, idTPV)
        NewForm(Nothing, Formulario.frmUsuarios).Dispose()
        NewForm(Nothing, Formulario.frmLogin, idTPV)
        m.Termina()

        Assert.Equal({"frmLogin", "frmUsuarios", "frmLogin"}, m.Vistos.ToArray())
        ' True before the deactivation and False after it.
        Assert.Equal({True, False}, ofrecido.ToArray())
        Assert.Equal(0, CInt(Valor("SELECT Activo FROM tpv_usuarios WHERE id = ?p0", id)))
    End Sub

    <Fact>
    Public Sub ClienteNuevoEditadoYBorradoSoloSiEsValido()
        Entorno.Prepara()
        Dim nombre As String = Unico("Cliente")
        ' The -1 start tells "handler never ran" apart from a real count of 0.
        Dim filasTrasRechazo As Long = -1, telefonoAlEditar As String = Nothing
        ' The lambda queries again on each call, so it finds the client only once the dialog has
        ' saved it.
        Dim idCliente = Function() CInt(Valor("SELECT id FROM tpv_clientes WHERE Nombre = ?p0", nombre))

        Dim modal As New Modal(
            Sub(f)
                Pulsa(f, "btNuevo")
                Selecciona(f, "dgvClientes", idCliente())
                Pulsa(f, "btEditar")
                Selecciona(f, "dgvClientes", idCliente())
                Pulsa(f, "btBorrar")
                f.Close()
            End Sub,
            Sub(f)
                ' Sin teléfono ni email el cliente no es válido y no se guarda.
                Escribe(f, "txtNombre", nombre)
                Pulsa(f, "btGuardar")
                ' Counted while the dialog is still open, straight after the rejected save, so 0
                ' proves that nothing was written.
                filasTrasRechazo = CLng(Valor("SELECT COUNT(*) FROM tpv_clientes WHERE Nombre = ?p0", nombre))
                Escribe(f, "txtTelefono", "928111222")
                Pulsa(f, "btGuardar")
                f.Close()
            End Sub,
            Modal.Aceptar,
            Modal.Aceptar,
            Sub(f)
                ' Checks that the edit dialog loaded the phone saved when the client was created.
                telefonoAlEditar = Modal.Control(Of TextBox)(f, "txtTelefono").Text
                Escribe(f, "txtEmail", "cliente@correo.es")
                Pulsa(f, "btGuardar")
                f.Close()
            End Sub,
            Modal.Aceptar,
            Modal.Si)
        NewForm(Nothing, Formulario.frmClientes).Dispose()
        modal.Termina()

        Assert.Equal({"frmClientes", "frmCliente", "Faltan datos", "Cliente", "frmCliente", "Cliente", "Confirmar borrado"}, modal.Vistos.ToArray())
        Assert.Equal(0L, filasTrasRechazo)
        Assert.Equal("928111222", telefonoAlEditar)
        ' The deleted client is still present with Activo = 0 and the edited email, so btBorrar
        ' deactivates the row instead of removing it.
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM tpv_clientes WHERE Nombre = ?p0 AND Email = 'cliente@correo.es' AND Activo = 0", nombre))
    End Sub

    <Fact>
    Public Sub RestauranteEditadoYZonaNueva()
        Entorno.Prepara()
        Dim nombre As String = Unico("Restaurante")
        ' Inserted directly so that dgvRestaurantes lists it when the form opens.
        Dim id As Integer = Inserta("INSERT INTO tpv_restaurante (id_empresa, Nombre) VALUES (?p0, ?p1)", Config.IdEmpresa, nombre)
        Dim zonas As String() = Nothing

        Dim modal As New Modal(
            Sub(f)
                Selecciona(f, "dgvRestaurantes", id)
                Escribe(f, "txtTelefono", "928000111")
                Escribe(f, "txtPoblacion", "Telde")
                ' The message after this save is answered by the first Modal.Aceptar; the last
                ' assertion shows the typed phone and town were stored on the selected restaurant.
                Pulsa(f, "btGuardar")
                Pulsa(f, "btNuevaZona")
                ' Read after btNuevaZona returns, so the zone dialog and its message have
                ' finished. A single "Terraza" shows the grid lists only this restaurant's zones.
                zonas = Modal.Control(Of DataGridView)(f, "dgvZonas").Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("Nombre").Value.ToString()).ToArray()
                f.Close()
            End Sub,
            Modal.Aceptar,
            Sub(f)
                Escribe(f, "txtNombre", "Terraza")
                Pulsa(f, "btnGuardar")
                f.Close()
            End Sub,
            Modal.Aceptar)
        NewForm(Nothing, Formulario.frmRestaurantes, Config.IdEmpresa).Dispose()
        modal.Termina()

        Assert.Equal({"frmRestaurantes", "Restaurantes", "frmZona", "Edición finalizada"}, modal.Vistos.ToArray())
        Assert.Equal({"Terraza"}, zonas)
        ' CONCAT_WS skips NULL arguments, so a phone or town that was not saved would shorten the
        ' string rather than leave an empty field.
        Assert.Equal(nombre & "|928000111|Telde", Valor("SELECT CONCAT_WS('|', Nombre, Telefono, Poblacion) FROM tpv_restaurante WHERE id = ?p0", id))
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM tpv_zonas WHERE id_restaurante = ?p0 AND Nombre = 'Terraza' AND Borrada = 0", id))
    End Sub

    <Fact>
    Public Sub MibelorAsignadoYAnuladoEnHistorialEInforme()
        Entorno.Prepara()
        Dim nombre As String = Unico("Socio")
        ' A type-1 member with a phone, created directly so dgvSocios can list it.
        Dim id As Integer = Inserta("INSERT INTO tpv_clientes (id_empresa, Nombre, Telefono, TipoSocio) VALUES (?p0, ?p1, '600000000', 1)", Config.IdEmpresa, nombre)
        Dim mibelor As String = Nothing
        Dim historial As New List(Of Integer), informe As New Dictionary(Of String, Integer())

        Dim modal As New Modal(
            Sub(f)
                Selecciona(f, "dgvSocios", id)
                ' Two assignments followed by one annulment leave one available. Only btAnular
                ' asks for confirmation, which Modal.Si answers.
                Pulsa(f, "btAsignar")
                Pulsa(f, "btAsignar")
                Pulsa(f, "btAnular")
                ' Read after the annulment: two assigned minus one annulled gives "Mibelor
                ' disponibles: 1".
                mibelor = Modal.Control(Of Label)(f, "lbMibelor").Text
                Pulsa(f, "btHistorial")
                f.Close()
            End Sub,
            Modal.Si,
            Sub(f)
                Dim lista As ComboBox = Modal.Control(Of ComboBox)(f, "cboLista")
                ' One row count is recorded for each list entry in list order, which is the order
                ' the comment above the historial assertion uses.
                For i As Integer = 0 To lista.Items.Count - 1
                    lista.SelectedIndex = i
                    historial.Add(Modal.Control(Of DataGridView)(f, "dgvMibelor").Rows.Count)
                Next
                f.Close()
            End Sub)
        NewForm(Nothing, Formulario.frmSocios).Dispose()
        modal.Termina()

        ' frmInformeConcesionario is opened separately after frmSocios has closed, so it gets its
        ' own Modal.
        Dim modal2 As New Modal(
            Sub(f)
                Dim lista As ComboBox = Modal.Control(Of ComboBox)(f, "cboLista")
                For i As Integer = 0 To lista.Items.Count - 1
                    lista.SelectedIndex = i
                    ' Results are keyed by the entry's text so the later lookups do not depend on
                    ' list order. A repeated text overwrites its earlier entry.
                    informe(lista.Text) = Modal.Control(Of DataGridView)(f, "dgvMibelor").Rows.Cast(Of DataGridViewRow)().Select(Function(r) CInt(r.Cells("id").Value)).ToArray()
                Next
                f.Close()
            End Sub)
        NewForm(Nothing, Formulario.frmInformeConcesionario).Dispose()
        modal2.Termina()

        Assert.Equal({"frmSocios", "Confirmar", "frmSocioHistorialInforme"}, modal.Vistos.ToArray())
        Assert.Equal("Mibelor disponibles: 1", mibelor)
        ' Asignados, Disponibles, Caducados, Anulados, Consumidos
        Assert.Equal({2, 1, 0, 1, 0}, historial.ToArray())
        ' The annulled Mibelor is the one whose Consumido is set, and the available one is the one
        ' where it is still NULL.
        Dim anulado As Integer = CInt(Valor("SELECT id FROM tpv_mibelor WHERE idCliente = ?p0 AND Consumido IS NOT NULL", id))
        Dim disponible As Integer = CInt(Valor("SELECT id FROM tpv_mibelor WHERE idCliente = ?p0 AND Consumido IS NULL", id))
        Assert.Contains(anulado, informe("Asignados"))
        Assert.Contains(disponible, informe("Asignados"))
        Assert.Contains(disponible, informe("Disponibles"))
        Assert.DoesNotContain(anulado, informe("Disponibles"))
        Assert.Contains(anulado, informe("Anulados"))
    End Sub

    <Fact>
    Public Sub MibelorDelDiaSoloALosSociosMarcadosYUnaVez()
        Entorno.Prepara()
        ' Today's date in the yyyy-MM-dd text form used in the queries on Fecha below.
        Dim hoy As String = Date.Now.ToString("yyyy-MM-dd")
        ' Type 2 members get two Mibelor per daily run, each expiring after 30 days.
        Inserta("UPDATE tpv_mibelor_asignacion SET Asignacion = 2 WHERE TipoSocio = 2")
        Inserta("UPDATE tpv_mibelor_caducidad SET Caducidad = 30 WHERE TipoSocio = 2")
        ' Clearing today's log entry lets the first AsignaMibelor of this run assign, even if an
        ' earlier run already did so today.
        Inserta("DELETE FROM tpv_mibelor_log WHERE Fecha = ?p0", hoy)
        ' Both members are type 2, but only the one with AsignarMibelor = 1 should receive
        ' anything.
        Dim marcado As Integer = Inserta("INSERT INTO tpv_clientes (id_empresa, Nombre, TipoSocio, AsignarMibelor) VALUES (?p0, ?p1, 2, 1)", Config.IdEmpresa, Unico("Socio"))
        Dim otro As Integer = Inserta("INSERT INTO tpv_clientes (id_empresa, Nombre, TipoSocio, AsignarMibelor) VALUES (?p0, ?p1, 2, 0)", Config.IdEmpresa, Unico("Socio"))

        AsignaMibelor(hoy)
        ' Un segundo arranque el mismo día no da nada más: lo impide el registro del día, no la fecha de los Mibelor.
        Inserta("UPDATE tpv_mibelor SET Fecha = Fecha - INTERVAL 1 DAY WHERE idCliente = ?p0", marcado)
        AsignaMibelor(hoy)

        ' A count of 2 means one assignment of two rather than two, and the latest expiry is today
        ' plus 30 days.
        Assert.Equal("2|" & Date.Today.AddDays(30).ToString("yyyy-MM-dd"), Valor("SELECT CONCAT(COUNT(*), '|', MAX(FechaCaducidad)) FROM tpv_mibelor WHERE idCliente = ?p0 AND idUsuario = 0", marcado))
        Assert.Equal(0L, Valor("SELECT COUNT(*) FROM tpv_mibelor WHERE idCliente = ?p0", otro))
    End Sub
End Class
