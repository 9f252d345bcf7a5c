' Writes catalogue, company, restaurant, user, voucher, membership and purchase rows to a MySQL
' database, and has two small reads. Each method builds a parameterized MySqlCommand and passes it
' to GetGenerico, which returns a DataTable, or to VoidGenerico for writes. Many inserts give
' VoidGenerico an Integer that starts at 1 and then return whatever value it holds afterwards.
' Several inserts find the company or restaurant through a subquery on tpv_tpvs keyed by the
' hddserial member, so that terminal's row, which InsertConfig writes, must already exist;
' otherwise the subquery yields NULL for that column. InsertEmpresa feeds the value it gets back
' for the new company into the restaurant rows it creates next.
Imports MySql.Data.MySqlClient

Partial Public Class clsDB
    ''' <summary>
    ''' Returns every column of the tax rows stored for one ticket, filtered only by idTicket.
    ''' </summary>
    Public Function GetImpuestosTicket(ByVal idTicket As Integer) As DataTable
        Dim cmd As New MySqlCommand("SELECT * FROM tpv_tickets_impuestos WHERE idTicket = ?idTicket;")
        cmd.Parameters.AddWithValue("?idTicket", idTicket)
        Return GetGenerico(cmd)
    End Function

    ''' <summary>
    ''' Always returns Nothing without querying the database, so callers must check for Nothing
    ''' before reading rows.
    ''' </summary>
    Public Function GetCanonCobrado() As DataTable
        Return Nothing
    End Function

    ''' <summary>
    ''' Fecha is bound as the string the caller supplies, with no parsing here, so the caller
    ''' decides its format.
    ''' </summary>
    Public Sub InsertMibelorLog(ByVal Fecha As String)
        Dim cmd As New MySqlCommand("INSERT INTO tpv_mibelor_log (Fecha) VALUES (?Fecha);")
        cmd.Parameters.AddWithValue("?Fecha", Fecha)
        VoidGenerico(cmd)
    End Sub

    ''' <summary>
    ''' Adds a membership row whose expiry date is Fecha plus a number of days, taken from the
    ''' arguments or looked up from the client's member type.
    ''' </summary>
    Public Sub InsertOliveiro(ByVal idCliente As Integer, ByVal Fecha As String, Optional ByVal idUsuario As Integer = 0, Optional ByVal DiasCaducidad As Integer = 0, Optional ByVal TipoSocio As Integer = 0)
        Dim respuesta As Integer
        ' The lookup is skipped only when both DiasCaducidad and TipoSocio are nonzero. If only
        ' one of them is given, the lookup still runs and, when it finds a row, replaces both
        ' values.
        If DiasCaducidad <> 0 AndAlso TipoSocio <> 0 Then
            respuesta = 0
        Else
            respuesta = 1
        End If

        ' respuesta is an Integer tested as a Boolean, so 1 converts to True and 0 to False.
        If respuesta Then
            ' Joins the client to tpv_mibelor_caducidad on TipoSocio, so a client whose type has
            ' no expiry row returns nothing.
            Dim cmdCaducidad As New MySqlCommand("SELECT C.TipoSocio, CA.Caducidad FROM tpv_clientes C INNER JOIN tpv_mibelor_caducidad CA ON C.TipoSocio = CA.TipoSocio WHERE C.id = ?idCliente")
            cmdCaducidad.Parameters.AddWithValue("?idCliente", idCliente)
            Dim dt As DataTable = GetGenerico(cmdCaducidad)
            ' Only a single matching row is used. With zero rows the passed values stay, and with
            ' the defaults that means TipoSocio 0 and an expiry date equal to Fecha.
            If dt.Rows.Count = 1 Then
                DiasCaducidad = CInt(dt.Rows(0)("Caducidad"))
                TipoSocio = CInt(dt.Rows(0)("TipoSocio"))
            End If
        End If

        Dim cmd As New MySqlCommand("INSERT INTO tpv_mibelor(idCliente, idUsuario, Fecha, FechaCaducidad, TipoSocio) VALUES (?idCliente, ?idUsuario, ?Fecha, ?FechaCaducidad, ?TipoSocio);")
        cmd.Parameters.AddWithValue("?idCliente", idCliente)
        cmd.Parameters.AddWithValue("?idUsuario", idUsuario)
        cmd.Parameters.AddWithValue("?TipoSocio", TipoSocio)
        cmd.Parameters.AddWithValue("?Fecha", Fecha)
        ' Convert.ToDateTime parses with the current culture, so Fecha must be in a form that
        ' culture reads; a string it cannot parse throws FormatException and nothing is inserted.
        Dim FechaCaducidad As Date = Convert.ToDateTime(Fecha)
        ' With DiasCaducidad 365 the expiry is 365 calendar days after Fecha; a negative value
        ' moves it earlier.
        FechaCaducidad = FechaCaducidad.AddDays(DiasCaducidad)
        ' The yyyy-MM-dd format drops any time of day that Fecha carried, so only the date is
        ' stored.
        cmd.Parameters.AddWithValue("?FechaCaducidad", FechaCaducidad.ToString("yyyy-MM-dd"))
        VoidGenerico(cmd)
    End Sub

    ''' <summary>
    ''' Adds a sale article under an id the caller chooses. Borrado is written as 0, the four
    ''' tariffs default to 0, and the three flags default to False when omitted.
    ''' </summary>
    Public Function InsertArticulo(ByVal id_articulo As Integer, _
                                   ByVal Descripcion As String, _
                                   ByVal DescripcionTPV As String, _
                                   ByVal Unidades As String, _
                                   ByVal Formato As Integer, _
                                   ByVal Rendimiento As Integer, _
                                   ByVal Foto() As Byte, _
                                   Optional ByVal Tarifa1 As Decimal = 0, _
                                   Optional ByVal Tarifa2 As Decimal = 0, _
                                   Optional ByVal Tarifa3 As Decimal = 0, _
                                   Optional ByVal Tarifa4 As Decimal = 0, _
                                   Optional ByVal EnKit As Boolean = False, _
                                   Optional ByVal Estocable As Boolean = False, _
                                   Optional ByVal EnTPV As Boolean = False) As Long

        Dim cmd As New MySqlCommand("INSERT INTO tpv_articulos (id_articulo, Descripcion, DescripcionTPV, Unidades, Formato, Tarifa1, Tarifa2, Tarifa3, Tarifa4, Rendimiento, Foto, Borrado, EnKit, Estocable, EnTPV) VALUES (?id_articulo, ?Descripcion, ?DescripcionTPV, ?Unidades, ?Formato, ?Tarifa1, ?Tarifa2, ?Tarifa3, ?Tarifa4, ?Rendimiento, ?Foto, 0, ?EnKit, ?Estocable, ?EnTPV);")
        cmd.Parameters.AddWithValue("?id_articulo", id_articulo)
        cmd.Parameters.AddWithValue("?Descripcion", Descripcion)
        cmd.Parameters.AddWithValue("?DescripcionTPV", DescripcionTPV)
        cmd.Parameters.AddWithValue("?Unidades", Unidades)
        cmd.Parameters.AddWithValue("?Formato", Formato)
        cmd.Parameters.AddWithValue("?Tarifa1", Tarifa1)
        cmd.Parameters.AddWithValue("?Tarifa2", Tarifa2)
        cmd.Parameters.AddWithValue("?Tarifa3", Tarifa3)
        cmd.Parameters.AddWithValue("?Tarifa4", Tarifa4)
        cmd.Parameters.AddWithValue("?Rendimiento", Rendimiento)
        cmd.Parameters.AddWithValue("?Foto", Foto)
        cmd.Parameters.AddWithValue("?EnKit", EnKit)
        cmd.Parameters.AddWithValue("?Estocable", Estocable)
        cmd.Parameters.AddWithValue("?EnTPV", EnTPV)
        ' resultado starts at 1 and is passed to VoidGenerico; the value it holds afterwards is
        ' widened from Integer to the Long return type.
        Dim resultado As Integer = 1
        VoidGenerico(cmd, resultado)
        Return resultado

    End Function

    ''' <summary>
    ''' Adds a base article for the company that owns this terminal and returns the value
    ''' VoidGenerico leaves in resultado.
    ''' </summary>
    Public Function InsertArticuloBase(ByVal Descripcion As String, _
                                       ByVal Familia As Integer, _
                                       ByVal Impuesto As Integer, _
                                       ByVal Barra As Boolean, _
                                       ByVal Cocina As Boolean, _
                                       ByVal Imagen() As Byte, _
                                       ByVal TipoArticulo As Integer, _
                                       ByVal EnKit As Boolean, _
                                       ByVal Rendimiento As Integer, _
                                       ByVal Temperatura As String, _
                                       ByVal Clasificacion As String, _
                                       ByVal FormatoCompra As Integer) As Integer
        ' idEmpresa is not a parameter; it comes from the tpv_tpvs row whose hddserial matches
        ' this instance.
        Dim cmd As New MySqlCommand("INSERT INTO tpv_articulos_base (idEmpresa, Descripcion, Familia, Impuesto, Barra, Cocina, Imagen, Borrado, TipoArticulo, EnKit, Rendimiento, Temperatura, Clasificacion, FormatoCompra) VALUES ((SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial), ?Descripcion, ?Familia, ?Impuesto, ?Barra, ?Cocina, ?Imagen, 0, ?TipoArticulo, ?EnKit, ?Rendimiento, ?Temperatura, ?Clasificacion, ?FormatoCompra);")
        cmd.Parameters.AddWithValue("?Descripcion", Descripcion)
        cmd.Parameters.AddWithValue("?Familia", Familia)
        cmd.Parameters.AddWithValue("?Impuesto", Impuesto)
        cmd.Parameters.AddWithValue("?TipoArticulo", TipoArticulo)
        cmd.Parameters.AddWithValue("?Barra", Barra)
        cmd.Parameters.AddWithValue("?Cocina", Cocina)
        cmd.Parameters.AddWithValue("?Imagen", Imagen)
        cmd.Parameters.AddWithValue("?EnKit", EnKit)
        ' hddserial is the class member, not an argument, so every call from one instance resolves
        ' the same company.
        cmd.Parameters.AddWithValue("?hddserial", hddserial)
        cmd.Parameters.AddWithValue("?Rendimiento", Rendimiento)
        cmd.Parameters.AddWithValue("?Temperatura", Temperatura)
        cmd.Parameters.AddWithValue("?Clasificacion", Clasificacion)
        cmd.Parameters.AddWithValue("?FormatoCompra", FormatoCompra)
        Dim resultado As Integer = 1
        VoidGenerico(cmd, resultado)
        Return resultado
    End Function

    ''' <summary>
    ''' The first argument goes to idArticulo and the second to idPromocion, even though the SQL
    ''' lists the promotion column first.
    ''' </summary>
    Public Function InsertArticuloPromocion(ByVal Articulo As Integer, ByVal Promocion As Integer) As Integer
        Dim cmd As New MySqlCommand("INSERT INTO tpv_articulos_promocion (idPromocion, idArticulo) VALUES (?Promocion, ?Articulo)")
        cmd.Parameters.AddWithValue("?Articulo", Articulo)
        cmd.Parameters.AddWithValue("?Promocion", Promocion)
        Dim resultado As Integer = 1
        VoidGenerico(cmd, resultado)
        Return resultado
    End Function

    ''' <summary>
    ''' The tax is attached to the terminal's company through the hddserial subquery; Porcentaje is
    ''' stored as the Decimal given.
    ''' </summary>
    Public Sub InsertImpuesto(ByVal Nombre As String, ByVal Porcentaje As Decimal)
        Dim cmd As New MySqlCommand("INSERT INTO tpv_impuestos (NombreImpuesto, Porcentaje, idEmpresa) VALUES (?NombreImpuesto, ?Porcentaje, (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial));")
        cmd.Parameters.AddWithValue("?NombreImpuesto", Nombre)
        cmd.Parameters.AddWithValue("?hddserial", hddserial)
        cmd.Parameters.AddWithValue("?Porcentaje", Porcentaje)
        VoidGenerico(cmd)
    End Sub


    ''' <summary>
    ''' Adds one modifier text for an article; calling it twice with the same pair adds two rows
    ''' unless the table forbids it.
    ''' </summary>
    Public Sub InsertModificador(ByVal Articulo As Integer, ByVal Modificador As String)
        Dim cmd As New MySqlCommand("INSERT INTO tpv_modificadores (idArticulo, Modificador) VALUES (?Articulo, ?Modificador);")
        cmd.Parameters.AddWithValue("?Articulo", Articulo)
        cmd.Parameters.AddWithValue("?Modificador", Modificador)
        VoidGenerico(cmd)

    End Sub

    ''' <summary>
    ''' Creates a company and then NumRestaurantes restaurant rows that belong to it, and returns
    ''' the value used as the company id.
    ''' </summary>
    Public Function InsertEmpresa(ByVal Nombre As String, _
                                  ByVal CIF As String, _
                                  ByVal Direccion As String, _
                                  ByVal CodigoPostal As String, _
                                  ByVal Poblacion As String, _
                                  ByVal Provincia As String, _
                                  ByVal Telefono As String, _
                                  ByVal Email As String, _
                                  ByVal Web As String, _
                                  ByVal NumRestaurantes As Integer, _
                                  ByVal AdminPass As String, _
                                  ByVal FechaRenovacion As DateTime, _
                                  ByVal Version As Integer) As Integer
        ' NumRestaurantes is not a column here; it only controls how many restaurant rows follow.
        Dim cmd As New MySqlCommand("INSERT INTO tpv_empresa (Nombre, CIF, Direccion, CodigoPostal, Poblacion, Provincia, Telefono, Email, Web, AdminPass, FechaRenovacion, Version) VALUES (?Nombre, ?CIF, ?Direccion, ?CodigoPostal, ?Poblacion, ?Provincia, ?Telefono, ?Email, ?Web, ?AdminPass, ?FechaRenovacion, ?Version);")
        cmd.Parameters.AddWithValue("?Nombre", Nombre)
        cmd.Parameters.AddWithValue("?CIF", CIF)
        cmd.Parameters.AddWithValue("?Direccion", Direccion)
        cmd.Parameters.AddWithValue("?CodigoPostal", CodigoPostal)
        cmd.Parameters.AddWithValue("?Poblacion", Poblacion)
        cmd.Parameters.AddWithValue("?Provincia", Provincia)
        cmd.Parameters.AddWithValue("?Telefono", Telefono)
        cmd.Parameters.AddWithValue("?Email", Email)
        cmd.Parameters.AddWithValue("?Web", Web)
        cmd.Parameters.AddWithValue("?AdminPass", AdminPass)
        cmd.Parameters.AddWithValue("?FechaRenovacion", FechaRenovacion)
        cmd.Parameters.AddWithValue("?Version", Version)

        ' The value idReturn holds after VoidGenerico becomes id_empresa for every restaurant
        ' below, so it must be the new company's id for those rows to link to it.
        Dim idReturn As Integer = 1
        VoidGenerico(cmd, idReturn)

        Dim cmdRestaurantes As MySqlCommand = Nothing
        ' With NumRestaurantes 3 the loop writes "Restaurante 1", "Restaurante 2" and "Restaurante
        ' 3". Zero or a negative count writes none.
        If NumRestaurantes > 0 Then
            For setenta As Integer = 1 To NumRestaurantes
                ' Only the loop counter is concatenated into the SQL text; the company id is still
                ' bound as a parameter.
                cmdRestaurantes = New MySqlCommand("INSERT INTO tpv_restaurante (id_empresa, Nombre) VALUES (?idEmpresa, 'Restaurante " & setenta.ToString & "')")
                cmdRestaurantes.Parameters.AddWithValue("?idEmpresa", idReturn)
                ' Each restaurant is a separate VoidGenerico call made after the company insert
                ' has run.
                VoidGenerico(cmdRestaurantes)
            Next
        End If

        Return idReturn

    End Function

    ''' <summary>
    ''' Adds a fully described restaurant for an explicit company id. Comentario is stored in
    ''' ComentarioPie, and Facturas and Tickets are stored in ImpresoraFacturas and
    ''' ImpresoraTickets.
    ''' </summary>
    Public Function InsertRestaurante(ByVal id_empresa As Integer, _
                                      ByVal Nombre As String, _
                                      ByVal Direccion As String, _
                                      ByVal Telefono As String, _
                                      ByVal Poblacion As String, _
                                      ByVal Provincia As String, _
                                      ByVal CodigoPostal As String, _
                                      ByVal Email As String, _
                                      ByVal Horario As String, _
                                      ByVal Comentario As String, _
                                      ByVal Web As String, _
                                      ByVal Facturas As String, _
                                      ByVal Tickets As String, _
                                      ByVal Logotipo() As Byte, _
                                      ByVal CIF As String) As Integer
        Dim cmd As New MySqlCommand("INSERT INTO tpv_restaurante (id_empresa, Nombre, Direccion, Telefono, Poblacion, Provincia, CodigoPostal, Email, Horario, ComentarioPie, Web, ImpresoraFacturas, ImpresoraTickets, Logotipo, CIF) VALUES (?id_empresa, ?Nombre, ?Direccion, ?Telefono, ?Poblacion, ?Provincia, ?CodigoPostal, ?Email, ?Horario, ?Comentario, ?Web, ?Facturas, ?Tickets, ?Logotipo, ?CIF);")
        cmd.Parameters.AddWithValue("?id_empresa", id_empresa)
        cmd.Parameters.AddWithValue("?Nombre", Nombre)
        cmd.Parameters.AddWithValue("?Direccion", Direccion)
        cmd.Parameters.AddWithValue("?Telefono", Telefono)
        cmd.Parameters.AddWithValue("?Poblacion", Poblacion)
        cmd.Parameters.AddWithValue("?Provincia", Provincia)
        cmd.Parameters.AddWithValue("?CodigoPostal", CodigoPostal)
        cmd.Parameters.AddWithValue("?Email", Email)
        cmd.Parameters.AddWithValue("?Horario", Horario)
        cmd.Parameters.AddWithValue("?Comentario", Comentario)
        cmd.Parameters.AddWithValue("?Web", Web)
        cmd.Parameters.AddWithValue("?Facturas", Facturas)
        cmd.Parameters.AddWithValue("?Tickets", Tickets)
        cmd.Parameters.AddWithValue("?Logotipo", Logotipo)
        cmd.Parameters.AddWithValue("?CIF", CIF)
        Dim idReturn As Integer = 1
        VoidGenerico(cmd, idReturn)
        Return idReturn
    End Function

    ''' <summary>
    ''' Adds a coupon for a restaurant. The discounts and the Desde/Hasta bounds arrive as strings,
    ''' so MySQL converts them to the column types. Each weekday flag is stored separately, and
    ''' SerieDesde/SerieHasta bound a numeric series.
    ''' </summary>
    Public Function InsertCupon(ByVal Restaurante As Integer, ByVal Descripcion As String, ByVal DescuentoPorcentaje As String, ByVal DescuentoEuros As String, ByVal Desde As String, ByVal Hasta As String, ByVal Lunes As Boolean, ByVal Martes As Boolean, ByVal Miercoles As Boolean, ByVal Jueves As Boolean, ByVal Viernes As Boolean, ByVal Sabado As Boolean, ByVal Domingo As Boolean, ByVal SerieDesde As Integer, ByVal SerieHasta As Integer) As Integer
        Dim cmd As New MySqlCommand("INSERT INTO tpv_cupones (id_restaurante, Descripcion, DescuentoPorcentaje, DescuentoEuros, Desde, Hasta, Lunes, Martes, Miercoles, Jueves, Viernes, Sabado, Domingo, SerieDesde, SerieHasta) VALUES (?Restaurante, ?Descripcion, ?DescuentoPorcentaje, ?DescuentoEuros, ?Desde, ?Hasta, ?Lunes, ?Martes, ?Miercoles, ?Jueves, ?Viernes, ?Sabado, ?Domingo, ?SerieDesde, ?SerieHasta);")
        cmd.Parameters.AddWithValue("?Restaurante", Restaurante)
        cmd.Parameters.AddWithValue("?Descripcion", Descripcion)
        cmd.Parameters.AddWithValue("?DescuentoPorcentaje", DescuentoPorcentaje)
        cmd.Parameters.AddWithValue("?DescuentoEuros", DescuentoEuros)
        cmd.Parameters.AddWithValue("?Desde", Desde)
        cmd.Parameters.AddWithValue("?Hasta", Hasta)
        cmd.Parameters.AddWithValue("?Lunes", Lunes)
        cmd.Parameters.AddWithValue("?Martes", Martes)
        cmd.Parameters.AddWithValue("?Miercoles", Miercoles)
        cmd.Parameters.AddWithValue("?Jueves", Jueves)
        cmd.Parameters.AddWithValue("?Viernes", Viernes)
        cmd.Parameters.AddWithValue("?Sabado", Sabado)
        cmd.Parameters.AddWithValue("?Domingo", Domingo)
        cmd.Parameters.AddWithValue("?SerieDesde", SerieDesde)
        cmd.Parameters.AddWithValue("?SerieHasta", SerieHasta)
        Dim IdReturn As Integer = 1
        VoidGenerico(cmd, IdReturn)
        Return IdReturn
    End Function

    ''' <summary>
    ''' Adds a card definition with the same restaurant, date-range, weekday and series fields as
    ''' InsertCupon but with no discount values.
    ''' </summary>
    Public Function InsertTarjeta(ByVal Restaurante As Integer, ByVal Nombre As String, ByVal Notas As String, ByVal Desde As String, ByVal Hasta As String, ByVal Lunes As Boolean, ByVal Martes As Boolean, ByVal Miercoles As Boolean, ByVal Jueves As Boolean, ByVal Viernes As Boolean, ByVal Sabado As Boolean, ByVal Domingo As Boolean, ByVal SerieDesde As Integer, ByVal SerieHasta As Integer) As Integer
        Dim cmd As New MySqlCommand("INSERT INTO tpv_tarjetas (id_restaurante, Nombre, Notas, Desde, Hasta, Lunes, Martes, Miercoles, Jueves, Viernes, Sabado, Domingo, SerieDesde, SerieHasta) VALUES (?Restaurante, ?Nombre, ?Notas, ?Desde, ?Hasta, ?Lunes, ?Martes, ?Miercoles, ?Jueves, ?Viernes, ?Sabado, ?Domingo, ?SerieDesde, ?SerieHasta);")
        cmd.Parameters.AddWithValue("?Restaurante", Restaurante)
        cmd.Parameters.AddWithValue("?Nombre", Nombre)
        cmd.Parameters.AddWithValue("?Notas", Notas)
        cmd.Parameters.AddWithValue("?Desde", Desde)
        cmd.Parameters.AddWithValue("?Hasta", Hasta)
        cmd.Parameters.AddWithValue("?Lunes", Lunes)
        cmd.Parameters.AddWithValue("?Martes", Martes)
        cmd.Parameters.AddWithValue("?Miercoles", Miercoles)
        cmd.Parameters.AddWithValue("?Jueves", Jueves)
        cmd.Parameters.AddWithValue("?Viernes", Viernes)
        cmd.Parameters.AddWithValue("?Sabado", Sabado)
        cmd.Parameters.AddWithValue("?Domingo", Domingo)
        cmd.Parameters.AddWithValue("?SerieDesde", SerieDesde)
        cmd.Parameters.AddWithValue("?SerieHasta", SerieHasta)
        Dim IdReturn As Integer = 1
        VoidGenerico(cmd, IdReturn)
        Return IdReturn
    End Function

    ''' <summary>
    ''' Adds a user to the terminal's company through the hddserial subquery; Password and Foto are
    ''' stored exactly as passed.
    ''' </summary>
    Public Function InsertUsuario(ByVal Nombre As String, ByVal Telefono As String, ByVal Password As String, ByVal Foto() As Byte) As Integer
        Dim cmd As New MySqlCommand("INSERT INTO tpv_usuarios (Nombre, id_empresa, Telefono, Password, Foto) VALUES(?Nombre, (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial), ?Telefono, ?Password, ?Foto);")
        cmd.Parameters.AddWithValue("?Nombre", Nombre)
        cmd.Parameters.AddWithValue("?Telefono", Telefono)
        cmd.Parameters.AddWithValue("?Password", Password)
        cmd.Parameters.AddWithValue("?hddserial", hddserial)
        cmd.Parameters.AddWithValue("?Foto", Foto)
        Dim IdReturn As Integer = 1
        VoidGenerico(cmd, IdReturn)
        Return IdReturn

    End Function

    ''' <summary>
    ''' Adds one user-permission pair, so granting several permissions takes one call per
    ''' permission.
    ''' </summary>
    Public Sub InsertPermisosUsuario(ByVal Usuario As Integer, ByVal Permiso As Integer)
        Dim cmd As New MySqlCommand("INSERT INTO tpv_usuarios_permisos(idUsuario, idPermiso) VALUES (?Usuario, ?Permiso);")
        cmd.Parameters.AddWithValue("?Usuario", Usuario)
        cmd.Parameters.AddWithValue("?Permiso", Permiso)
        VoidGenerico(cmd)
    End Sub

    ''' <summary>
    ''' Writes this terminal's tpv_tpvs row keyed by hddserial, the row that the company and
    ''' restaurant subqueries in this class read.
    ''' </summary>
    Public Sub InsertConfig(ByVal idEmpresa As Integer, ByVal idRestaurante As Integer, ByVal Impresora As String, ByVal ImpresoraBarra As String, ByVal ImpresoraCocina As String, ByVal Copias As String, ByVal CopiasBarra As String, ByVal CopiasCocina As String)
        Dim cmd As MySqlCommand
        ' When idRestaurante is zero or negative the column is left out of the insert, so the
        ' table default applies and ?id_restaurante is never bound.
        If idRestaurante > 0 Then
            cmd = New MySqlCommand("INSERT INTO tpv_tpvs (id_empresa, idRestaurante, hddserial, Impresora, ImpresoraBarra, ImpresoraCocina, Copias, CopiasBarra, CopiasCocina) VALUES (?id_empresa, ?id_restaurante, ?hddserial, ?Impresora, ?ImpresoraBarra, ?ImpresoraCocina, ?Copias, ?CopiasBarra, ?CopiasCocina);")
            cmd.Parameters.AddWithValue("?id_restaurante", idRestaurante)
        Else
            cmd = New MySqlCommand("INSERT INTO tpv_tpvs (id_empresa, hddserial, Impresora, ImpresoraBarra, ImpresoraCocina, Copias, CopiasBarra, CopiasCocina) VALUES (?id_empresa, ?hddserial, ?Impresora, ?ImpresoraBarra, ?ImpresoraCocina, ?Copias, ?CopiasBarra, ?CopiasCocina);")
        End If

        ' The parameters shared by both SQL variants are bound after the branch, and only the
        ' restaurant id differs between them.
        cmd.Parameters.AddWithValue("?id_empresa", idEmpresa)
        cmd.Parameters.AddWithValue("?Impresora", Impresora)
        cmd.Parameters.AddWithValue("?ImpresoraBarra", ImpresoraBarra)
        cmd.Parameters.AddWithValue("?ImpresoraCocina", ImpresoraCocina)
        cmd.Parameters.AddWithValue("?Copias", Copias)
        cmd.Parameters.AddWithValue("?CopiasBarra", CopiasBarra)
        cmd.Parameters.AddWithValue("?CopiasCocina", CopiasCocina)
        cmd.Parameters.AddWithValue("?hddserial", hddserial)
        VoidGenerico(cmd)
    End Sub

    ''' <summary>
    ''' Adds a category under Padre and takes the restaurant, not the company, from this terminal's
    ''' tpv_tpvs row. Borrado starts at 0.
    ''' </summary>
    Public Function InsertCategoria(ByVal Nombre As String, ByVal Padre As Integer, ByVal Imagen() As Byte) As Integer
        Dim cmd As New MySqlCommand("INSERT INTO tpv_categorias (Nombre, idPadre, Imagen, Borrado, idRestaurante) VALUES (?Nombre, ?Padre, ?Imagen, 0, (SELECT idRestaurante FROM tpv_tpvs WHERE hddserial = ?hddserial));")
        cmd.Parameters.AddWithValue("?Nombre", Nombre)
        cmd.Parameters.AddWithValue("?Padre", Padre)
        cmd.Parameters.AddWithValue("?Imagen", Imagen)
        cmd.Parameters.AddWithValue("?hddserial", hddserial)
        Dim IdUltimo As Integer = 1
        VoidGenerico(cmd, IdUltimo)
        Return IdUltimo
    End Function

    ''' <summary>
    ''' Follows the same pattern as InsertCategoria but writes to tpv_iconos, again scoped to the
    ''' terminal's restaurant.
    ''' </summary>
    Public Function InsertGaleria(ByVal Nombre As String, ByVal Padre As Integer, ByVal Imagen() As Byte) As Integer
        Dim cmd As New MySqlCommand("INSERT INTO tpv_iconos (Nombre, idPadre, Imagen, Borrado, idRestaurante) VALUES (?Nombre, ?Padre, ?Imagen, 0, (SELECT idRestaurante FROM tpv_tpvs WHERE hddserial = ?hddserial));")
        cmd.Parameters.AddWithValue("?Nombre", Nombre)
        cmd.Parameters.AddWithValue("?Padre", Padre)
        cmd.Parameters.AddWithValue("?Imagen", Imagen)
        cmd.Parameters.AddWithValue("?hddserial", hddserial)
        Dim IdUltimo As Integer = 1
        VoidGenerico(cmd, IdUltimo)
        Return IdUltimo
    End Function

    ''' <summary>
    ''' Makes sure payment method 7 named Domiciliado exists, inserting it with that fixed id when
    ''' it is absent.
    ''' </summary>
    Public Sub InsertIfNotExistsDomiciliado()
        Dim cmdSelect As New MySqlCommand("SELECT COUNT(*) D FROM tpv_formaspago WHERE id = 7 AND Nombre = 'Domiciliado';")
        Dim dt As DataTable = GetGenerico(cmdSelect)
        ' COUNT(*) returns a single row whenever the query runs, so the insert decision rests on
        ' the value in column D.
        If dt.Rows.Count = 1 Then
            If CInt(dt.Rows(0)("D")) = 0 Then
                Dim cmdInsert As New MySqlCommand("INSERT INTO tpv_formaspago (id, Nombre) VALUES (7, 'Domiciliado');")
                VoidGenerico(cmdInsert)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds a permission name only when no row with that name exists, so repeated calls made one
    ''' after another leave a single row.
    ''' </summary>
    Public Sub InsertIfNotExistsPermiso(ByVal Permiso As String)
        ' The count is aliased as Unidades, and that alias is the column read below.
        Dim cmdSelect As New MySqlCommand("SELECT COUNT(*) Unidades FROM tpv_permisos WHERE Nombre = ?Permiso;")
        cmdSelect.Parameters.AddWithValue("?Permiso", Permiso)
        Dim dt As DataTable = GetGenerico(cmdSelect)
        If dt.Rows.Count = 1 Then
            If CInt(dt.Rows(0)("Unidades")) = 0 Then
                Dim cmd As New MySqlCommand("INSERT INTO tpv_permisos (Nombre) VALUES (?Permiso);")
                cmd.Parameters.AddWithValue("?Permiso", Permiso)
                VoidGenerico(cmd)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Links a base article to a restaurant; the caller must pass ids that already exist.
    ''' </summary>
    Public Sub InsertArticuloBaseRestaurante(ByVal Restaurante As Integer, ByVal Articulo As Integer)
        Dim cmd As New MySqlCommand("INSERT INTO tpv_articulos_base_restaurantes (Restaurante, ArticuloBase) VALUES (?Restaurante, ?Articulo);")
        cmd.Parameters.AddWithValue("?Restaurante", Restaurante)
        cmd.Parameters.AddWithValue("?Articulo", Articulo)
        VoidGenerico(cmd)
    End Sub

    ''' <summary>
    ''' Records that one article uses another as an ingredient, with both stored as plain ids.
    ''' </summary>
    Public Sub InsertIngrediente(ByVal Articulo As Integer, ByVal Ingrediente As Integer)
        Dim cmd As New MySqlCommand("INSERT INTO tpv_ingredientes (Articulo, Ingrediente) VALUES (?Articulo, ?Ingrediente);")
        cmd.Parameters.AddWithValue("?Articulo", Articulo)
        cmd.Parameters.AddWithValue("?Ingrediente", Ingrediente)
        VoidGenerico(cmd)
    End Sub

    ''' <summary>
    ''' Adds a supplier to the terminal's company; Persona is stored in the PersonaContacto column.
    ''' </summary>
    Public Sub InsertProveedor(ByVal Nombre As String, _
                               ByVal CIF As String, _
                               ByVal Telefono As String, _
                               ByVal Telefono2 As String, _
                               ByVal Fax As String, _
                               ByVal Direccion As String, _
                               ByVal Localidad As String, _
                               ByVal Provincia As String, _
                               ByVal Pais As String, _
                               ByVal Persona As String, _
                               ByVal Email As String, _
                               ByVal Web As String, _
                               ByVal Observaciones As String)
        Dim cmd As New MySqlCommand("INSERT INTO tpv_proveedores (id_empresa, Nombre, CIF, Telefono, Telefono2, " & _
                                    "Fax, Direccion, Localidad, Provincia, Pais, PersonaContacto, Email, Web, " & _
                                    "Observaciones) VALUES ((SELECT id_empresa FROM tpv_tpvs WHERE hddserial = " & _
                                    "?hddserial), ?Nombre, ?CIF, ?Telefono, ?Telefono2, ?Fax, ?Direccion, ?Localidad, " & _
                                    "?Provincia, ?Pais, ?Persona, ?Email, ?Web, ?Observaciones);")
        ' The hddserial binding feeds the id_empresa subquery at the start of the VALUES list.
        cmd.Parameters.AddWithValue("?hddserial", hddserial)
        cmd.Parameters.AddWithValue("?Nombre", Nombre)
        cmd.Parameters.AddWithValue("?CIF", CIF)
        cmd.Parameters.AddWithValue("?Telefono", Telefono)
        cmd.Parameters.AddWithValue("?Telefono2", Telefono2)
        cmd.Parameters.AddWithValue("?Fax", Fax)
        cmd.Parameters.AddWithValue("?Direccion", Direccion)
        cmd.Parameters.AddWithValue("?Localidad", Localidad)
        cmd.Parameters.AddWithValue("?Provincia", Provincia)
        cmd.Parameters.AddWithValue("?Pais", Pais)
        cmd.Parameters.AddWithValue("?Persona", Persona)
        cmd.Parameters.AddWithValue("?Email", Email)
        cmd.Parameters.AddWithValue("?Web", Web)
        cmd.Parameters.AddWithValue("?Observaciones", Observaciones)
        VoidGenerico(cmd)
    End Sub

    ''' <summary>
    ''' Unlike the supplier insert, the warehouse's restaurant is given explicitly rather than taken
    ''' from tpv_tpvs.
    ''' </summary>
    Public Sub InsertAlmacen(ByVal Nombre As String, ByVal Observaciones As String, ByVal idRestaurante As Integer)
        Dim cmd As New MySqlCommand("INSERT INTO tpv_almacenes (id_restaurante, Nombre, Observaciones) VALUES (?idRestaurante, ?Nombre, ?Observaciones);")
        cmd.Parameters.AddWithValue("?idRestaurante", idRestaurante)
        cmd.Parameters.AddWithValue("?Nombre", Nombre)
        cmd.Parameters.AddWithValue("?Observaciones", Observaciones)
        VoidGenerico(cmd)
    End Sub

    ''' <summary>
    ''' Records one purchase with quantity, format, amount, supplier and warehouse, stamped with the
    ''' current time and attached to the terminal's company.
    ''' </summary>
    Public Sub InsertCompra(ByVal idArticulo As Integer, ByVal Cantidad As Decimal, ByVal idFormato As Integer, ByVal Importe As Decimal, ByVal idProveedor As Integer, ByVal idAlmacen As Integer, ByVal Observaciones As String, ByVal idUsuario As Integer)
        Dim cmd As New MySqlCommand("INSERT INTO tpv_compras (idArticulo, Cantidad, idFormato, Importe, idProveedor, " & _
                                    "idAlmacen, Observaciones, Fecha, idUsuario, idEmpresa) VALUES(?idArticulo, ?Cantidad, " & _
                                    "?idFormato, ?Importe, ?idProveedor, ?idAlmacen, ?Observaciones, ?Fecha, ?idUsuario," & _
                                    " (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial));")
        cmd.Parameters.AddWithValue("?idArticulo", idArticulo)
        cmd.Parameters.AddWithValue("?idUsuario", idUsuario)
        cmd.Parameters.AddWithValue("?Cantidad", Cantidad)
        cmd.Parameters.AddWithValue("?idFormato", idFormato)
        cmd.Parameters.AddWithValue("?Importe", Importe)
        cmd.Parameters.AddWithValue("?idProveedor", idProveedor)
        cmd.Parameters.AddWithValue("?idAlmacen", idAlmacen)
        cmd.Parameters.AddWithValue("?Observaciones", Observaciones)
        ' The timestamp comes from this machine's local clock and is formatted in 24-hour
        ' yyyy-MM-dd HH:mm:ss, so it is not supplied by the caller.
        cmd.Parameters.AddWithValue("?Fecha", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        cmd.Parameters.AddWithValue("?hddserial", hddserial)
        VoidGenerico(cmd)
    End Sub

End Class
