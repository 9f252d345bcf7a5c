' Writes edits to existing rows of the point-of-sale database. Each public method builds a
' parameterised MySqlCommand for one table and hands it to VoidGenerico. The methods that return a
' code start a local at 1 and return whatever that variable holds after the call. Most statements
' target a single row by its id, while terminal-level settings and payment methods find the
' current machine by matching the shared hddserial value against tpv_tpvs. A few methods run
' statements in a fixed order: UpdatePlano writes the plan and then the zone's active-plan
' pointer, UpdateFormaPago reads before choosing between insert and update, and
' UpdateArticuloBaseRestaurante deletes every restaurant link before re-adding the checked ones.
Imports PdfSharp.Pdf
Imports PdfSharp
Imports PdfSharp.Drawing
Imports System.Drawing.Printing
Partial Public Class clsDB

#Region "Update"

    ''' <summary>
    ''' Saves the name and diner count, then maintains which plan is active for its zone. The active
    ''' flag is not a tpv_planos column but the idPlanoActivo pointer on the owning zone in
    ''' tpv_zonas, so through that column a zone can point at only one plan at a time.
    ''' </summary>
    Public Sub UpdatePlano(idPlano As Integer, NombrePlano As String, Comensales As Integer, Activo As Boolean)
        ' Parameters are bound by name, so the order of AddWithValue calls need not follow the
        ' placeholders in the SQL. The same holds for every command in this class.
        Dim C1 As New MySql.Data.MySqlClient.MySqlCommand("UPDATE tpv_planos SET Nombre = ?Nombre, Comensales = ?Comensales WHERE id = ?idPlano;")
        C1.Parameters.AddWithValue("?idPlano", idPlano)
        C1.Parameters.AddWithValue("?Nombre", NombrePlano)
        C1.Parameters.AddWithValue("?Comensales", Comensales)
        VoidGenerico(C1)

        If Activo Then 'marcamos como plano activo
            ' The zone is found through the plan's own idZona, which the first statement leaves
            ' unchanged. Activating therefore points that zone at this plan and replaces whichever
            ' plan was active before.
            Dim C As New MySql.Data.MySqlClient.MySqlCommand("UPDATE tpv_zonas SET idPlanoActivo = ?idPlano WHERE id = (SELECT idZona FROM tpv_planos WHERE id = ?idPlano);")
            C.Parameters.AddWithValue("?idPlano", idPlano)
            VoidGenerico(C)
        Else 'quitamos el actual
            ' The extra idPlanoActivo = ?idPlano condition clears the pointer only when this plan
            ' is the active one. Example: zone 3 has active plan 7, and a call for plan 5 with
            ' Activo False matches no zone row, so plan 7 stays active.
            Dim C As New MySql.Data.MySqlClient.MySqlCommand("UPDATE tpv_zonas SET idPlanoActivo = NULL WHERE id = (SELECT idZona FROM tpv_planos WHERE id = ?idPlano) AND idPlanoActivo = ?idPlano;")
            C.Parameters.AddWithValue("?idPlano", idPlano)
            VoidGenerico(C)
        End If


    End Sub
    ''' <summary>
    ''' Overwrites every contact field of the client row in one statement, so callers must pass the
    ''' current value of any field they want to keep. An empty string is stored as an empty string,
    ''' not skipped.
    ''' </summary>
    Public Function UpdateCliente(ID As Integer, Nombre As String, NombreEmpresa As String, PersonaContacto As String, DNI As String, Telefono As String, Email As String, Direccion As String, Nacionalidad As String, Idioma As String) As Integer

        Dim Comando As New MySql.Data.MySqlClient.MySqlCommand("UPDATE tpv_clientes SET Nombre = ?Nombre, Nacionalidad = ?Nacionalidad, Idioma = ?Idioma, NombreEmpresa = ?NombreEmpresa, PersonaContacto = ?PersonaContacto, DNI = ?DNI, Telefono = ?Telefono, Email = ?Email, Direccion = ?Direccion where id = ?id;")
        Comando.Parameters.AddWithValue("?id", ID)
        Comando.Parameters.AddWithValue("?Nombre", Nombre)
        Comando.Parameters.AddWithValue("?NombreEmpresa", NombreEmpresa)
        Comando.Parameters.AddWithValue("?PersonaContacto", PersonaContacto)
        Comando.Parameters.AddWithValue("?DNI", DNI)
        Comando.Parameters.AddWithValue("?Telefono", Telefono)
        Comando.Parameters.AddWithValue("?Nacionalidad", Nacionalidad)
        Comando.Parameters.AddWithValue("?Idioma", Idioma)
        Comando.Parameters.AddWithValue("?Email", Email)
        Comando.Parameters.AddWithValue("?Direccion", Direccion)
        Comando.Parameters.AddWithValue("?Fecha", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        Comando.Parameters.AddWithValue("?hddserial", hddserial)

        ' resultado starts at 1 and is passed with the command to VoidGenerico. The caller
        ' receives whatever it holds afterwards, so 1 comes back if VoidGenerico leaves it
        ' unchanged.
        Dim resultado As Integer = 1
        VoidGenerico(Comando, resultado)
        Return resultado

    End Function
    ''' <summary>
    ''' Members are rows of tpv_clientes like plain clients. On top of the client fields, this also
    ''' writes TipoSocio and AsignarMibelor.
    ''' </summary>
    Public Function UpdateSocio(ID As Integer, Nombre As String, NombreEmpresa As String, PersonaContacto As String, DNI As String, Telefono As String, Email As String, Direccion As String, Nacionalidad As String, Idioma As String, AsignarMibelor As Boolean, TipoSocio As Integer) As Integer

        ' UpdateCliente's statement does not list TipoSocio or AsignarMibelor, so a member edited
        ' through it keeps both values. Only this statement changes them.
        Dim Comando As New MySql.Data.MySqlClient.MySqlCommand("UPDATE tpv_clientes SET Nombre = ?Nombre, TipoSocio = ?TipoSocio, AsignarMibelor = ?AsignarMibelor, Nacionalidad = ?Nacionalidad, Idioma = ?Idioma, NombreEmpresa = ?NombreEmpresa, PersonaContacto = ?PersonaContacto, DNI = ?DNI, Telefono = ?Telefono, Email = ?Email, Direccion = ?Direccion where id = ?id;")
        Comando.Parameters.AddWithValue("?id", ID)
        Comando.Parameters.AddWithValue("?Nombre", Nombre)
        Comando.Parameters.AddWithValue("?NombreEmpresa", NombreEmpresa)
        Comando.Parameters.AddWithValue("?PersonaContacto", PersonaContacto)
        Comando.Parameters.AddWithValue("?DNI", DNI)
        Comando.Parameters.AddWithValue("?Telefono", Telefono)
        Comando.Parameters.AddWithValue("?Nacionalidad", Nacionalidad)
        Comando.Parameters.AddWithValue("?Idioma", Idioma)
        Comando.Parameters.AddWithValue("?AsignarMibelor", AsignarMibelor)
        Comando.Parameters.AddWithValue("?TipoSocio", TipoSocio)
        Comando.Parameters.AddWithValue("?Email", Email)
        Comando.Parameters.AddWithValue("?Direccion", Direccion)
        Comando.Parameters.AddWithValue("?Fecha", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        Comando.Parameters.AddWithValue("?hddserial", hddserial)

        Dim resultado As Integer = 1
        VoidGenerico(Comando, resultado)
        Return resultado

    End Function
    ''' <summary>
    ''' The optional tariffs and flags default to 0 and False, and the statement always writes them.
    ''' A caller that omits them resets all four tariffs to 0 and EnKit, Estocable and EnTPV to
    ''' False rather than keeping the stored values. Foto is also always written, so the existing
    ''' bytes must be passed to keep the picture.
    ''' </summary>
    Public Function UpdateArticulo(id As Integer, id_articulo As Integer, Descripcion As String, DescripcionTPV As String, Unidades As String, Formato As Integer, Rendimiento As Integer, Foto As Byte(),
                                     Optional Tarifa1 As Decimal = 0, Optional Tarifa2 As Decimal = 0, Optional Tarifa3 As Decimal = 0, Optional Tarifa4 As Decimal = 0, Optional EnKit As Boolean = False, Optional Estocable As Boolean = False, Optional EnTPV As Boolean = False) As Long

        Dim Comando As New MySql.Data.MySqlClient.MySqlCommand("UPDATE tpv_articulos SET id_articulo = ?id_articulo, Descripcion = ?Descripcion, DescripcionTPV = ?DescripcionTPV, Unidades = ?Unidades, Formato = ?Formato, Tarifa1 = ?Tarifa1, Tarifa2 = ?Tarifa2, Tarifa3 = ?Tarifa3, Tarifa4 = ?Tarifa4, Rendimiento = ?Rendimiento, Foto = ?Foto, EnKit = ?EnKit, Estocable = ?Estocable, EnTPV = ?EnTPV WHERE id = ?id;")

        Comando.Parameters.AddWithValue("?id", id)
        Comando.Parameters.AddWithValue("?id_articulo", id_articulo)
        Comando.Parameters.AddWithValue("?Descripcion", Descripcion)
        Comando.Parameters.AddWithValue("?DescripcionTPV", DescripcionTPV)
        Comando.Parameters.AddWithValue("?Unidades", Unidades)
        Comando.Parameters.AddWithValue("?Formato", Formato)
        Comando.Parameters.AddWithValue("?Tarifa1", Tarifa1)
        Comando.Parameters.AddWithValue("?Tarifa2", Tarifa2)
        Comando.Parameters.AddWithValue("?Tarifa3", Tarifa3)
        Comando.Parameters.AddWithValue("?Tarifa4", Tarifa4)
        Comando.Parameters.AddWithValue("?Rendimiento", Rendimiento)
        Comando.Parameters.AddWithValue("?Foto", Foto)
        Comando.Parameters.AddWithValue("?EnKit", EnKit)
        Comando.Parameters.AddWithValue("?Estocable", Estocable)
        Comando.Parameters.AddWithValue("?EnTPV", EnTPV)

        ' Res starts at 1 and goes to VoidGenerico with the command. The Integer it holds
        ' afterwards is widened to the Long return type.
        Dim Res As Integer = 1

        VoidGenerico(Comando, Res)

        Return Res

    End Function

    Public Sub UpdateEmpresa(id As Integer, Nombre As String, CIF As String, Direccion As String, CodigoPostal As String, Poblacion As String, Provincia As String, Telefono As String, Email As String, Web As String,
                                    AdminPass As String, FechaRenovacion As Date, Version As Integer)

        ' Rewrites the whole company row keyed by id, including AdminPass, FechaRenovacion and
        ' Version. Setting id to the same ?id the WHERE filters on leaves the key unchanged.
        Dim Comando As New MySql.Data.MySqlClient.MySqlCommand("UPDATE tpv_empresa SET id = ?id, Nombre = ?Nombre, CIF = ?CIF, Direccion = ?Direccion, CodigoPostal = ?CodigoPostal, Poblacion = ?Poblacion, Provincia = ?Provincia, Telefono = ?Telefono, Email = ?Email, Web = ?Web, AdminPass = ?AdminPass, FechaRenovacion = ?FechaRenovacion, Version = ?Version WHERE id = ?id;")

        Comando.Parameters.AddWithValue("?id", id)
        Comando.Parameters.AddWithValue("?Nombre", Nombre)
        Comando.Parameters.AddWithValue("?CIF", CIF)
        Comando.Parameters.AddWithValue("?Direccion", Direccion)
        Comando.Parameters.AddWithValue("?CodigoPostal", CodigoPostal)
        Comando.Parameters.AddWithValue("?Poblacion", Poblacion)
        Comando.Parameters.AddWithValue("?Provincia", Provincia)
        Comando.Parameters.AddWithValue("?Telefono", Telefono)
        Comando.Parameters.AddWithValue("?Email", Email)
        Comando.Parameters.AddWithValue("?Web", Web)
        Comando.Parameters.AddWithValue("?AdminPass", AdminPass)
        Comando.Parameters.AddWithValue("?FechaRenovacion", FechaRenovacion)
        Comando.Parameters.AddWithValue("?Version", Version)

        VoidGenerico(Comando)

    End Sub
    Public Sub UpdateRestaurante(id_restaurante As Integer, Nombre As String, Direccion As String, Telefono As String, Poblacion As String, Provincia As String, CodigoPostal As String, Email As String, Horario As String, Comentario As String, Web As String, Facturas As String, Tickets As String, Logotipo As Byte(), CIF As String)

        ' Keyed by id_restaurante. Three parameters feed columns with other names: Comentario goes
        ' to ComentarioPie, Facturas to ImpresoraFacturas and Tickets to ImpresoraTickets. The
        ' Logotipo bytes replace the stored image.
        Dim Comando As New MySql.Data.MySqlClient.MySqlCommand("UPDATE tpv_restaurante SET Nombre = ?Nombre, Direccion = ?Direccion, Telefono = ?Telefono, Poblacion = ?Poblacion, Provincia = ?Provincia, CodigoPostal = ?CodigoPostal, Email = ?Email, Horario = ?Horario, ComentarioPie = ?Comentario, Web = ?Web, ImpresoraFacturas = ?Facturas, ImpresoraTickets = ?Tickets, Logotipo = ?Logotipo, CIF = ?CIF WHERE id = ?id_restaurante;")

        Comando.Parameters.AddWithValue("?id_restaurante", id_restaurante)
        Comando.Parameters.AddWithValue("?Nombre", Nombre)
        Comando.Parameters.AddWithValue("?Direccion", Direccion)
        Comando.Parameters.AddWithValue("?Telefono", Telefono)
        Comando.Parameters.AddWithValue("?Poblacion", Poblacion)
        Comando.Parameters.AddWithValue("?Provincia", Provincia)
        Comando.Parameters.AddWithValue("?CodigoPostal", CodigoPostal)
        Comando.Parameters.AddWithValue("?Email", Email)
        Comando.Parameters.AddWithValue("?Horario", Horario)
        Comando.Parameters.AddWithValue("?Comentario", Comentario)
        Comando.Parameters.AddWithValue("?Web", Web)
        Comando.Parameters.AddWithValue("?Facturas", Facturas)
        Comando.Parameters.AddWithValue("?Tickets", Tickets)
        Comando.Parameters.AddWithValue("?Logotipo", Logotipo)
        Comando.Parameters.AddWithValue("?CIF", CIF)

        VoidGenerico(Comando)

    End Sub

    ''' <summary>
    ''' The discount amounts and the Desde/Hasta bounds arrive as strings and are bound as strings,
    ''' leaving conversion to the column types to MySQL. The seven Boolean parameters set one
    ''' weekday column each, and SerieDesde/SerieHasta are written as given.
    ''' </summary>
    Public Sub UpdateCupon(id As Integer, Descripcion As String, DescuentoPorcentaje As String, DescuentoEuros As String, Desde As String, Hasta As String, Lunes As Boolean, Martes As Boolean, Miercoles As Boolean, Jueves As Boolean, Viernes As Boolean, Sabado As Boolean, Domingo As Boolean, SerieDesde As Integer, SerieHasta As Integer)

        Dim Comando As New MySql.Data.MySqlClient.MySqlCommand("UPDATE tpv_cupones SET Descripcion = ?Descripcion, DescuentoPorcentaje = ?DescuentoPorcentaje, DescuentoEuros = ?DescuentoEuros, Desde = ?Desde, Hasta = ?Hasta, Lunes = ?Lunes, Martes = ?Martes, Miercoles = ?Miercoles, Jueves = ?Jueves, Viernes = ?Viernes, Sabado = ?Sabado, Domingo = ?Domingo, SerieDesde = ?SerieDesde, SerieHasta = ?SerieHasta WHERE id = ?id;")

        Comando.Parameters.AddWithValue("?id", id)
        Comando.Parameters.AddWithValue("?Descripcion", Descripcion)
        Comando.Parameters.AddWithValue("?DescuentoPorcentaje", DescuentoPorcentaje)
        Comando.Parameters.AddWithValue("?DescuentoEuros", DescuentoEuros)
        Comando.Parameters.AddWithValue("?Desde", Desde)
        Comando.Parameters.AddWithValue("?Hasta", Hasta)
        Comando.Parameters.AddWithValue("?Lunes", Lunes)
        Comando.Parameters.AddWithValue("?Martes", Martes)
        Comando.Parameters.AddWithValue("?Miercoles", Miercoles)
        Comando.Parameters.AddWithValue("?Jueves", Jueves)
        Comando.Parameters.AddWithValue("?Viernes", Viernes)
        Comando.Parameters.AddWithValue("?Sabado", Sabado)
        Comando.Parameters.AddWithValue("?Domingo", Domingo)
        Comando.Parameters.AddWithValue("?SerieDesde", SerieDesde)
        Comando.Parameters.AddWithValue("?SerieHasta", SerieHasta)

        VoidGenerico(Comando)

    End Sub
    Public Sub UpdateTarjeta(id As Integer, Nombre As String, Notas As String, Desde As String, Hasta As String, Lunes As Boolean, Martes As Boolean, Miercoles As Boolean, Jueves As Boolean, Viernes As Boolean, Sabado As Boolean, Domingo As Boolean, SerieDesde As Integer, SerieHasta As Integer)

        ' Uses the same weekday and series-range layout as UpdateCupon, applied to tpv_tarjetas
        ' with Nombre and Notas in place of the discount fields.
        Dim Comando As New MySql.Data.MySqlClient.MySqlCommand("UPDATE tpv_tarjetas SET Nombre = ?Nombre, Notas = ?Notas, Desde = ?Desde, Hasta = ?Hasta, Lunes = ?Lunes, Martes = ?Martes, Miercoles = ?Miercoles, Jueves = ?Jueves, Viernes = ?Viernes, Sabado = ?Sabado, Domingo = ?Domingo, SerieDesde = ?SerieDesde, SerieHasta = ?SerieHasta WHERE id = ?id;")

        Comando.Parameters.AddWithValue("?id", id)
        Comando.Parameters.AddWithValue("?Nombre", Nombre)
        Comando.Parameters.AddWithValue("?Notas", Notas)
        Comando.Parameters.AddWithValue("?Desde", Desde)
        Comando.Parameters.AddWithValue("?Hasta", Hasta)
        Comando.Parameters.AddWithValue("?Lunes", Lunes)
        Comando.Parameters.AddWithValue("?Martes", Martes)
        Comando.Parameters.AddWithValue("?Miercoles", Miercoles)
        Comando.Parameters.AddWithValue("?Jueves", Jueves)
        Comando.Parameters.AddWithValue("?Viernes", Viernes)
        Comando.Parameters.AddWithValue("?Sabado", Sabado)
        Comando.Parameters.AddWithValue("?Domingo", Domingo)
        Comando.Parameters.AddWithValue("?SerieDesde", SerieDesde)
        Comando.Parameters.AddWithValue("?SerieHasta", SerieHasta)

        VoidGenerico(Comando)

    End Sub

    Public Sub UpdateTPV(idTPV As Integer, idAlmacen As Integer, NombreTPV As String, TipoAcceso As Integer, TiempoBloqueo As Integer, Efectivo As Decimal, Activo As Integer, idRestaurante As Integer)

        ' idAlmacen and idRestaurante are stored exactly as given, so a 0 is written as 0.
        ' UpdateConfig differs: it writes NULL to idRestaurante when the value is 0 or less.
        ' Activo is an Integer here and goes to the column unchanged.
        Dim Comando As New MySql.Data.MySqlClient.MySqlCommand("UPDATE tpv_tpvs SET idAlmacen = ?idAlmacen, NombreTPV = ?NombreTPV, TipoAcceso = ?TipoAcceso, TiempoBloqueo = ?TiempoBloqueo, Efectivo = ?Efectivo, Activo = ?Activo, idRestaurante = ?idRestaurante WHERE id = ?idTPV;")

        Comando.Parameters.AddWithValue("?idTPV", idTPV)
        Comando.Parameters.AddWithValue("?idAlmacen", idAlmacen)
        Comando.Parameters.AddWithValue("?NombreTPV", NombreTPV)
        Comando.Parameters.AddWithValue("?TipoAcceso", TipoAcceso)
        Comando.Parameters.AddWithValue("?TiempoBloqueo", TiempoBloqueo)
        Comando.Parameters.AddWithValue("?Efectivo", Efectivo)
        Comando.Parameters.AddWithValue("?Activo", Activo)
        Comando.Parameters.AddWithValue("?idRestaurante", idRestaurante)

        VoidGenerico(Comando)

    End Sub

    Public Sub UpdateUsuario(id As Integer, Nombre As String, Telefono As String, Password As String, Foto As Byte())

        ' Name, phone, password and photo are always written together, so the current photo bytes
        ' must be passed to keep the picture.
        Dim Comando As New MySql.Data.MySqlClient.MySqlCommand("UPDATE tpv_usuarios SET Nombre = ?Nombre, Telefono = ?Telefono, Password = ?Password, Foto = ?Foto WHERE id = ?id")

        Comando.Parameters.AddWithValue("?id", id)
        Comando.Parameters.AddWithValue("?Nombre", Nombre)
        Comando.Parameters.AddWithValue("?Telefono", Telefono)
        Comando.Parameters.AddWithValue("?Password", Password)
        Comando.Parameters.AddWithValue("?Foto", Foto)

        VoidGenerico(Comando)

    End Sub
    Public Sub UpdateUsuarioA(idUsuario As Integer, Status As Integer)

        ' Only the Activo column changes, set to the Status integer given. A user can be enabled
        ' or disabled this way without resending the rest of the profile.
        Dim Comando As New MySql.Data.MySqlClient.MySqlCommand("UPDATE tpv_usuarios SET Activo = ?Status WHERE id = ?id")

        Comando.Parameters.AddWithValue("?id", idUsuario)
        Comando.Parameters.AddWithValue("?Status", Status)

        VoidGenerico(Comando)

    End Sub

    Public Sub UpdateConfig(id As Integer, idEmpresa As Integer, idRestaurante As Integer, Impresora As String, ImpresoraBarra As String, ImpresoraCocina As String, Copias As String, CopiasBarra As String, CopiasCocina As String)

        Dim Comando As MySql.Data.MySqlClient.MySqlCommand

        ' The restaurant link depends on the sign of idRestaurante: a positive value is stored,
        ' and 0 or a negative value writes NULL. Example: 4 sets idRestaurante = 4, while 0 clears
        ' the link.
        If idRestaurante > 0 Then
            Comando = New MySql.Data.MySqlClient.MySqlCommand("UPDATE tpv_tpvs SET id_empresa = ?id_empresa, idRestaurante = ?id_restaurante, Impresora = ?Impresora, ImpresoraBarra = ?ImpresoraBarra, ImpresoraCocina = ?ImpresoraCocina, Copias = ?Copias, CopiasBarra = ?CopiasBarra, CopiasCocina = ?CopiasCocina WHERE id = ?id;")
            ' ?id_restaurante is bound only in this branch because the NULL statement has no such
            ' placeholder.
            Comando.Parameters.AddWithValue("?id_restaurante", idRestaurante)
        Else
            Comando = New MySql.Data.MySqlClient.MySqlCommand("UPDATE tpv_tpvs SET id_empresa = ?id_empresa, idRestaurante = NULL, Impresora = ?Impresora, ImpresoraBarra = ?ImpresoraBarra, ImpresoraCocina = ?ImpresoraCocina, Copias = ?Copias, CopiasBarra = ?CopiasBarra, CopiasCocina = ?CopiasCocina WHERE id = ?id;")
        End If


        ' The parameters both statements share are bound after the branch, whichever command was
        ' built.
        Comando.Parameters.AddWithValue("?id_empresa", idEmpresa)
        Comando.Parameters.AddWithValue("?id", id)
        Comando.Parameters.AddWithValue("?Impresora", Impresora)
        Comando.Parameters.AddWithValue("?ImpresoraBarra", ImpresoraBarra)
        Comando.Parameters.AddWithValue("?ImpresoraCocina", ImpresoraCocina)
        Comando.Parameters.AddWithValue("?Copias", Copias)
        Comando.Parameters.AddWithValue("?CopiasBarra", CopiasBarra)
        Comando.Parameters.AddWithValue("?CopiasCocina", CopiasCocina)

        VoidGenerico(Comando)

    End Sub
    Public Sub UpdateDiferenciaHoraria(DiferenciaHoraria As Integer, FormatoHora As Integer)
        ' Matches tpv_tpvs by this machine's hddserial rather than by an id. Only the terminal
        ' whose stored serial equals hddserial gets the new time offset and hour format, and if no
        ' row matches nothing changes.
        Dim Comando As New MySql.Data.MySqlClient.MySqlCommand("UPDATE tpv_tpvs SET DiferenciaHoraria = ?DiferenciaHoraria, FormatoHora = ?FormatoHora WHERE hddserial = ?hddserial;")

        Comando.Parameters.AddWithValue("?DiferenciaHoraria", DiferenciaHoraria)
        Comando.Parameters.AddWithValue("?hddserial", hddserial)
        Comando.Parameters.AddWithValue("?FormatoHora", FormatoHora)

        VoidGenerico(Comando)
    End Sub
    ''' <summary>
    ''' Sets a payment method's Activa flag for the company that owns this terminal. A read decides
    ''' between INSERT and UPDATE, and every statement resolves idEmpresa through tpv_tpvs by
    ''' hddserial.
    ''' </summary>
    Public Sub UpdateFormaPago(Forma As Integer, Activa As Integer)
        'comprobamos si existe 
        Dim Existe As New MySql.Data.MySqlClient.MySqlCommand("SELECT * FROM tpv_formaspago_empresa WHERE idFormaPago = ?Forma AND idEmpresa = (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial);")
        Existe.Parameters.AddWithValue("?Forma", Forma)
        Existe.Parameters.AddWithValue("?hddserial", hddserial)
        ' Zero rows means the company has no entry for this payment method yet, so one is inserted
        ' with the given Activa. Otherwise the matching entries get the new Activa in place.
        If GetGenerico(Existe).Rows.Count = 0 Then
            ' If no tpv_tpvs row has this hddserial, the scalar subquery yields NULL, and the row
            ' is inserted with a NULL idEmpresa.
            Dim Insert As New MySql.Data.MySqlClient.MySqlCommand("INSERT INTO tpv_formaspago_empresa (Activa, idFormaPago, idEmpresa) VALUES (?Activa, ?Forma, (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial));")
            Insert.Parameters.AddWithValue("?Forma", Forma)
            Insert.Parameters.AddWithValue("?Activa", Activa)
            Insert.Parameters.AddWithValue("?hddserial", hddserial)
            VoidGenerico(Insert)
        Else
            Dim Insert As New MySql.Data.MySqlClient.MySqlCommand("UPDATE tpv_formaspago_empresa SET Activa = ?Activa WHERE idFormaPago = ?Forma AND idEmpresa = (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial);")
            Insert.Parameters.AddWithValue("?Forma", Forma)
            Insert.Parameters.AddWithValue("?Activa", Activa)
            Insert.Parameters.AddWithValue("?hddserial", hddserial)
            VoidGenerico(Insert)
        End If

    End Sub

    Public Sub UpdateCategoria(id As Integer, Padre As Integer, Nombre As String, Imagen As Byte())

        ' idPadre receives Padre exactly as given, 0 included, and the image bytes replace the
        ' stored ones.
        Dim Comando As New MySql.Data.MySqlClient.MySqlCommand("UPDATE tpv_categorias SET Nombre = ?Nombre, idPadre = ?Padre, Imagen = ?Imagen WHERE id = ?id;")
        Comando.Parameters.AddWithValue("?id", id)
        Comando.Parameters.AddWithValue("?Nombre", Nombre)
        Comando.Parameters.AddWithValue("?Padre", Padre)
        Comando.Parameters.AddWithValue("?Imagen", Imagen)
        VoidGenerico(Comando)

    End Sub
    Public Sub UpdateGaleria(id As Integer, Padre As Integer, Nombre As String, Imagen As Byte())

        ' Has the same shape as UpdateCategoria but writes to tpv_iconos.
        Dim Comando As New MySql.Data.MySqlClient.MySqlCommand("UPDATE tpv_iconos SET Nombre = ?Nombre, idPadre = ?Padre, Imagen = ?Imagen WHERE id = ?id;")

        Comando.Parameters.AddWithValue("?id", id)
        Comando.Parameters.AddWithValue("?Nombre", Nombre)
        Comando.Parameters.AddWithValue("?Padre", Padre)
        Comando.Parameters.AddWithValue("?Imagen", Imagen)

        VoidGenerico(Comando)

    End Sub
    Public Sub UpdateArticuloBaseRestaurante(Articulo As Integer, Restaurantes As CheckedListBox.CheckedItemCollection)

        ' Replaces the article's restaurant assignments. Every existing link is deleted first,
        ' then one link is inserted per checked item, so with nothing checked the article ends up
        ' linked to no restaurant.
        db.DeleteArticuloBaseRestaurante(Articulo)

        ' The item type is judged from the first checked item. DataRowView items come from a
        ' data-bound list and supply their "id" column, and ComboItem items supply their id
        ' member. Any other item type inserts nothing, leaving the article with no links after the
        ' delete.
        If Restaurantes.Count > 0 AndAlso TypeOf Restaurantes(0) Is DataRowView Then
            For Each Row As DataRowView In Restaurantes
                Dim IDR As Integer = CInt(Row("id"))
                db.InsertArticuloBaseRestaurante(IDR, Articulo)
            Next
        ElseIf Restaurantes.Count > 0 AndAlso TypeOf Restaurantes(0) Is ComboItem Then
            For Each Row As ComboItem In Restaurantes
                Dim IDR As Integer = Row.id
                db.InsertArticuloBaseRestaurante(IDR, Articulo)
            Next
        End If

    End Sub
    Public Function UpdateArticuloBase(id As Integer, Descripcion As String, Familia As Integer, Impuesto As Integer, Barra As Boolean, Cocina As Boolean, Imagen As Byte(), TipoArticulo As Integer, EnKit As Boolean, Rendimiento As Integer, Temperatura As String,
                                       Clasificacion As String, FormatoCompra As Integer) As Integer

        ' All twelve columns are rewritten, so Imagen must carry the current bytes to keep the
        ' picture. Res is seeded with 1 and returned after VoidGenerico in the same way as in
        ' UpdateArticulo.
        Dim Comando As New MySql.Data.MySqlClient.MySqlCommand("UPDATE tpv_articulos_base SET Descripcion = ?Descripcion, Familia = ?Familia, Impuesto = ?Impuesto, Barra = ?Barra, Cocina = ?Cocina, Imagen = ?Imagen, TipoArticulo = ?TipoArticulo, EnKit = ?EnKit, Rendimiento = ?Rendimiento, Temperatura = ?Temperatura, Clasificacion = ?Clasificacion, FormatoCompra = ?FormatoCompra WHERE id = ?id;")

        Comando.Parameters.AddWithValue("?id", id)
        Comando.Parameters.AddWithValue("?Descripcion", Descripcion)
        Comando.Parameters.AddWithValue("?Familia", Familia)
        Comando.Parameters.AddWithValue("?Impuesto", Impuesto)
        Comando.Parameters.AddWithValue("?TipoArticulo", TipoArticulo)
        Comando.Parameters.AddWithValue("?Barra", Barra)
        Comando.Parameters.AddWithValue("?Cocina", Cocina)
        Comando.Parameters.AddWithValue("?Imagen", Imagen)
        Comando.Parameters.AddWithValue("?EnKit", EnKit)
        Comando.Parameters.AddWithValue("?Rendimiento", Rendimiento)
        Comando.Parameters.AddWithValue("?Temperatura", Temperatura)
        Comando.Parameters.AddWithValue("?Clasificacion", Clasificacion)
        Comando.Parameters.AddWithValue("?FormatoCompra", FormatoCompra)

        Dim Res As Integer = 1
        VoidGenerico(Comando, Res)
        Return Res


    End Function
    Public Sub UpdateProveedor(id_proveedor As Integer, Nombre As String, CIF As String, Telefono As String, Telefono2 As String, Fax As String, Direccion As String, Localidad As String, Provincia As String, Pais As String, Persona As String, Email As String, Web As String, Observaciones As String)

        ' All thirteen supplier columns are overwritten. The Persona parameter fills the
        ' PersonaContacto column.
        Dim Comando As New MySql.Data.MySqlClient.MySqlCommand("UPDATE tpv_proveedores SET Nombre = ?Nombre, CIF = ?CIF, Telefono = ?Telefono, Telefono2 = ?Telefono2, Fax = ?Fax, Direccion = ?Direccion, Localidad = ?Localidad, Provincia = ?Provincia, Pais = ?Pais, PersonaContacto = ?Persona, Email = ?Email, Web = ?Web, Observaciones = ?Observaciones WHERE id = ?id;")

        Comando.Parameters.AddWithValue("?id", id_proveedor)
        Comando.Parameters.AddWithValue("?Nombre", Nombre)
        Comando.Parameters.AddWithValue("?CIF", CIF)
        Comando.Parameters.AddWithValue("?Telefono", Telefono)
        Comando.Parameters.AddWithValue("?Telefono2", Telefono2)
        Comando.Parameters.AddWithValue("?Fax", Fax)
        Comando.Parameters.AddWithValue("?Direccion", Direccion)
        Comando.Parameters.AddWithValue("?Localidad", Localidad)
        Comando.Parameters.AddWithValue("?Provincia", Provincia)
        Comando.Parameters.AddWithValue("?Pais", Pais)
        Comando.Parameters.AddWithValue("?Persona", Persona)
        Comando.Parameters.AddWithValue("?Email", Email)
        Comando.Parameters.AddWithValue("?Web", Web)
        Comando.Parameters.AddWithValue("?Observaciones", Observaciones)

        VoidGenerico(Comando)

    End Sub
    Public Sub UpdateAlmacen(id_almacen As Integer, Nombre As String, Observaciones As String)

        ' Only Nombre and Observaciones change, and the rest of the warehouse row is left as
        ' stored.
        Dim Comando As New MySql.Data.MySqlClient.MySqlCommand("UPDATE tpv_almacenes SET Nombre = ?Nombre, Observaciones = ?Observaciones WHERE id = ?id;")

        Comando.Parameters.AddWithValue("?id", id_almacen)
        Comando.Parameters.AddWithValue("?Nombre", Nombre)
        Comando.Parameters.AddWithValue("?Observaciones", Observaciones)

        VoidGenerico(Comando)

    End Sub

#End Region


End Class
