Imports System.Reflection
Imports DallaVan
Imports Xunit

''' <summary>
''' Start-up: terminal registration, login, landing screen and permission checks.
''' </summary>
Public Class ArranqueTests

    ''' <summary>
    ''' Each test starts from the prepared environment, so the registered terminal serial and the
    ''' test company are in place before anything is loaded.
    ''' </summary>
    <Fact>
    Public Sub TerminalRegistradoCargaSuConfiguracion()
        Entorno.Prepara()
        ' A fresh ConfigObject makes the assertions below depend on what CargaConfiguracion loads
        ' now, not on values left by an earlier test.
        Config = New ConfigObject()
        Assert.True(CargaConfiguracion())
        Assert.Equal("TPV Test", Config.NombreTPV)
        Assert.Equal("Restaurante Test", Instalacion.NombreRestaurante)
        ' The restaurant id is checked against the terminal's own row, found by the same serial,
        ' rather than against a fixed number.
        Assert.Equal(CInt(Valor("SELECT idRestaurante FROM tpv_tpvs WHERE hddserial = ?p0", Entorno.Serial)), Instalacion.idRestaurante)
    End Sub

    <Fact>
    Public Sub TerminalSinRegistrarPideRegistro()
        Entorno.Prepara()
        ' The global serial is switched to one with no terminal row; the Finally puts the
        ' registered one back, so later tests in the same process still find their terminal even
        ' if the assertion fails.
        hddserial = "SIN-REGISTRAR"
        Try
            Assert.False(CargaConfiguracion())
        Finally
            hddserial = Entorno.Serial
        End Try
    End Sub

    <Fact>
    Public Sub CadaUsuarioLlegaASuPantalla()
        ' Users 9999 and 6666 each land on their own screen; 12 gets the general menu.
        Assert.Equal(Formulario.frmSuperConfig, FormularioInicio(9999))
        Assert.Equal(Formulario.frmGeneral, FormularioInicio(6666))
        Assert.Equal(Formulario.frmMenuGeneral, FormularioInicio(12))
    End Sub

    <Fact>
    Public Sub LosPermisosDelUsuarioDecidenBotones()
        Entorno.Prepara()
        Dim id As Integer = Inserta("INSERT INTO tpv_usuarios (id_empresa, Nombre, `Password`) VALUES (?p0, 'Camarero permisos', '1')", Config.IdEmpresa)
        ' The INSERT ... SELECT grants the permission by its name, so no permission id has to be
        ' known here.
        Inserta("INSERT INTO tpv_usuarios_permisos (idUsuario, idPermiso) SELECT ?p0, id FROM tpv_permisos WHERE Nombre = ?p1", id, Permisos.Ventas)
        UsuarioLogueado = New Usuario(id)
        Dim boton As New Button()

        Assert.True(CompruebaPermisos(Permisos.Ventas))
        Assert.False(CompruebaPermisos(Permisos.Usuarios))
        CompruebaPermisosBoton(Permisos.Usuarios, boton)
        Assert.False(boton.Enabled)
        ' With Ventas passed as an alternative permission, which the user holds, the same button
        ' is enabled again.
        CompruebaPermisosBoton(Permisos.Usuarios, boton, Permisos.Ventas)
        Assert.True(boton.Enabled)

        ' Sin ningún permiso la lista queda vacía (Nothing) y todo se deniega.
        UsuarioLogueado = New Usuario(Inserta("INSERT INTO tpv_usuarios (id_empresa, Nombre) VALUES (?p0, 'Sin permisos')", Config.IdEmpresa))
        Assert.False(CompruebaPermisos(Permisos.Ventas))
    End Sub

    <Fact>
    Public Sub ElLoginPideLaContraseñaDelUsuarioDelTerminal()
        Entorno.Prepara()
        UsuarioLogueado = Nothing
        Dim idTPV As Integer = CInt(Valor("SELECT id FROM tpv_tpvs WHERE hddserial = ?p0", Entorno.Serial))
        Dim id As Integer = Inserta("INSERT INTO tpv_usuarios (id_empresa, Nombre, `Password`) VALUES (?p0, 'Camarera login', '4321')", Config.IdEmpresa)
        ' One link row is written for each zone link of this terminal, storing that link's id, so
        ' the login list for this terminal includes the new user.
        Inserta("INSERT INTO tpv_usuarios_tpv (idUsuario, idTPV) SELECT ?p0, id FROM tpv_zonas_tpvs WHERE idTPV = ?p1", id, idTPV)

        Dim modal As New Modal(
            Sub(f)
                Dim lista As ListBox = Modal.Control(Of ListBox)(f, "lstUsuarios")
                lista.SelectedIndex = lista.Items.Cast(Of ComboItem)().ToList().FindIndex(Function(c) c.id = id)
                ' Setting SelectedIndex raises no Click, so the private click handler is invoked
                ' directly to move on to the password screen.
                f.GetType().GetMethod("lstUsuarios_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {lista, EventArgs.Empty})
            End Sub,
            Sub(f)
                ' Primero una contraseña equivocada: la pantalla sigue abierta.
                Modal.Control(Of TextBox)(f, "txtPassword").Text = "mal"
                Modal.Control(Of Button)(f, "btnAceptar").PerformClick()
                ' A wrong password keeps the screen open; only the right one closes it.
                Assert.True(f.Visible)
                Modal.Control(Of TextBox)(f, "txtPassword").Text = "4321"
                Modal.Control(Of Button)(f, "btnAceptar").PerformClick()
            End Sub)
        NewForm(Nothing, Formulario.frmLogin, idTPV)
        modal.Termina()

        Assert.Equal({"frmLogin", "frmPassword"}, modal.Vistos.ToArray())
        Assert.NotNull(UsuarioLogueado)
        Assert.Equal(id, UsuarioLogueado.ID)
    End Sub

    <Fact>
    Public Sub ElSuperadministradorEntraConLaContraseñaDeLaConfiguracion()
        Entorno.Prepara()
        ' La de App.config de las pruebas es 2468; 12345, la de la instalación, ya no entra.
        Dim intentos As New List(Of Boolean)
        Dim modal As New Modal(
            Sub(f)
                ' The installation password comes first and must fail; Tag is read after each
                ' click, and only the accepted password leaves it set.
                For Each clave As String In {"12345", "2468"}
                    Modal.Control(Of TextBox)(f, "txtPassword").Text = clave
                    Modal.Control(Of Button)(f, "btnAceptar").PerformClick()
                    intentos.Add(f.Tag IsNot Nothing)
                Next
            End Sub)
        ' NewForm returns the password screen, whose Tag carries the password that got in.
        Assert.Equal("2468", NewForm(Nothing, Formulario.frmPassword, Objeto:=New Usuario(9999)).Tag)
        modal.Termina()
        Assert.Equal({False, True}, intentos)
    End Sub
End Class
