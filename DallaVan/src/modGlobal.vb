''' <summary>
''' Shared state of the program (database, terminal, configuration, logged-in user), the screen
''' factory NewForm, the permission checks and the start-up. The printing, drawer and mail members
''' are in modGlobal.Impresion.vb.
''' </summary>
Public Module modGlobal

    ''' <summary>
    ''' Created in Main before any other start-up step. Its DBError event is routed to
    ''' ErrorBaseDatos, so database errors raised from any screen are shown in a message box.
    ''' </summary>
    Public db As clsDB
    ''' <summary>
    ''' Identity of this terminal, the key of tpv_tpvs. Computed at start-up, never read from the
    ''' configuration.
    ''' </summary>
    Public hddserial As String = ""
    ''' <summary>
    ''' Read by the printing members and by CargaCabecera. CargaConfiguracion copies IdRestaurante
    ''' and NombreRestaurante from it into Instalacion.
    ''' </summary>
    Public Config As New ConfigObject()
    ''' <summary>
    ''' Nothing means nobody is logged in, and then CompruebaPermisos denies every permission. Main
    ''' reads it after frmLogin closes: if it is still Nothing, the login loop ends. Main also sets
    ''' it to the superadministrator while a new terminal is registered, and clears it after each
    ''' session.
    ''' </summary>
    Public UsuarioLogueado As Usuario
    ''' <summary>
    ''' CargaConfiguracion walks its ___PERMISOS collection to insert any missing permission row.
    ''' </summary>
    Public Permisos As New PermisoUsuario()
    ''' <summary>
    ''' Filled by CargaConfiguracion on each call, from the restaurant id and name held in Config.
    ''' </summary>
    Public Instalacion As New clsInstalacion()
    ''' <summary>
    ''' Last zone chosen in frmMenuTPV; 0 = the first zone.
    ''' </summary>
    Public idZonaActiva As Integer = 0

    ''' <summary>
    ''' Reads Config.AdminPass on every access, so it always reflects the current Config object
    ''' rather than a copy taken at start-up.
    ''' </summary>
    Public ReadOnly Property AdminPassword As String
        Get
            Return Config.AdminPass
        End Get
    End Property

    ''' <summary>
    ''' Each value is a screen that NewForm can build. A value added here needs its own Case in
    ''' CreaFormulario, or NewForm throws ArgumentException. It also needs a Case in Titulo, or its
    ''' configuration header has no title unless the caller passes Texto.
    ''' </summary>
    Public Enum Formulario
        frmAbrirCajon
        frmAbrirSesion
        frmAlmacenes
        frmArticulo
        frmArticulos
        frmArticulosShow
        frmCaducados
        frmCambio
        frmCategorias
        frmCategoriasShow
        frmCerrarSesion
        frmCliente
        frmClientes
        frmClientesShow
        frmComandas
        frmCompras
        frmConfiguracion
        frmCuenta
        frmCuentaDividida
        frmCuponDescuento
        frmCuponesDescuento
        frmDividirPagoManual
        frmEmpresa
        frmFactura
        frmFechaHora
        frmFormasPago
        frmFormatos
        frmGaleria
        frmGaleriaShow
        frmGeneral
        frmImpuestos
        frmInformeCanon
        frmInformeConcesionario
        frmInformeSocios
        frmInformeXZ
        frmInformes
        frmKit
        frmMenu
        frmMenuGeneral
        frmMenuTPV
        frmMenuTickets
        frmMesaShow
        frmModificadores
        frmOtroMotivo
        frmPagarPorSeparado
        frmPagoProveedor
        frmPedidos
        frmPedidosPendientes
        frmPedidosPendientesConsumo
        frmPedidosPendientesElaboraciones
        frmPedidosPendientesKitStock
        frmPedidosPendientesVentaDirecta
        frmPlanos
        frmProveedores
        frmRestaurantes
        frmSistemaTPV
        frmSocioHistorialInforme
        frmSocios
        frmStock
        frmStock2
        frmStockBajo
        frmStockMinimos
        frmTPV
        frmTarjetaRegalo
        frmTarjetasRegalo
        frmTicketsPendientes
        frmUsuarios
        frmVentas
        frmX
        frmZona
        frmLogin
        frmPassword
        frmSuperConfig
        frmUsuario
        frmTPVs
        frmMibelorConfig
        frmPedidosPendientesDetalle
        frmPedidosPendientesRecibir
        frmDescuentoEuros
        frmDescuentoPorcentaje
        frmPesar
        frmNotasComanda
        frmIngredientes
    End Enum

    ''' <summary>
    ''' States of a table, as tpv_planos_detalle.Estado and Mesa.EstadoMesa number them.
    ''' </summary>
    Public Enum EstadosMesa
        ''' <summary>
        ''' These numbers are the stored table states, so renumbering the members would misread
        ''' every table already saved.
        ''' </summary>
        Libre = 0
        Ocupada = 1
        Impresa = 2
        Bloqueada = 3
    End Enum

    ''' <summary>
    ''' The ids of tpv_articulos_tipos.
    ''' </summary>
    Public Enum TiposArticulos
        ''' <summary>
        ''' Must match the tpv_articulos_tipos ids. CreaFormulario passes the literals 1, 2, 4 and 5
        ''' to frmPedidosPendientesLista, which are VentaDirecta, Consumo, KitConStock and
        ''' Elaboracion.
        ''' </summary>
        VentaDirecta = 1
        Consumo = 2
        Kit = 3
        KitConStock = 4
        Elaboracion = 5
        Menu = 6
    End Enum

    Public Class Enumeradores
        Public Enum InformeXZ
            ''' <summary>
            ''' Numbered from 1, so an Integer left at 0 matches neither report.
            ''' </summary>
            InformeX = 1
            InformeZ = 2
        End Enum
    End Class

    ''' <summary>
    ''' True when the logged-in user holds the permission (exact name). When it is denied and
    ''' MostrarMensaje is set, says so.
    ''' </summary>
    Public Function CompruebaPermisos(ByVal Permiso As String, Optional ByVal MostrarMensaje As Boolean = False) As Boolean
        ' Each Nothing check short-circuits before Contains. A missing user or a missing
        ' permission list is treated as a denial rather than an error, so this is safe to call
        ' between logins.
        If UsuarioLogueado IsNot Nothing AndAlso UsuarioLogueado.Permisos IsNot Nothing AndAlso UsuarioLogueado.Permisos.Contains(Permiso) Then Return True
        ' Shown only on denial, and only when the caller asks for it. CompruebaPermisosBoton never
        ' asks, so disabling a button is silent.
        If MostrarMensaje Then MessageBox.Show("No tiene permiso para realizar esta acción", "Permiso denegado", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Return False
    End Function

    ''' <summary>
    ''' Enables the control when the user holds any of the given permissions. Visibility is left
    ''' as the caller set it.
    ''' </summary>
    Public Sub CompruebaPermisosBoton(ByVal Permiso As String, ByVal Boton As Control, Optional ByVal Permiso2 As String = "", Optional ByVal Permiso3 As String = "")
        ' Empty names are skipped, so the "" defaults of Permiso2 and Permiso3 are never checked,
        ' and Any stops at the first permission held. For example, with ("A", btn, "B") and a user
        ' holding only B, the button is enabled. With all three names empty, it is disabled.
        Boton.Enabled = {Permiso, Permiso2, Permiso3}.Any(Function(p) p <> "" AndAlso CompruebaPermisos(p))
    End Sub

    ''' <summary>
    ''' Fills a TPV header from Config and the open session. Only "General", "TPV" or "Zonas" (exact
    ''' case) turn on their menu flag. Any other Tipo leaves all three flags off, and
    ''' CambioAutomatico is always reset to False.
    ''' </summary>
    Public Sub CargaCabecera(ByVal Cabecera As MisControles.CabeceraTPV, ByVal Tipo As String)
        Dim sesion As String = ""
        ' Only the session label, filled through the ByRef argument, is used here. The Boolean
        ' result is dropped.
        SesionAbierta(sesion)
        Cabecera.NombreEmpresa = Config.NombreEmpresa
        Cabecera.NombreRestaurante = Config.NombreRestaurante
        Cabecera.NombreTPV = Config.NombreTPV
        Cabecera.Sesion = sesion
        Cabecera.EsMenuGeneral = (Tipo = "General")
        Cabecera.EsMenuTPV = (Tipo = "TPV")
        Cabecera.EsZonas = (Tipo = "Zonas")
        ' The header takes the access type as text, so the configured value is converted with
        ' CStr.
        Cabecera.TipoAcceso = CStr(Config.TipoAcceso)
        Cabecera.CambioAutomatico = False
    End Sub

    ''' <summary>
    ''' Title of the configuration header among the controls, "" when there is none.
    ''' </summary>
    Public Function GetCaption(ByVal Controles As Control.ControlCollection) As String
        ' Only the top-level controls of the collection are searched, not those inside panels, and
        ' the first configuration header found wins.
        For Each c As Control In Controles
            If TypeOf c Is MisControles.CabeceraConfiguracion Then Return CType(c, MisControles.CabeceraConfiguracion).Titulo
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Escapes text for a DataView filter literal. "*" and "%" go in brackets so they match
    ''' themselves instead of acting as wildcards, and "[" and "]" are bracketed too. A quote is
    ''' doubled so it cannot end the literal: "50%" becomes "50[%]".
    ''' </summary>
    Public Function EscaparFiltro(texto As String) As String

        ' texto must not be Nothing, because For Each over a Nothing string throws. An empty text
        ' returns "". Example: "[a]" becomes "[[]a[]]" and "O'Brien" becomes "O''Brien".
        Dim sb As New System.Text.StringBuilder()
        For Each c As Char In texto
            Select Case c
                Case "*"c, "%"c, "["c, "]"c
                    ' Each special character is bracketed on its own, so "**" becomes "[*][*]",
                    ' and the filter matches both asterisks literally.
                    sb.Append("[").Append(c).Append("]")
                Case "'"c
                    sb.Append("''")
                Case Else
                    sb.Append(c)
            End Select
        Next
        Return sb.ToString()

    End Function

    ''' <summary>
    ''' True when this terminal has an open cash session; Sesion receives its label.
    ''' </summary>
    Public Function SesionAbierta(Optional ByRef Sesion As String = "") As Boolean
        ' The ByRef Sesion goes straight through to the query, which fills it. Any returned row
        ' counts as an open session.
        Return db.GetSesionAbierta(Sesion).Rows.Count > 0
    End Function

    ''' <summary>
    ''' Builds the screen named by Tipo with the arguments its constructor takes, shows it modally
    ''' over Padre and returns it disposed, so that the caller can read its Tag and fields and none
    ''' is left to the finalizer (under Mono it fails on a form that closed itself from Load). A
    ''' screen that closed itself while it was built is returned without being shown.
    ''' </summary>
    Public Function NewForm(ByVal Padre As Form, ByVal Tipo As Formulario,
                            Optional ByVal Id1 As Integer = 0, Optional ByVal Id2 As Integer = 0, Optional ByVal Id3 As Integer = 0,
                            Optional ByVal Objeto As Object = Nothing, Optional ByVal oTicket As Ticket = Nothing,
                            Optional ByVal Texto As String = "", Optional ByVal Guid As String = "", Optional ByVal Objeto2 As Object = Nothing,
                            Optional ByVal Importe As Decimal = 0D, Optional ByVal Opcion As Boolean = False, Optional ByVal Tarifa As Integer = 1,
                            Optional ByVal Id4 As Integer = 0, Optional ByVal Canon As Boolean = False, Optional ByVal Texto2 As String = "",
                            Optional ByVal NombreZona As String = "") As Form
        ' Only the arguments a screen's constructor takes reach it. CreaFormulario throws for a
        ' Tipo it has no Case for.
        Dim f As Form = CreaFormulario(Tipo, Id1, Id2, Id3, Objeto, oTicket, Texto, Guid, Importe, Opcion, Tarifa, Canon, NombreZona)
        ' A form that closed itself during construction is already disposed. Returning here avoids
        ' adding a header to it, and avoids ShowDialog, which throws on a disposed form.
        If f.IsDisposed Then Return f

        ' Added before ShowDialog, so the header is laid out with the form's first paint.
        PonCabecera(f, Tipo, Texto)
        ' Without Manual, Windows Forms would ignore the Location set below and place the form
        ' itself.
        f.StartPosition = FormStartPosition.Manual
        If Padre IsNot Nothing Then
            ' Child screens open at the parent's top-left corner, covering it.
            f.Location = Padre.Location
        Else
            Dim pantalla As Rectangle = Screen.PrimaryScreen.WorkingArea
            ' Centres the form on the usable screen area using integer division. Example: an
            ' 800x600 form on a 1920x1040 area at 0,0 goes to (560, 220). A form larger than the
            ' area gets a negative offset.
            f.Location = New Point(pantalla.Left + (pantalla.Width - f.Width) \ 2, pantalla.Top + (pantalla.Height - f.Height) \ 2)
        End If
        ' Blocks until the screen closes. With Padre Nothing, the screen has no owner.
        f.ShowDialog(Padre)
        ' Once closed the screen no longer belongs to its owner (nor its message boxes to it): under
        ' Mono an owned form left to the finalizer fails when the owner is gone.
        For Each o As Form In f.OwnedForms
            ' OwnedForms returns an array, so clearing each Owner inside the loop does not disturb
            ' the iteration.
            o.Owner = Nothing
        Next
        f.Owner = Nothing
        ' Main reads frmPassword's Tag after this point, and Tag stays readable on a disposed
        ' form.
        f.Dispose()
        Return f
    End Function

    ''' <summary>
    ''' Maps each Formulario value to its constructor. Id1 carries the main record id for most
    ''' screens, and the four pending-order list values share one form class, told apart by an
    ''' article-type id.
    ''' </summary>
    Private Function CreaFormulario(ByVal Tipo As Formulario, ByVal Id1 As Integer, ByVal Id2 As Integer, ByVal Id3 As Integer,
                                    ByVal Objeto As Object, ByVal oTicket As Ticket, ByVal Texto As String, ByVal Guid As String,
                                    ByVal Importe As Decimal, ByVal Opcion As Boolean, ByVal Tarifa As Integer, ByVal Canon As Boolean,
                                    ByVal NombreZona As String) As Form
        Select Case Tipo
            Case Formulario.frmAbrirCajon : Return New frmAbrirCajon()
            Case Formulario.frmAbrirSesion : Return New frmAbrirSesion()
            Case Formulario.frmAlmacenes : Return New frmAlmacenes(Id1)
            Case Formulario.frmArticulo : Return New frmArticulo(Id1, Texto)
            Case Formulario.frmCaducados : Return New frmCaducados()
            Case Formulario.frmCategorias : Return New frmCategorias()
            Case Formulario.frmCategoriasShow : Return New frmCategoriasShow()
            Case Formulario.frmCerrarSesion : Return New frmCerrarSesion(Id1)
            Case Formulario.frmClientesShow : Return New frmClientesShow(Id1)
            Case Formulario.frmComandas : Return New frmComandas()
            Case Formulario.frmCompras : Return New frmCompras()
            Case Formulario.frmConfiguracion : Return New frmConfiguracion()
            Case Formulario.frmCuenta : Return New frmCuenta(oTicket, Opcion, Id1)
            Case Formulario.frmCuentaDividida : Return New frmCuentaDividida(Id1)
            Case Formulario.frmCuponDescuento : Return New frmCuponDescuento(Id1, Id2)
            Case Formulario.frmCuponesDescuento : Return New frmCuponesDescuento()
            Case Formulario.frmDividirPagoManual : Return New frmDividirPagoManual(oTicket)
            Case Formulario.frmEmpresa : Return New frmEmpresa(Id1)
            Case Formulario.frmFactura : Return New frmFactura(Id1, Id2, Id3)
            Case Formulario.frmFechaHora : Return New frmFechaHora()
            Case Formulario.frmFormasPago : Return New frmFormasPago()
            Case Formulario.frmFormatos : Return New frmFormatos(Id1, Id2)
            Case Formulario.frmGaleria : Return New frmGaleria()
            Case Formulario.frmGaleriaShow : Return New frmGaleriaShow()
            Case Formulario.frmGeneral : Return New frmGeneral()
            Case Formulario.frmImpuestos : Return New frmImpuestos()
            Case Formulario.frmInformeCanon : Return New frmInformeCanon()
            Case Formulario.frmInformeSocios : Return New frmInformeSocios()
            Case Formulario.frmInformeXZ : Return New frmInformeXZ(Id1)
            Case Formulario.frmInformes : Return New frmInformes()
            Case Formulario.frmKit : Return New frmKit(Id1, Id2)
            Case Formulario.frmMenuGeneral : Return New frmMenuGeneral()
            Case Formulario.frmMenuTPV : Return New frmMenuTPV()
            Case Formulario.frmMenuTickets : Return New frmMenuTickets()
            Case Formulario.frmMesaShow : Return New frmMesaShow(Id1)
            Case Formulario.frmOtroMotivo : Return New frmOtroMotivo()
            Case Formulario.frmPedidos : Return New frmPedidos()
            Case Formulario.frmPedidosPendientes : Return New frmPedidosPendientes()
            Case Formulario.frmPlanos : Return New frmPlanos(Id1, Id2)
            Case Formulario.frmStock : Return New frmStock(Id1, Id2, Id3)
            Case Formulario.frmStock2 : Return New frmStock2()
            Case Formulario.frmStockBajo : Return New frmStockBajo()
            Case Formulario.frmStockMinimos : Return New frmStockMinimos(Id1, Id2)
            Case Formulario.frmTPV : Return New frmTPV(Id1)
            Case Formulario.frmTarjetaRegalo : Return New frmTarjetaRegalo(Id1, Id2)
            Case Formulario.frmTarjetasRegalo : Return New frmTarjetasRegalo()
            Case Formulario.frmVentas : Return New frmVentas()
            Case Formulario.frmZona : Return New frmZona(Id1, Id2)
            Case Formulario.frmLogin : Return New frmLogin(Id1)
            ' Objeto must hold a Usuario or Nothing. Any other type makes CType throw
            ' InvalidCastException.
            Case Formulario.frmPassword : Return New frmPassword(CType(Objeto, Usuario))
            Case Formulario.frmSuperConfig : Return New frmSuperConfig()
            Case Formulario.frmUsuario : Return New frmUsuario(Id1)
            Case Formulario.frmTPVs : Return New frmTPVs(Id1)
            Case Formulario.frmMibelorConfig : Return New frmMibelorConfig()
            Case Formulario.frmPedidosPendientesDetalle : Return New frmPedidosPendientesDetalle(Id1, Id2)
            Case Formulario.frmPedidosPendientesRecibir : Return New frmPedidosPendientesRecibir(Id1, Id2)
            Case Formulario.frmDescuentoEuros : Return New frmDescuentoEuros()
            Case Formulario.frmDescuentoPorcentaje : Return New frmDescuentoPorcentaje()
            Case Formulario.frmPesar : Return New frmPesar()
            Case Formulario.frmNotasComanda : Return New frmNotasComanda(Texto)
            Case Formulario.frmIngredientes : Return New frmIngredientes(Id1, Id2)
            Case Formulario.frmArticulos : Return New frmArticulos()
            Case Formulario.frmArticulosShow : Return New frmArticulosShow(Id1)
            Case Formulario.frmMenu : Return New frmMenu(Id1)
            Case Formulario.frmModificadores : Return New frmModificadores(Id1, Texto)
            Case Formulario.frmProveedores : Return New frmProveedores()
            ' 1, 2, 4 and 5 are the TiposArticulos values VentaDirecta, Consumo, KitConStock and
            ' Elaboracion. The four list screens differ only in this id.
            Case Formulario.frmPedidosPendientesVentaDirecta : Return New frmPedidosPendientesLista(1)
            Case Formulario.frmPedidosPendientesConsumo : Return New frmPedidosPendientesLista(2)
            Case Formulario.frmPedidosPendientesKitStock : Return New frmPedidosPendientesLista(4)
            Case Formulario.frmPedidosPendientesElaboraciones : Return New frmPedidosPendientesLista(5)
            Case Formulario.frmUsuarios : Return New frmUsuarios()
            Case Formulario.frmClientes : Return New frmClientes()
            Case Formulario.frmCliente : Return New frmCliente(Id1)
            Case Formulario.frmRestaurantes : Return New frmRestaurantes(Id1)
            Case Formulario.frmSocios : Return New frmSocios()
            Case Formulario.frmSocioHistorialInforme : Return New frmSocioHistorialInforme(Id1, Texto)
            Case Formulario.frmInformeConcesionario : Return New frmInformeConcesionario()
            Case Formulario.frmX : Return New frmX(Id1, Id2, Texto)
            Case Formulario.frmTicketsPendientes : Return New frmTicketsPendientes(Id1)
            Case Formulario.frmCambio : Return New frmCambio()
            Case Formulario.frmPagoProveedor : Return New frmPagoProveedor()
            Case Formulario.frmPagarPorSeparado : Return New frmPagarPorSeparado(oTicket)
            ' The TPV screen is the only one that receives the ticket, Guid, rate, canon flag and
            ' zone name together.
            Case Formulario.frmSistemaTPV : Return New frmSistemaTPV(Id1, Id2, Id3, oTicket, Guid, Tarifa, Canon, NombreZona)
            ' Pantallas nuevas
        End Select
        ' Reached only when no Case returned. The message names the enum value, so a screen added
        ' to Formulario but not mapped here is easy to find.
        Throw New ArgumentException("Formulario sin pantalla: " & Tipo.ToString())
    End Function

    ''' <summary>
    ''' Screen names as on the buttons that open them, for the header title.
    ''' </summary>
    Private Function Titulo(ByVal Tipo As Formulario) As String
        ' Used by PonCabecera only when Texto is empty. List and edit screens of the same data
        ' share one title, and any value not listed gives an untitled header.
        Select Case Tipo
            Case Formulario.frmGeneral : Return "Gestión"
            Case Formulario.frmConfiguracion : Return "Configuración"
            Case Formulario.frmUsuarios, Formulario.frmUsuario : Return "Usuarios"
            Case Formulario.frmArticulos, Formulario.frmArticulo : Return "Artículos"
            Case Formulario.frmProveedores : Return "Proveedores"
            Case Formulario.frmCompras : Return "Compras"
            Case Formulario.frmAlmacenes : Return "Almacenes"
            Case Formulario.frmStock2 : Return "Stock General"
            Case Formulario.frmStock : Return "Stock"
            Case Formulario.frmStockMinimos : Return "Stock mínimo"
            Case Formulario.frmPedidosPendientes : Return "Pedidos"
            Case Formulario.frmPedidos : Return "Historial de pedidos"
            Case Formulario.frmGaleria, Formulario.frmGaleriaShow : Return "Galería de imágenes"
            Case Formulario.frmCategorias, Formulario.frmCategoriasShow : Return "Categorías de producto"
            Case Formulario.frmClientes, Formulario.frmCliente : Return "Clientes"
            Case Formulario.frmInformes : Return "Informes/Estadísticas"
            Case Formulario.frmSocios : Return "Socios / Mibelor"
            Case Formulario.frmVentas : Return "Ventas"
            Case Formulario.frmFechaHora : Return "Fecha y hora"
            Case Formulario.frmImpuestos : Return "Impuestos"
            Case Formulario.frmFormasPago : Return "Formas de pago"
            Case Formulario.frmEmpresa : Return "Empresa"
            Case Formulario.frmTarjetasRegalo, Formulario.frmTarjetaRegalo : Return "Tarjeta regalo"
            Case Formulario.frmCuponesDescuento, Formulario.frmCuponDescuento : Return "Cupón descuento"
            Case Formulario.frmInformeConcesionario : Return "Informe general de Mibelor"
            Case Formulario.frmInformeCanon : Return "Informe general de Canon"
            Case Formulario.frmInformeSocios : Return "Mibelor por socio"
            Case Formulario.frmInformeXZ : Return "Informe X / Z"
            Case Formulario.frmTicketsPendientes : Return "Tickets Pendientes"
            Case Formulario.frmRestaurantes : Return "Restaurantes"
            Case Formulario.frmZona : Return "Zona"
            Case Formulario.frmTPVs, Formulario.frmTPV : Return "TPVs"
            Case Formulario.frmSuperConfig : Return "Configuración del TPV"
            Case Formulario.frmMibelorConfig : Return "Configuración de Mibelor"
            Case Formulario.frmFormatos : Return "Formatos"
            Case Formulario.frmKit : Return "Kit"
            Case Formulario.frmMenu : Return "Menú"
            Case Formulario.frmModificadores : Return "Modificadores"
            Case Formulario.frmArticulosShow : Return "Seleccionar artículo"
            Case Formulario.frmFactura : Return "Factura"
            Case Formulario.frmComandas : Return "Histórico comandas"
            Case Formulario.frmLogin : Return "Usuario"
            Case Formulario.frmPassword : Return "Contraseña"
            Case Formulario.frmPedidosPendientesDetalle : Return "Pedido"
            Case Formulario.frmPedidosPendientesRecibir : Return "Recibir pedido"
            Case Formulario.frmPedidosPendientesVentaDirecta : Return "Pedidos pendientes - Artículos venta directa"
            Case Formulario.frmPedidosPendientesConsumo : Return "Pedidos pendientes - Artículos de consumo"
            Case Formulario.frmPedidosPendientesKitStock : Return "Pedidos pendientes - Artículos kit con/sin stock"
            Case Formulario.frmPedidosPendientesElaboraciones : Return "Pedidos pendientes - Artículos elaboraciones"
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' Screens without a TPV header get a configuration header (title and close button) in the
    ''' free band above their topmost control; frmPlanos, whose controls start at the top, gets a
    ''' close button instead.
    ''' </summary>
    Private Sub PonCabecera(ByVal f As Form, ByVal Tipo As Formulario, ByVal Texto As String)
        If Tipo = Formulario.frmPlanos Then
            Dim btCerrar As New MisControles.BotonAzul()
            btCerrar.Text = "Cerrar"
            ' The button sits 10 pixels from the right edge and 8 from the top. Example: a client
            ' width of 1024 gives x = 914. The Anchor keeps it on the right when the form is
            ' resized.
            btCerrar.SetBounds(f.ClientSize.Width - 110, 8, 100, 40)
            btCerrar.Anchor = AnchorStyles.Top Or AnchorStyles.Right
            ' Closing the form ends the ShowDialog call in NewForm, which then disposes it.
            AddHandler btCerrar.Click, Sub() f.Close()
            f.Controls.Add(btCerrar)
            Return
        End If

        ' Panels laid over the whole form from above its top edge (frmArticulo's order panel) and
        ' the printing browsers don't count.
        Dim arriba As Integer = Integer.MaxValue
        ' Only top-level controls are checked. A TPV header anywhere among them means no
        ' configuration header is added. arriba ends as the smallest Top among the counted
        ' controls.
        For Each c As Control In f.Controls
            If TypeOf c Is MisControles.CabeceraTPV Then Return
            If Not TypeOf c Is WebBrowser AndAlso c.Top >= 0 Then arriba = Math.Min(arriba, c.Top)
        Next
        ' A free band under 40 pixels has no room for a header. A form with no counted controls
        ' keeps arriba at Integer.MaxValue, so it passes this check and gets a header 133 pixels
        ' high.
        If arriba < 40 Then Return

        Dim cabecera As New MisControles.CabeceraConfiguracion()
        cabecera.Dock = DockStyle.Top
        ' The header fills the free band, up to 133 pixels. Example: a topmost control at 90 gives
        ' a 90-pixel header, while one at 200 gives 133.
        cabecera.Height = Math.Min(arriba, 133)
        cabecera.Titulo = If(Texto <> "", Texto, Titulo(Tipo))
        f.Controls.Add(cabecera)
    End Sub

    ''' <summary>
    ''' Identity of this machine: the system volume serial on Windows, the machine id elsewhere.
    ''' </summary>
    Private Function CalculaHddSerial() As String
        ' On Windows, the serial number of the volume holding the system directory (its root, such
        ' as "C:\") identifies the machine.
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            Dim serie As UInteger
            ' Nothing buffers with size 0 ask only for the serial. The Boolean result is not
            ' checked, so a failed call leaves serie at 0 and the id becomes "00000000".
            GetVolumeInformation(IO.Path.GetPathRoot(Environment.SystemDirectory), Nothing, 0, serie, 0, 0, Nothing, 0)
            ' X8 gives eight uppercase hex digits, padded with zeros. Example: 0x1A2B3C becomes
            ' "001A2B3C".
            Return serie.ToString("X8")
        End If
        ' The first file that exists wins, and Trim removes its trailing newline. With neither
        ' file present the id is "", and Main stops.
        For Each fichero As String In {"/etc/machine-id", "/var/lib/dbus/machine-id"}
            If IO.File.Exists(fichero) Then Return IO.File.ReadAllText(fichero).Trim()
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Auto selects the Unicode entry point on Windows NT. The serial and the other output values
    ''' come back through the ByRef arguments.
    ''' </summary>
    Private Declare Auto Function GetVolumeInformation Lib "kernel32.dll" (ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As Text.StringBuilder, ByVal nVolumeNameSize As Integer, ByRef lpVolumeSerialNumber As UInteger, ByRef lpMaximumComponentLength As UInteger, ByRef lpFileSystemFlags As UInteger, ByVal lpFileSystemNameBuffer As Text.StringBuilder, ByVal nFileSystemNameSize As Integer) As Boolean

    ''' <summary>
    ''' Makes sure every permission of PermisoUsuario has its row, then loads the configuration of
    ''' this terminal. True when the terminal is registered.
    ''' </summary>
    Public Function CargaConfiguracion() As Boolean
        ' Each insert runs only when the row is missing, so repeating this on every call is
        ' harmless. Main may call CargaConfiguracion twice.
        For Each p As String In Permisos.___PERMISOS
            db.InsertIfNotExistsPermiso(p)
        Next
        ' Another insert-if-missing step, done before the terminal check, so it runs even on an
        ' unregistered terminal.
        db.InsertIfNotExistsDomiciliado()
        ' The same GetConfig query gives PrintTicket its Copias and Main the id passed to
        ' frmLogin.
        Dim registrado As Boolean = db.GetConfig().Rows.Count > 0
        ' Copied whether or not the terminal is registered.
        Instalacion.idRestaurante = Config.IdRestaurante
        Instalacion.NombreRestaurante = Config.NombreRestaurante
        Return registrado
    End Function

    ''' <summary>
    ''' The first screen of each user: the superadministrator configures terminals, the company
    ''' administrator goes to the back office, everybody else to the general menu.
    ''' </summary>
    Public Function FormularioInicio(ByVal idUsuario As Integer) As Formulario
        ' 9999 and 6666 are fixed user ids. Main builds Usuario(9999) to register a new terminal.
        Select Case idUsuario
            Case 9999 : Return Formulario.frmSuperConfig
            Case 6666 : Return Formulario.frmGeneral
            Case Else : Return Formulario.frmMenuGeneral
        End Select
    End Function

    Private Sub ErrorBaseDatos(ByVal Mensaje As String)
        ' Shows each error message raised through db.DBError.
        MessageBox.Show(Mensaje, "Error de base de datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Gives each member ticked "Asignar Mibelor" the Mibelor of its member type's rules, once a
    ''' day: tpv_mibelor_log keeps the dates already done.
    ''' </summary>
    Public Sub AsignaMibelor(ByVal Fecha As String)
        ' The log makes the assignment run at most once per Fecha. A second call for the same day
        ' returns here with no inserts.
        If db.GetMibelorLog(Fecha).Rows.Count > 0 Then Return
        For Each socio As DataRow In db.GetSociosConAsignacion(Fecha).Rows
            ' One InsertOliveiro call per unit of Asignacion: an Asignacion of 3 gives three
            ' calls, and 0 or less gives none.
            For i As Integer = 1 To CInt(socio("Asignacion"))
                db.InsertOliveiro(CInt(socio("id")), Fecha, 0, CInt(socio("Caducidad")), CInt(socio("TipoSocio")))
            Next
        Next
        ' Logged only after every member's loop has finished, so the day is marked done only when
        ' its inserts have run.
        db.InsertMibelorLog(Fecha)
    End Sub

    ''' <summary>
    ''' Windows Forms dialogs and the WebBrowser control used for printing grids need a
    ''' single-threaded apartment.
    ''' </summary>
    <STAThread>
    Public Sub Main()
        ' Both calls must come before any window is created. SetCompatibleTextRenderingDefault
        ' throws once a window exists.
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)

        db = New clsDB()
        ' Attached before the first query, so errors from GetSuperConfig are already shown to the
        ' user.
        AddHandler db.DBError, AddressOf ErrorBaseDatos
        ' Without its super configuration the program cannot go on, and it ends here.
        If db.GetSuperConfig() Is Nothing Then Return

        ' Set before any terminal lookup below, since this id is the terminal's key.
        hddserial = CalculaHddSerial()
        If hddserial = "" Then
            MessageBox.Show("No se ha podido obtener el identificador de este equipo", "TPV", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ' Terminal nuevo: el superadministrador lo registra.
        If Not CargaConfiguracion() Then
            Dim superadmin As New Usuario(9999)
            ' A Tag left at Nothing means the password was not confirmed, so the program ends. The
            ' Tag is still readable on the disposed form returned by NewForm.
            If NewForm(Nothing, Formulario.frmPassword, Objeto:=superadmin).Tag Is Nothing Then Return
            ' Set only while frmSuperConfig is open, so CompruebaPermisos checks the
            ' superadministrator's permissions there. It is cleared before the normal login.
            UsuarioLogueado = superadmin
            NewForm(Nothing, Formulario.frmSuperConfig)
            UsuarioLogueado = Nothing
            ' If the terminal is still unregistered after frmSuperConfig closes, the program ends.
            If Not CargaConfiguracion() Then Return
        End If
        ' Runs the daily assignment before the first login, keyed by the local date in yyyy-MM-dd
        ' form.
        AsignaMibelor(Date.Now.ToString("yyyy-MM-dd"))

        Do
            ' The terminal is registered at this point, so the configuration has at least one row,
            ' and its id goes to the login screen.
            NewForm(Nothing, Formulario.frmLogin, CInt(db.GetConfig().Rows(0)("id")))
            ' A login that leaves UsuarioLogueado at Nothing ends the loop, and Main returns,
            ' closing the program.
            If UsuarioLogueado Is Nothing Then Exit Do
            ' The start screen depends on the user id. When it closes, the user is logged out and
            ' the login screen opens again.
            NewForm(Nothing, FormularioInicio(UsuarioLogueado.ID))
            UsuarioLogueado = Nothing
        Loop
    End Sub

End Module
