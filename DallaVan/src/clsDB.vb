' Reads the point-of-sale database over MySQL and returns each result as a DataTable, mostly
' limited to the terminal identified by modGlobal.hddserial. Each public method builds a
' parameterised MySqlCommand and passes it to GetGenerico, which opens the shared ConexionLocal,
' fills a DataSet and returns its first table, or Nothing when no table was filled. VoidGenerico
' is the matching path for statements that return no rows. Most queries find the current
' restaurant or company through the tpv_tpvs row whose hddserial matches, so a serial with no row
' there makes those comparisons against NULL and returns no rows. GetCategoriasGrupoMenu and
' GetArticulosGrupoMenu share the synthetic category id 999999.
Imports MySql
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Configuration

Partial Public Class clsDB
    ''' <summary>
    ''' Applied as CommandTimeout to every command run through GetGenerico and VoidGenerico, so it
    ''' is counted in seconds.
    ''' </summary>
    Private DBTimeout As Integer = 500 ' Timeout de MySQL
    Public Event DBError As DBErrorEventHandler
    ''' <summary>
    ''' A single connection object is shared by every query method in this class, and both helpers
    ''' wrap it in a Using block that disposes it when the block ends.
    ''' </summary>
    Private ConexionLocal As MySqlConnection


    Public Sub New()
        ' Reads the "default" entry from the application's connection strings; if that entry is
        ' missing, ConnectionStrings returns Nothing and ToString throws, so construction fails.
        ConexionLocal = New MySqlConnection(ConfigurationManager.ConnectionStrings("default").ToString())


    End Sub

    ''' <summary>
    ''' Central read path: attaches the shared connection and timeout to a command built by the
    ''' caller, fills a DataSet through a data adapter and hands back the first table.
    ''' </summary>
    Private Function GetGenerico(ByVal Command As MySqlCommand) As DataTable
        Dim ds As New DataSet("dsResult")
        Try

            Using ConexionLocal

                ConexionLocal.Open()

                Command.CommandTimeout = DBTimeout
                Command.Connection = ConexionLocal
                Dim da As New MySqlDataAdapter(Command)
                ' A query that runs but matches nothing still adds a table with zero rows, so
                ' callers can tell an empty result from a failed one.
                da.Fill(ds)

                ' Explicit close on the success path only; if Open or Fill throws, the Using block
                ' still disposes the connection before the Catch runs.
                ConexionLocal.Close()

            End Using

        Catch ex As Exception
            defaultErrorHandling(ex)
        End Try

        ' No table means the fill never produced a result set, for example after an exception, and
        ' callers then receive Nothing rather than an empty table.
        If ds.Tables.Count > 0 Then
            GetGenerico = ds.Tables(0) ' Si hay resultado se envía el objeto
        Else
            GetGenerico = Nothing
        End If
    End Function

    ''' <summary>
    ''' Write path for statements without a result set; last_id doubles as a request flag, so a
    ''' caller passes a variable set to 1 to get the new row's id back, while the default of 0
    ''' leaves it untouched.
    ''' </summary>
    Private Sub VoidGenerico(ByVal Command As MySqlCommand, Optional ByRef last_id As Integer = Nothing)
        Try

            Using ConexionLocal
                ConexionLocal.Open()

                Command.CommandTimeout = DBTimeout
                Command.Connection = ConexionLocal
                Command.ExecuteNonQuery()

                ' Example: a variable holding 1 passed to an INSERT comes back holding the
                ' generated key, such as 57; any other incoming value is never overwritten.
                If (last_id = 1) Then last_id = Command.LastInsertedId

                ConexionLocal.Close()
            End Using
        Catch ex As Exception
            defaultErrorHandling(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Padre = 0 asks for top-level categories, those with idPadre below 1 or NULL; any other value
    ''' returns the direct children of that category, both limited to undeleted rows of the
    ''' terminal's restaurant and sorted by name.
    ''' </summary>
    Public Function GetCategorias(Optional ByVal Padre As Integer = 0) As DataTable
        Dim dt As DataTable
        Dim cmd As MySqlCommand = Nothing
        If Padre = 0 Then
            cmd = New MySqlCommand("SELECT id, Nombre, idPadre, Imagen FROM tpv_categorias WHERE (idPadre < 1 OR idPadre IS NULL) AND Borrado = 0 AND idRestaurante = (SELECT idRestaurante FROM tpv_tpvs WHERE hddserial = ?hddserial) Order by Nombre")
        Else
            cmd = New MySqlCommand("SELECT id, Nombre, idPadre, Imagen FROM tpv_categorias WHERE idPadre = ?Padre AND Borrado = 0 AND idRestaurante = (SELECT idRestaurante FROM tpv_tpvs WHERE hddserial = ?hddserial) Order by Nombre")
            cmd.Parameters.AddWithValue("?Padre", Padre)
        End If

        cmd.Parameters.AddWithValue("?hddserial", modGlobal.hddserial)
        dt = GetGenerico(cmd)
        Return dt
    End Function

    Public Function GetCategoriasListado() As DataTable
        Dim dt As DataTable
        Dim cmd As MySqlCommand = Nothing
        ' Builds a breadcrumb up to three levels deep from the parent and grandparent self-joins,
        ' e.g. grandparent Bebidas, parent Vinos and category Tintos give "Bebidas > Vinos >
        ' Tintos"; ORDER BY 2 sorts on that built path so children list under their ancestors.
        cmd = New MySqlCommand("SELECT S0.id, CASE WHEN S2.Nombre IS NOT NULL THEN CONCAT(S2.Nombre, ' > ', S1.Nombre, ' > ', S0.Nombre) ELSE CASE WHEN S1.Nombre IS NOT NULL THEN CONCAT(S1.Nombre, ' > ', S0.Nombre) ELSE S0.Nombre END END Nombre, S0.idPadre, S0.Imagen, S1.Nombre Padre, S2.Nombre Abuelo FROM tpv_categorias S0 LEFT JOIN tpv_categorias S1 ON S0.idPadre = S1.id LEFT JOIN tpv_categorias S2 ON S1.idPadre = S2.id WHERE S0.Borrado = 0 AND S0.idRestaurante = (SELECT idRestaurante FROM tpv_tpvs WHERE hddserial = ?hddserial) ORDER BY 2;")


        cmd.Parameters.AddWithValue("?hddserial", modGlobal.hddserial)
        dt = GetGenerico(cmd)
        Return dt
    End Function

    ''' <summary>
    ''' At top level the result starts with a synthetic "Productos Sueltos" entry, id 999999, whose
    ''' image comes from icon 1, followed by the categories linked to the menu group; with a Padre,
    ''' only that category's children in the restaurant are listed, without the group filter.
    ''' </summary>
    Public Function GetCategoriasGrupoMenu(ByVal idGrupoMenu As Integer, Optional ByVal Padre As Integer = 0) As DataTable
        Dim dt As DataTable
        Dim cmd As MySqlCommand = Nothing
        If Padre = 0 Then
            ' The constant Orden column of 1 for the synthetic row and 2 for the others keeps the
            ' synthetic entry first before sorting by name; SubCategorias counts undeleted
            ' children in the view so the caller can tell whether a category has further levels.
            cmd = New MySqlCommand("SELECT 999999 id, 'Productos Sueltos' Nombre, 0 idPadre, (SELECT Imagen FROM tpv_iconos WHERE id = 1) Imagen, 0 SubCategorias, 1 Orden UNION ALL SELECT C.id, C.Nombre, C.idPadre, C.Imagen, COALESCE(Subs.SubCategorias, 0) SubCategorias, 2 Orden FROM (SELECT DISTINCT * FROM _vw_categorias_con_productos) C LEFT JOIN ( SELECT idPadre, COUNT(*) SubCategorias FROM _vw_categorias_con_productos WHERE Borrado = 0 GROUP BY idPadre) Subs ON C.id = Subs.idPadre WHERE C.Borrado = 0 AND C.idRestaurante = (SELECT idRestaurante FROM tpv_tpvs WHERE hddserial = ?hddserial) AND C.id IN (SELECT A.idCategoria FROM tpv_grupos_menu G INNER JOIN tpv_grupos_menu_articulos A ON G.id = A.idGrupo INNER JOIN tpv_categorias C ON A.idCategoria = C.id WHERE G.id = ?GrupoMenu) Order by Orden, Nombre")
            cmd.Parameters.AddWithValue("?GrupoMenu", idGrupoMenu)

        Else
            cmd = New mySqlCommand("SELECT C.id, C.Nombre, C.idPadre, C.Imagen, COALESCE(Subs.SubCategorias, 0) SubCategorias FROM (SELECT DISTINCT * FROM _vw_categorias_con_productos) C LEFT JOIN ( SELECT idPadre, COUNT(*) SubCategorias FROM _vw_categorias_con_productos WHERE Borrado = 0 GROUP BY idPadre) Subs ON C.id = Subs.idPadre WHERE C.idPadre = ?Padre AND C.Borrado = 0 AND C.idRestaurante = (SELECT idRestaurante FROM tpv_tpvs WHERE hddserial = ?hddserial) Order by C.Nombre")
            cmd.Parameters.AddWithValue("?Padre", Padre)
        End If

        cmd.Parameters.AddWithValue("?hddserial", modGlobal.hddserial)
        dt = GetGenerico(cmd)
        Return dt
    End Function

    ''' <summary>
    ''' Returns the articles to show for one category of a menu group, with their four rate columns,
    ''' tax percentage and kitchen or bar flags.
    ''' </summary>
    Public Function GetArticulosGrupoMenu(ByVal idGrupoMenu As Integer, ByVal id_categoria As Integer) As DataTable
        Dim dt As DataTable
        Dim cmd As MySqlCommand = Nothing

        ' The synthetic id 999999 from GetCategoriasGrupoMenu is folded into 0, so both mean the
        ' articles attached directly to the menu group.
        If id_categoria = 999999 Then id_categoria = 0

        If id_categoria = 0 Then
            ' Group branch: only articles listed in tpv_grupos_menu_articulos for this group,
            ' undeleted in both article tables and with a non-empty DescripcionTPV.
            cmd = New MySqlCommand("SELECT A.id, A.DescripcionTPV, B.Familia, A.Foto, Tarifa1, Tarifa2, Tarifa3, Tarifa4, A.id_articulo, A.Referencia, A.Descripcion, A.Unidades, A.Formato, A.Rendimiento, I.Porcentaje Impuesto, I.NombreImpuesto, B.TipoArticulo, B.Barra, B.Cocina FROM tpv_articulos A INNER JOIN tpv_articulos_base B ON A.id_articulo = B.id INNER JOIN tpv_impuestos I ON B.Impuesto = I.id WHERE A.DescripcionTPV <> '' AND A.Borrado = 0 AND B.Borrado = 0 AND A.id IN (SELECT A.idArticulo FROM tpv_grupos_menu G LEFT JOIN tpv_grupos_menu_articulos A ON G.id = A.idGrupo LEFT JOIN tpv_articulos AR ON A.idArticulo = AR.id WHERE G.id = ?idGrupoMenu AND AR.Borrado = 0)")
            cmd.Parameters.AddWithValue("?idGrupoMenu", idGrupoMenu)
        Else
            ' Category branch: filters by the base article's Familia and does not consult the menu
            ' group at all.
            cmd = New MySqlCommand("SELECT A.id, A.DescripcionTPV, B.Familia, A.Foto, Tarifa1, Tarifa2, Tarifa3, Tarifa4, A.id_articulo, A.Referencia, A.Descripcion, A.Unidades, A.Formato, A.Rendimiento, I.Porcentaje Impuesto, I.NombreImpuesto, B.TipoArticulo, B.Barra, B.Cocina FROM tpv_articulos A INNER JOIN tpv_articulos_base B ON A.id_articulo = B.id INNER JOIN tpv_impuestos I ON B.Impuesto = I.id WHERE A.DescripcionTPV <> '' AND B.Familia = ?id_categoria AND A.Borrado = 0 AND B.Borrado = 0")
            cmd.Parameters.AddWithValue("?id_categoria", id_categoria)
        End If

        dt = GetGenerico(cmd)
        Return dt
    End Function

    ''' <summary>
    ''' Same shape as the non-synthetic part of GetCategoriasGrupoMenu, but without the menu-group
    ''' filter: Padre = 0 gives top-level categories from the view, otherwise the children of Padre,
    ''' each with its SubCategorias count.
    ''' </summary>
    Public Function GetCategoriasConProductos(Optional ByVal Padre As Integer = 0) As DataTable
        Dim dt As DataTable
        Dim cmd As MySqlCommand = Nothing
        If Padre = 0 Then
            cmd = New MySqlCommand("SELECT C.id, C.Nombre, C.idPadre, C.Imagen, COALESCE(Subs.SubCategorias, 0) SubCategorias FROM (SELECT DISTINCT * FROM _vw_categorias_con_productos) C LEFT JOIN ( SELECT idPadre, COUNT(*) SubCategorias FROM _vw_categorias_con_productos WHERE Borrado = 0 GROUP BY idPadre) Subs ON C.id = Subs.idPadre WHERE (C.idPadre < 1 OR C.idPadre IS NULL) AND C.Borrado = 0 AND C.idRestaurante = (SELECT idRestaurante FROM tpv_tpvs WHERE hddserial = ?hddserial) Order by C.Nombre")

        Else
            cmd = New mySqlCommand("SELECT C.id, C.Nombre, C.idPadre, C.Imagen, COALESCE(Subs.SubCategorias, 0) SubCategorias FROM (SELECT DISTINCT * FROM _vw_categorias_con_productos) C LEFT JOIN ( SELECT idPadre, COUNT(*) SubCategorias FROM _vw_categorias_con_productos WHERE Borrado = 0 GROUP BY idPadre) Subs ON C.id = Subs.idPadre WHERE C.idPadre = ?Padre AND C.Borrado = 0 AND C.idRestaurante = (SELECT idRestaurante FROM tpv_tpvs WHERE hddserial = ?hddserial) Order by C.Nombre")
            cmd.Parameters.AddWithValue("?Padre", Padre)
        End If

        cmd.Parameters.AddWithValue("?hddserial", modGlobal.hddserial)
        dt = GetGenerico(cmd)
        Return dt
    End Function

    ''' <summary>
    ''' Icon galleries follow the same parent rule as categories; rows with idRestaurante = 0 are
    ''' shared and appear for every restaurant beside its own, ordered by id rather than name.
    ''' </summary>
    Public Function GetGalerias(Optional ByVal Padre As Integer = 0) As DataTable
        Dim dt As DataTable
        Dim cmd As MySqlCommand = Nothing
        If Padre = 0 Then
            cmd = New MySqlCommand("SELECT id, Nombre, idPadre, Imagen, idRestaurante FROM tpv_iconos WHERE (idPadre < 1 OR idPadre IS NULL) AND Borrado = 0 AND (idRestaurante = 0 OR idRestaurante = (SELECT idRestaurante FROM tpv_tpvs WHERE hddserial = ?hddserial)) Order by id")
        Else
            cmd = New MySqlCommand("SELECT id, Nombre, idPadre, Imagen, idRestaurante FROM tpv_iconos WHERE idPadre = ?Padre AND Borrado = 0 AND (idRestaurante = 0 OR idRestaurante = (SELECT idRestaurante FROM tpv_tpvs WHERE hddserial = ?hddserial)) Order by id")
            cmd.Parameters.AddWithValue("?Padre", Padre)
        End If

        cmd.Parameters.AddWithValue("?hddserial", modGlobal.hddserial)
        dt = GetGenerico(cmd)
        Return dt
    End Function

    Public Function GetCategoriasConTodas() As DataTable
        Dim dt As DataTable
        Dim cmd As MySqlCommand = Nothing

        ' Rows with a NULL idRestaurante are returned for every terminal alongside those of the
        ' current restaurant.
        cmd = New MySqlCommand("SELECT * FROM _vw_familias_con_todos WHERE (idRestaurante IS NULL OR idRestaurante = (SELECT idRestaurante FROM tpv_tpvs WHERE hddserial = ?hddserial));")
        cmd.Parameters.AddWithValue("?hddserial", modGlobal.hddserial)

        dt = GetGenerico(cmd)
        Return dt
    End Function

    ''' <summary>
    ''' Returns at most one row for the given id, whether or not it is marked deleted, with
    ''' SubCategorias counting its undeleted children, or 0 when it has none.
    ''' </summary>
    Public Function GetCategoria(ByVal id As Integer) As DataTable
        Dim dt As DataTable
        Dim cmd As MySqlCommand = Nothing

        cmd = New MySqlCommand("SELECT C.*, COALESCE(Subs.SubCategorias,0) SubCategorias FROM tpv_categorias C LEFT JOIN (SELECT  idPadre, COUNT(*) SubCategorias FROM tpv_categorias WHERE Borrado = 0 GROUP BY idPadre) Subs ON C.id = Subs.idPadre WHERE C.id = ?id")
        cmd.Parameters.AddWithValue("?id", id)
        dt = GetGenerico(cmd)
        Return dt
    End Function


    Public Function GetGaleria(ByVal id As Integer) As DataTable
        Dim dt As DataTable
        Dim cmd As MySqlCommand = Nothing

        cmd = New MySqlCommand("SELECT * FROM tpv_iconos WHERE id = ?id")
        cmd.Parameters.AddWithValue("?id", id)
        dt = GetGenerico(cmd)
        Return dt
    End Function

    ''' <summary>
    ''' Returns 0 when the lookup failed (Nothing) or when the serial does not match exactly one
    ''' terminal row, so callers must treat 0 as "no restaurant".
    ''' </summary>
    Public Function GetRestauranteActual() As Integer
        Dim dt As DataTable
        Dim cmd As MySqlCommand = Nothing

        cmd = New MySqlCommand("SELECT idRestaurante FROM tpv_tpvs WHERE hddserial = ?hddserial")
        cmd.Parameters.AddWithValue("?hddserial", modGlobal.hddserial)
        dt = GetGenerico(cmd)
        If dt IsNot Nothing AndAlso dt.Rows.Count = 1 Then
            Return CInt(dt.Rows(0).Item("idRestaurante"))
        Else
            Return 0
        End If

    End Function


    ''' <summary>
    ''' Lists undeleted articles whose Padre column equals the given id.
    ''' </summary>
    Public Function GetHijos(ByVal Padre As Long) As DataTable
        Dim dt As DataTable
        Dim cmd As mySqlCommand = Nothing

        cmd = New mySqlCommand("SELECT id, Nombre, Padre, Imagen, Precio, Stock FROM tpv_articulos WHERE Padre = ?Padre AND Borrado = 0")
        cmd.Parameters.AddWithValue("?Padre", Padre)
        dt = GetGenerico(cmd)
        Return dt
    End Function


    ''' <summary>
    ''' Taxes of the company that owns this terminal, with NombreCompuesto showing name and
    ''' percentage, e.g. a tax named IVA becomes "IVA (" plus the stored percentage as text plus
    ''' "%)", ordered by name.
    ''' </summary>
    Public Function GetImpuestos() As DataTable
        Dim dt As DataTable
        Dim cmd As mySqlCommand = Nothing

        cmd = New mySqlCommand("SELECT I.*, CONCAT(I.NombreImpuesto, ' (', CAST(I.Porcentaje AS CHAR), '%)') NombreCompuesto FROM tpv_impuestos I INNER JOIN tpv_tpvs C ON I.idEmpresa = C.id_empresa WHERE C.hddserial = ?hddserial AND I.Borrado = 0 ORDER BY I.NombreImpuesto ASC")
        cmd.Parameters.AddWithValue("?hddserial", modGlobal.hddserial)
        dt = GetGenerico(cmd)
        Return dt
    End Function

    Public Function GetImpuestosIncluidos() As DataTable
        Dim dt As DataTable
        Dim cmd As mySqlCommand = Nothing

        ' Reads the ImpuestosIncluidos setting of the company the terminal belongs to; the table
        ' has no row if the serial is unknown.
        cmd = New mySqlCommand("SELECT ImpuestosIncluidos FROM tpv_empresa I INNER JOIN tpv_tpvs C ON I.id = C.id_empresa WHERE C.hddserial = ?hddserial")
        cmd.Parameters.AddWithValue("?hddserial", modGlobal.hddserial)
        dt = GetGenerico(cmd)
        Return dt
    End Function

    Public Function GetTiposArticulo() As DataTable
        Dim dt As DataTable
        Dim cmd As mySqlCommand = Nothing

        cmd = New mySqlCommand("SELECT id, Tipo, Descripcion FROM tpv_articulos_tipos;")
        dt = GetGenerico(cmd)
        Return dt
    End Function

    Public Function GetFactura(ByVal idFactura As Integer) As DataTable
        Dim dt As DataTable
        Dim cmd As New mySqlCommand("SELECT * FROM tpv_facturas WHERE id = ?id")
        cmd.Parameters.AddWithValue("?id", idFactura)
        dt = GetGenerico(cmd)
        Return dt
    End Function

    ''' <summary>
    ''' Reads the _vw_tipos_de_articulo view instead of the tpv_articulos_tipos table used by the
    ''' parameterless overload.
    ''' </summary>
    Public Function GetTiposArticulo(ByVal ConTodos As Boolean) As DataTable
        Dim dt As DataTable
        Dim cmd As mySqlCommand = Nothing

        cmd = New mySqlCommand("SELECT * FROM _vw_tipos_de_articulo")
        dt = GetGenerico(cmd)
        Return dt
    End Function

    Public Function GetFormasPago() As DataTable
        Dim dt As DataTable
        Dim cmd As mySqlCommand = Nothing

        ' Lists every payment method with Activa set to 1 when the terminal's company has it
        ' enabled and 0 otherwise; e.g. a method with no enabled company link still appears, with
        ' Activa 0.
        cmd = New mySqlCommand("SELECT F.id, F.Nombre, CASE WHEN X.id IS NULL THEN 0 ELSE 1 END Activa FROM tpv_formaspago F LEFT JOIN ( SELECT F.id, F.Nombre FROM tpv_formaspago F INNER JOIN tpv_formaspago_empresa FE ON F.id = FE.idFormaPago INNER JOIN tpv_tpvs C ON FE.idEmpresa = C.id_empresa WHERE C.hddserial = ?hddserial AND FE.Activa = 1) X ON F.id = X.id")
        cmd.Parameters.AddWithValue("?hddserial", modGlobal.hddserial)
        dt = GetGenerico(cmd)
        Return dt
    End Function
    ''' <summary>
    ''' Daily sales totals between two days for the terminal's configured company, built as SQL text
    ''' with one optional filter per argument.
    ''' </summary>
    Public Function GetVentas(ByVal Restaurante As Integer, ByVal TPV As String, FormaPago As Integer, ByVal Usuario As Integer, Zona As Integer, Articulo As Integer, Familia As Integer, Cliente As Integer, ByVal Desde As Date, ByVal Hasta As Date) As DataTable
        Dim dt As DataTable
        Dim cmd As mySqlCommand
        Dim Query As String


        Query = "SELECT DATE_FORMAT(C.Fecha,'%d/%m/%Y') Fecha, "
        If FormaPago > 0 Then
            ' With a payment method filter, balance and points applied are taken off the total.
            ' For example, charges of 50 with SaldoGastado 10 and MibelorAplicado 5 give 35. A
            ' row where either column is NULL adds nothing to the second SUM.
            Query = Query & "SUM(C.ImporteModificado)-SUM(SaldoGastado+MibelorAplicado) Ventas, "
        Else
            Query = Query & "SUM(C.ImporteModificado) Ventas, "
        End If
        ' Grouping is on the dd/mm/yyyy text, which would sort day first, so FechaOrden carries
        ' the real date for ordering: by text, day 02 of one month would come after day 01 of a
        ' later month.
        Query = Query & "CAST(C.Fecha AS DATE) FechaOrden "
        Query = Query & "FROM tpv_cobros C INNER JOIN tpv_tickets T ON C.idTicket = T.id INNER JOIN tpv_tpvs TP ON C.hddserial = TP.hddserial LEFT JOIN tpv_clientes CL ON T.idCliente = CL.id WHERE C.Anulado = 0 AND TP.id_empresa = ?idEmpresa"

        ' Each numeric filter is added only when its value is above 0, so 0 means no filter on
        ' that column.
        If Restaurante > 0 Then Query = Query & " AND T.idRestaurante = ?idRestaurante"
        If Zona > 0 Then Query = Query & " AND T.idZona = ?idZona"
        If Usuario > 0 Then Query = Query & " AND C.idUsuario = ?idUsuario"
        If FormaPago > 0 Then Query = Query & " AND C.FormaPago = ?FormaPago"

        ' Cliente 1 keeps members (TipoSocio above 0) and 2 keeps non-members, including tickets
        ' with no client row through the LEFT JOIN; any other value adds no condition.
        Select Case Cliente
            Case 1 ' Socios
                Query = Query & " AND CL.TipoSocio > 0"
            Case 2 ' No Socios
                Query = Query & " AND (CL.TipoSocio = 0 OR CL.TipoSocio IS NULL)"
        End Select

        ' An empty or Nothing TPV means all terminals of the company.
        If String.IsNullOrEmpty(TPV) = False Then Query = Query & " AND C.hddserial = ?TPV"

        Query = Query & " AND C.Fecha BETWEEN ?Desde AND ?Hasta"
        Query = Query & " GROUP BY DATE_FORMAT(C.Fecha,'%d/%m/%Y')"

        Query = Query & " ORDER BY FechaOrden DESC"

        cmd = New mySqlCommand(Query)
        ' Every parameter is supplied whatever filters were appended, so the command text alone
        ' decides which ones are used.
        cmd.Parameters.AddWithValue("?idRestaurante", Restaurante)
        cmd.Parameters.AddWithValue("?idZona", Zona)
        cmd.Parameters.AddWithValue("?idUsuario", Usuario)
        cmd.Parameters.AddWithValue("?FormaPago", FormaPago)
        If Cliente = -1 Then Cliente = 0
        cmd.Parameters.AddWithValue("?Cliente", Cliente)

        cmd.Parameters.AddWithValue("?TPV", TPV)
        ' Times are fixed to the start of Desde and the end of Hasta, so both days are included in
        ' full; the same day in both covers that entire day.
        cmd.Parameters.AddWithValue("?Desde", Desde.ToString("yyyy-MM-dd 00:00:00"))
        cmd.Parameters.AddWithValue("?Hasta", Hasta.ToString("yyyy-MM-dd 23:59:59"))
        ' The company comes from modGlobal.Config rather than the hddserial lookup used by the
        ' other methods.
        cmd.Parameters.AddWithValue("?idEmpresa", modGlobal.Config.IdEmpresa)

        dt = GetGenerico(cmd)
        Return dt
    End Function


    Public Function GetFormasPagoActivas() As DataTable
        Dim dt As DataTable
        Dim cmd As mySqlCommand = Nothing

        ' Only the methods enabled for the terminal's company, ordered by id, without the Activa
        ' flag returned by GetFormasPago.
        cmd = New mySqlCommand("SELECT F.id, F.Nombre FROM tpv_formaspago F INNER JOIN tpv_formaspago_empresa FE ON F.id = FE.idFormaPago INNER JOIN tpv_tpvs C ON FE.idEmpresa = C.id_empresa WHERE C.hddserial = ?hddserial AND FE.Activa = 1 ORDER BY F.id ASC")
        cmd.Parameters.AddWithValue("?hddserial", modGlobal.hddserial)
        dt = GetGenerico(cmd)
        Return dt
    End Function
    Public Function GetModificadores(ByVal Articulo As Integer) As DataTable
        Dim dt As DataTable
        Dim cmd As MySqlCommand = Nothing
        ' Returns every modifier row for the article, with no Borrado filter.
        cmd = New MySqlCommand("SELECT * FROM tpv_modificadores WHERE idArticulo = ?Articulo")
        cmd.Parameters.AddWithValue("?Articulo", Articulo)
        dt = GetGenerico(cmd)
        Return dt
    End Function
    Public Function GetEmpresa() As DataTable
        Dim dt As DataTable
        ' Finds the company through the terminal's serial; the count of its restaurants is named
        ' Restaurantes here and defaults to 0.
        Dim cmd As MySqlCommand = New MySqlCommand("SELECT E.*, COALESCE(X.Restaurantes,0) Restaurantes FROM tpv_empresa E LEFT JOIN (SELECT id_empresa, COUNT(*) Restaurantes FROM tpv_restaurante GROUP BY id_empresa) X ON E.id = X.id_empresa WHERE E.id = (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial)")
        cmd.Parameters.AddWithValue("?hddserial", modGlobal.hddserial)
        dt = GetGenerico(cmd)
        Return dt
    End Function

    Public Function GetEmpresa(ByVal idEmpresa As Integer) As DataTable
        Dim dt As DataTable
        ' The same company query by id, but the count column is named NumRestaurantes, so callers
        ' reading it must use the name of the overload they call.
        Dim cmd As New MySqlCommand("SELECT E.*, COALESCE(X.Restaurantes,0) NumRestaurantes FROM tpv_empresa E LEFT JOIN (SELECT id_empresa, COUNT(*) Restaurantes FROM tpv_restaurante GROUP BY id_empresa) X ON E.id = X.id_empresa WHERE E.id = ?idEmpresa")
        cmd.Parameters.AddWithValue("?idEmpresa", idEmpresa)
        dt = GetGenerico(cmd)
        Return dt
    End Function

    Public Function GetEmpresas() As DataTable
        Dim dt As DataTable
        ' Lists every company, with no filter by terminal; the backquoted aliases contain spaces
        ' so the columns can be shown directly, and the general administrator column reads 'Sí'
        ' whenever AdminPass is not NULL.
        Dim cmd As New MySqlCommand("SELECT E.id, E.Nombre, E.CIF, E.Direccion, E.CodigoPostal, E.Poblacion, E.Provincia, E.Telefono, E.Email, E.Web, CASE WHEN E.AdminPass IS NULL THEN 'No' ELSE 'Sí' END `Tiene administrador general`, COALESCE(R.NumRestaurantes,0) `Numero de restaurantes`, E.AdminPass, E.FechaRenovacion, E.Version FROM tpv_empresa E LEFT JOIN ( SELECT id_Empresa, COUNT(*) NumRestaurantes FROM tpv_restaurante GROUP BY id_Empresa ) R ON E.id = R.id_Empresa;")
        dt = GetGenerico(cmd)
        Return dt
    End Function

    Public Function GetCupones(id As Integer) As DataTable
        Dim dt As DataTable
        ' Coupons and cards below are fetched either by restaurant (id_restaurante) or by their
        ' own id, depending on the method.
        Dim cmd As New MySqlCommand("SELECT * FROM tpv_cupones WHERE id_restaurante = ?ID")
        cmd.Parameters.AddWithValue("?ID", id)
        dt = GetGenerico(cmd)
        Return dt
    End Function

    Public Function GetTarjetas(id As Integer) As DataTable
        Dim dt As DataTable
        Dim cmd As New MySqlCommand("SELECT * FROM tpv_tarjetas WHERE id_restaurante = ?ID")
        cmd.Parameters.AddWithValue("?ID", id)
        dt = GetGenerico(cmd)
        Return dt
    End Function

    Public Function GetCupon(id As Integer) As DataTable
        Dim dt As DataTable
        Dim cmd As New MySqlCommand("SELECT * FROM tpv_cupones WHERE id = ?ID")
        cmd.Parameters.AddWithValue("?ID", id)
        dt = GetGenerico(cmd)
        Return dt
    End Function

    Public Function GetTarjeta(id As Integer) As DataTable
        Dim dt As DataTable
        Dim cmd As New MySqlCommand("SELECT * FROM tpv_tarjetas WHERE id = ?ID")
        cmd.Parameters.AddWithValue("?ID", id)
        dt = GetGenerico(cmd)
        Return dt
    End Function

    Public Function GetRestaurantes() As DataTable
        Dim dt As DataTable
        ' All restaurants of the company that owns this terminal.
        Dim cmd As New MySqlCommand("SELECT DISTINCT R.id, R.id_empresa, R.Nombre, R.Direccion, R.CodigoPostal, R.Poblacion, R.Provincia, R.ComentarioPie, R.Telefono, R.Email, R.Web, R.Horario, R.Logotipo, R.ImpresoraFacturas, R.ImpresoraTickets FROM tpv_restaurante R WHERE R.id_empresa = (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial);")
        cmd.Parameters.AddWithValue("?hddserial", modGlobal.hddserial)
        dt = GetGenerico(cmd)
        Return dt
    End Function

    Public Function GetComprasOFormatos(idArticuloBase As Integer) As DataTable
        Dim dt As DataTable
        ' The LIMIT applies to the whole UNION, so at most one row comes back: a row means the
        ' base article is referenced by a purchase or by a sales format, and an empty table means
        ' neither exists.
        Dim cmd As New MySqlCommand("SELECT id FROM tpv_compras WHERE idArticulo = ?idArticuloBase UNION ALL SELECT id FROM tpv_articulos WHERE id_articulo = ?idArticuloBase LIMIT 0,1;")
        cmd.Parameters.AddWithValue("?idArticuloBase", idArticuloBase)
        dt = GetGenerico(cmd)
        Return dt
    End Function

    Public Function GetRestaurantes(idEmpresa As Integer) As DataTable
        Dim dt As DataTable
        ' Restaurants of the given company, each with the number of terminals linked to it, or 0
        ' when it has none.
        Dim cmd As New MySqlCommand("SELECT DISTINCT R.id, R.id_empresa, R.Nombre, R.Direccion, R.CodigoPostal, R.Poblacion, R.Provincia, R.ComentarioPie, R.Telefono, R.Email, R.Web, R.Horario, R.Logotipo, R.ImpresoraFacturas, R.ImpresoraTickets, COALESCE(X.TPVs, 0) TPVs FROM tpv_restaurante R LEFT JOIN (SELECT COUNT(*) TPVs, idRestaurante FROM tpv_tpvs GROUP BY idRestaurante) X ON R.id = X.idRestaurante WHERE R.id_empresa = ?idEmpresa;")
        cmd.Parameters.AddWithValue("?idEmpresa", idEmpresa)
        dt = GetGenerico(cmd)
        Return dt
    End Function

    Public Function GetRestaurantesParaArticulo(idArticulo As Integer) As DataTable
        Dim dt As DataTable
        ' The inner join keeps only restaurants linked to the base article in
        ' tpv_articulos_base_restaurantes.
        Dim cmd As New MySqlCommand("SELECT DISTINCT R.id, R.id_empresa, R.Nombre, R.Direccion, R.CodigoPostal, R.Poblacion, R.Provincia, R.ComentarioPie, R.Telefono, R.Email, R.Web, R.Horario, R.Logotipo, R.ImpresoraFacturas, R.ImpresoraTickets, COALESCE(X.TPVs, 0) TPVs FROM tpv_restaurante R LEFT JOIN (SELECT COUNT(*) TPVs, idRestaurante FROM tpv_tpvs GROUP BY idRestaurante) X ON R.id = X.idRestaurante INNER JOIN tpv_articulos_base_restaurantes AR ON R.id = AR.Restaurante WHERE AR.ArticuloBase = ?idArticulo;")
        cmd.Parameters.AddWithValue("?idArticulo", idArticulo)
        dt = GetGenerico(cmd)
        Return dt
    End Function

    Public Function GetFacturas(idCliente As Integer) As DataTable
        Dim dt As DataTable
        ' Numero is the prefix followed by the id padded to ten digits, e.g. prefix A and id 42
        ' give "A0000000042"; idCliente 0 lists invoices for all clients, and the inner joins drop
        ' invoices whose ticket has no zone or charge and repeat one for each charge row of its
        ' ticket.
        Dim cmd As New MySqlCommand("SELECT F.id, F.Fecha, CONCAT(Prefijo, LPAD(F.id, 10, '0')) Numero, F.idTicket Ticket, F.Cliente, F.Proveedor Establecimiento, Z.Nombre Zona, C.ImporteModificado Importe FROM tpv_facturas F INNER JOIN tpv_tickets T ON F.idTicket = T.id INNER JOIN tpv_zonas Z ON T.idZona = Z.id INNER JOIN tpv_cobros C ON F.idTicket = C.idTicket WHERE (F.idCliente = ?idCliente OR ?idCliente = 0) ORDER BY F.Fecha DESC, F.Prefijo DESC, F.Numero Desc")
        cmd.Parameters.AddWithValue("?idCliente", idCliente)
        dt = GetGenerico(cmd)
        Return dt
    End Function

    Public Function GetRestaurantesArticuloBase(articulo As Integer) As DataTable
        Dim dt As DataTable
        ' Every restaurant of the terminal's company is returned; ArticuloBase holds the article
        ' id where the restaurant is linked to it and NULL otherwise, so the caller can mark which
        ' ones apply.
        Dim cmd As New MySqlCommand("SELECT DISTINCT ABR.ArticuloBase, R.* FROM tpv_restaurante R LEFT JOIN tpv_articulos_base_restaurantes ABR ON R.id = ABR.Restaurante AND ABR.ArticuloBase = ?articulo WHERE R.id_empresa = (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial)")
        cmd.Parameters.AddWithValue("?hddserial", modGlobal.hddserial)
        cmd.Parameters.AddWithValue("?articulo", articulo)
        dt = GetGenerico(cmd)
        Return dt
    End Function

End Class
