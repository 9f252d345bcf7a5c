' Inserts rows into the MySQL tables behind a till application: stock movements and minimum stock,
' cash sessions and change counts, zones and their tills, menu groups and their members, kit
' ingredients and tickets. Each method builds a parameterised MySqlCommand, binds its values and
' hands it to VoidGenerico. Methods returning an Integer start a variable at 1, pass it to
' VoidGenerico and return whatever it holds afterwards, and InsertZona and InsertGrupoMenu reuse
' that value as the id of the row just inserted. The till is identified everywhere by hddserial,
' which subqueries turn into the till id, the company id or the open session id. InsertSesion
' writes a session without FechaCierre, and InsertCambio and InsertTicket can only resolve a
' session id while such an open session exists for the same hddserial.
Imports MySql.Data.MySqlClient
Imports System
Imports System.Collections.Generic

Partial Public Class clsDB
    ''' <summary>
    ''' Records one stock movement for the till identified by hddserial and returns iResult after
    ''' VoidGenerico. An origin or destination of -1 (or any negative value) means that warehouse is
    ''' absent, and the four SQL variants differ only in which of those columns they fill.
    ''' </summary>
    Public Function InsertStock(ByVal idArticulo As Integer, ByVal idArticuloFormato As Integer, ByVal Cantidad As Decimal, ByVal idFormato As Integer, ByVal idAlmacen As Integer, ByVal Observaciones As String, ByVal idUsuario As Integer, Optional ByVal idAlmacenOrigen As Integer = -1, Optional ByVal idAlmacenDestino As Integer = -1, Optional ByVal Movimiento As String = "", Optional ByVal Elaboracion As Date = Nothing, Optional ByVal Caducidad As Date = Nothing, Optional ByVal Lote As String = "", Optional ByVal EsLocal As Boolean = False, Optional ByVal Pedido As Integer = 0) As Integer
        ' Starts as Nothing, but every branch below assigns one of the four INSERT texts, so a
        ' command always exists before the shared parameters are bound.
        Dim cteCreate As MySqlCommand = Nothing

        Dim flgTraspaso As Integer
        ' The test is "> -1", so warehouse 0 counts as present and only negatives mean absent.
        ' Example: origin 3 and destination 5 give flgTraspaso 1; origin 3 and destination -1 give
        ' 0 and lead to the origin-only variant. VB's And evaluates both sides, which has no side
        ' effect here.
        If idAlmacenDestino > -1 And idAlmacenOrigen > -1 Then
            flgTraspaso = 1
        Else
            flgTraspaso = 0
        End If

        ' flgTraspaso is an Integer, and the If treats any nonzero value as True.
        If flgTraspaso Then
            ' Only the transfer branch supplies a default movement text; the other variants store
            ' Movimiento exactly as passed, including the empty string.
            If String.IsNullOrEmpty(Movimiento) Then Movimiento = "Traspaso"

            ' The transfer variant fills both warehouse columns and Pedido but has no Local
            ' column, so EsLocal is bound yet unused in this case. idEmpresa is looked up from
            ' tpv_tpvs by hddserial; when no till row matches, that subquery yields NULL.
            cteCreate = New MySqlCommand("INSERT INTO tpv_stock (idUsuario, idArticuloBase, idArticuloFormato, idAlmacen, idFormato, Cantidad, Observaciones, Fecha, idEmpresa, idAlmacenOrigen, idAlmacenDestino, Movimiento, Pedido, Elaboracion, Caducidad, Lote) VALUES(?idUsuario, ?idArticulo, ?idArticuloFormato, ?idAlmacen, ?idFormato, ?Cantidad, ?Observaciones, ?Fecha, (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial), ?idAlmacenOrigen, ?idAlmacenDestino, ?Movimiento, ?Pedido, ?Elaboracion, ?Caducidad, ?Lote);")

            ' Only the parameters specific to this variant are bound inside the branch; the common
            ' ones follow after it.
            cteCreate.Parameters.AddWithValue("?idAlmacenOrigen", idAlmacenOrigen)
            cteCreate.Parameters.AddWithValue("?idAlmacenDestino", idAlmacenDestino)
        Else
            ' An origin without a destination takes this variant, which records idAlmacenOrigen
            ' and leaves idAlmacenDestino out of the column list.
            If idAlmacenOrigen > -1 Then
                cteCreate = New MySqlCommand("INSERT INTO tpv_stock (idUsuario, idArticuloBase, idArticuloFormato, idAlmacen, idFormato, Cantidad, Observaciones, Fecha, idEmpresa, Movimiento, Elaboracion, Caducidad, Lote, Local, Pedido, idAlmacenOrigen) VALUES(?idUsuario, ?idArticulo, ?idArticuloFormato, ?idAlmacen, ?idFormato, ?Cantidad, ?Observaciones, ?Fecha, (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial), ?Movimiento, ?Elaboracion, ?Caducidad, ?Lote, ?Local, ?Pedido, ?idAlmacenOrigen);")

                cteCreate.Parameters.AddWithValue("?idAlmacenOrigen", idAlmacenOrigen)
            ElseIf idAlmacenDestino > -1 Then
                ' A destination without an origin takes this variant, the mirror of the one above.
                cteCreate = New MySqlCommand("INSERT INTO tpv_stock (idUsuario, idArticuloBase, idArticuloFormato, idAlmacen, idFormato, Cantidad, Observaciones, Fecha, idEmpresa, Movimiento, Elaboracion, Caducidad, Lote, Local, Pedido, idAlmacenDestino) VALUES(?idUsuario, ?idArticulo, ?idArticuloFormato, ?idAlmacen, ?idFormato, ?Cantidad, ?Observaciones, ?Fecha, (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial), ?Movimiento, ?Elaboracion, ?Caducidad, ?Lote, ?Local, ?Pedido, ?idAlmacenDestino);")

                cteCreate.Parameters.AddWithValue("?idAlmacenDestino", idAlmacenDestino)
            Else
                ' With neither warehouse present, both warehouse columns are omitted and only
                ' idAlmacen locates the movement.
                cteCreate = New MySqlCommand("INSERT INTO tpv_stock (idUsuario, idArticuloBase, idArticuloFormato, idAlmacen, idFormato, Cantidad, Observaciones, Fecha, idEmpresa, Movimiento, Elaboracion, Caducidad, Lote, Local, Pedido) VALUES(?idUsuario, ?idArticulo, ?idArticuloFormato, ?idAlmacen, ?idFormato, ?Cantidad, ?Observaciones, ?Fecha, (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial), ?Movimiento, ?Elaboracion, ?Caducidad, ?Lote, ?Local, ?Pedido);")
            End If
        End If

        ' These parameters are shared by all four variants. The ones a variant does not name in
        ' its SQL are simply not referenced by it.
        cteCreate.Parameters.AddWithValue("?idUsuario", idUsuario)
        cteCreate.Parameters.AddWithValue("?idArticulo", idArticulo)
        cteCreate.Parameters.AddWithValue("?idArticuloFormato", idArticuloFormato)
        cteCreate.Parameters.AddWithValue("?idAlmacen", idAlmacen)
        cteCreate.Parameters.AddWithValue("?idFormato", idFormato)
        cteCreate.Parameters.AddWithValue("?Cantidad", Cantidad)
        cteCreate.Parameters.AddWithValue("?Observaciones", Observaciones)
        cteCreate.Parameters.AddWithValue("?Movimiento", Movimiento)
        ' Fecha is the local clock formatted as text in MySQL's datetime layout, so the stored
        ' time is that of the machine running this code.
        cteCreate.Parameters.AddWithValue("?Fecha", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        cteCreate.Parameters.AddWithValue("?hddserial", hddserial)
        ' Elaboracion and Caducidad default to Nothing, which for Date means 1 January of year 1,
        ' and that value is bound unchanged when the caller omits them.
        cteCreate.Parameters.AddWithValue("?Elaboracion", Elaboracion)
        cteCreate.Parameters.AddWithValue("?Caducidad", Caducidad)
        cteCreate.Parameters.AddWithValue("?Lote", Lote)
        cteCreate.Parameters.AddWithValue("?Local", EsLocal)
        cteCreate.Parameters.AddWithValue("?Pedido", Pedido)

        ' iResult starts at 1 and is returned after VoidGenerico with whatever value that call
        ' leaves in it.
        Dim iResult As Integer = 1

        VoidGenerico(cteCreate, iResult)

        Return iResult
    End Function
    Public Sub InsertStockMinimo(ByVal idArticulo As Integer, ByVal idArticuloFormato As Integer, ByVal Cantidad As Decimal, ByVal idFormato As Integer, ByVal idAlmacen As Integer)
        ' Deleting by article, article format and warehouse before inserting makes repeated calls
        ' replace the minimum instead of adding rows; idFormato is not part of the match, so an
        ' existing row for the same three keys but another format is replaced as well.
        Dim cteDelete As New MySqlCommand("DELETE FROM tpv_stock_minimo WHERE idArticuloBase = ?idArticuloBase AND idArticuloFormato = ?idArticuloFormato AND idAlmacen = ?idAlmacen;")

        cteDelete.Parameters.AddWithValue("?idArticuloBase", idArticulo)
        cteDelete.Parameters.AddWithValue("?idArticuloFormato", idArticuloFormato)
        cteDelete.Parameters.AddWithValue("?idAlmacen", idAlmacen)


        ' 0 is passed here and for the insert below because no id is needed from either statement.
        VoidGenerico(cteDelete, 0)

        Dim cteCreate As New MySqlCommand("INSERT INTO tpv_stock_minimo (idArticuloBase, idArticuloFormato, idAlmacen, idFormato, Stock) VALUES(?idArticulo, ?idArticuloFormato, ?idAlmacen, ?idFormato, ?Cantidad);")

        cteCreate.Parameters.AddWithValue("?idArticulo", idArticulo)
        cteCreate.Parameters.AddWithValue("?idArticuloFormato", idArticuloFormato)
        cteCreate.Parameters.AddWithValue("?idAlmacen", idAlmacen)
        cteCreate.Parameters.AddWithValue("?idFormato", idFormato)
        cteCreate.Parameters.AddWithValue("?Cantidad", Cantidad)

        VoidGenerico(cteCreate, 0)
    End Sub
    Public Sub InsertSesion(ByVal i01 As String, ByVal i02 As String, ByVal i05 As String, ByVal i010 As String, ByVal i020 As String, ByVal i050 As String, ByVal i1 As String, ByVal i2 As String, ByVal i5 As String, ByVal i10 As String, ByVal i20 As String, ByVal i50 As String, ByVal i100 As String, ByVal i200 As String, ByVal i500 As String, ByVal Incidencias As String)
        ' idTPV is resolved from hddserial by subquery, and FechaCierre is not written, which
        ' leaves the session open for the lookups in InsertCambio and InsertTicket.
        Dim cteCreate As New MySqlCommand("INSERT INTO tpv_sesiones (idTPV, idUsuario, FechaApertura, Incidencias, c1, c2, c5, c10, c20, c50, e1, e2, e5, e10, e20, e50, e100, e200, e500, hddserial) VALUES((SELECT id FROM tpv_tpvs WHERE hddserial = ?hddserial), ?idUsuario, ?FechaApertura, ?Incidencias, ?c1, ?c2, ?c5, ?c10, ?c20, ?c50, ?e1, ?e2, ?e5, ?e10, ?e20, ?e50, ?e100, ?e200, ?e500, ?hddserial);")

        ' The user comes from UsuarioLogueado.ID rather than from a parameter, so the session
        ' belongs to whoever is logged in when this runs.
        cteCreate.Parameters.AddWithValue("?idUsuario", UsuarioLogueado.ID)
        cteCreate.Parameters.AddWithValue("?FechaApertura", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        cteCreate.Parameters.AddWithValue("?Incidencias", Incidencias)
        cteCreate.Parameters.AddWithValue("?hddserial", hddserial)
        ' Each denomination string maps to one column, i01 to c1, i02 to c2, i05 to c5 and so on,
        ' and i1 to e1 through i500 to e500. Null or empty text binds 0; any other text goes
        ' through CType to Decimal, which uses the current culture and throws if the text is not a
        ' number, before anything is inserted. Example: i05 = "3" binds c5 = 3, and i50 = "" binds
        ' e50 = 0.
        If Not String.IsNullOrEmpty(i01) Then
            cteCreate.Parameters.AddWithValue("?c1", CType(i01, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?c1", 0)
        End If
        If Not String.IsNullOrEmpty(i02) Then
            cteCreate.Parameters.AddWithValue("?c2", CType(i02, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?c2", 0)
        End If
        If Not String.IsNullOrEmpty(i05) Then
            cteCreate.Parameters.AddWithValue("?c5", CType(i05, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?c5", 0)
        End If
        If Not String.IsNullOrEmpty(i010) Then
            cteCreate.Parameters.AddWithValue("?c10", CType(i010, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?c10", 0)
        End If
        If Not String.IsNullOrEmpty(i020) Then
            cteCreate.Parameters.AddWithValue("?c20", CType(i020, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?c20", 0)
        End If
        If Not String.IsNullOrEmpty(i050) Then
            cteCreate.Parameters.AddWithValue("?c50", CType(i050, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?c50", 0)
        End If
        If Not String.IsNullOrEmpty(i1) Then
            cteCreate.Parameters.AddWithValue("?e1", CType(i1, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?e1", 0)
        End If
        If Not String.IsNullOrEmpty(i2) Then
            cteCreate.Parameters.AddWithValue("?e2", CType(i2, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?e2", 0)
        End If
        If Not String.IsNullOrEmpty(i5) Then
            cteCreate.Parameters.AddWithValue("?e5", CType(i5, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?e5", 0)
        End If
        If Not String.IsNullOrEmpty(i10) Then
            cteCreate.Parameters.AddWithValue("?e10", CType(i10, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?e10", 0)
        End If
        If Not String.IsNullOrEmpty(i20) Then
            cteCreate.Parameters.AddWithValue("?e20", CType(i20, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?e20", 0)
        End If
        If Not String.IsNullOrEmpty(i50) Then
            cteCreate.Parameters.AddWithValue("?e50", CType(i50, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?e50", 0)
        End If
        If Not String.IsNullOrEmpty(i100) Then
            cteCreate.Parameters.AddWithValue("?e100", CType(i100, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?e100", 0)
        End If
        If Not String.IsNullOrEmpty(i200) Then
            cteCreate.Parameters.AddWithValue("?e200", CType(i200, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?e200", 0)
        End If
        If Not String.IsNullOrEmpty(i500) Then
            cteCreate.Parameters.AddWithValue("?e500", CType(i500, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?e500", 0)
        End If

        ' Runs only after all fifteen denomination parameters are bound, so a failed conversion
        ' above prevents the insert entirely.
        VoidGenerico(cteCreate, 0)
    End Sub
    Public Sub InsertCambio(ByVal i01 As String, ByVal i02 As String, ByVal i05 As String, ByVal i010 As String, ByVal i020 As String, ByVal i050 As String, ByVal i1 As String, ByVal i2 As String, ByVal i5 As String, ByVal i10 As String, ByVal i20 As String, ByVal i50 As String, ByVal i100 As String, ByVal i200 As String, ByVal i500 As String, ByVal Incidencias As String)
        ' La selección de la sesion para la inserción del cambio solo puede ser llevada a cabo con (la siguiente sentencia)
        ' select S.id FROM tpv_sesiones S INNER JOIN tpv_tpvs C ON S.idTPV = C.id WHERE C.hddserial = ?hddserial AND FechaCierre IS NULL
        ' por lo que si no hay una única sesión activa para un determinado TPV, el Insert fallará por Not Null, tal y como debe ser
        Dim cteCreate As New MySqlCommand("INSERT INTO tpv_cambio (idSesion, idTPV, idUsuario, Fecha, Incidencias, c1, c2, c5, c10, c20, c50, e1, e2, e5, e10, e20, e50, e100, e200, e500, hddserial) VALUES((select S.id FROM tpv_sesiones S INNER JOIN tpv_tpvs C ON S.idTPV = C.id WHERE C.hddserial = ?hddserial AND FechaCierre IS NULL), (SELECT id FROM tpv_tpvs WHERE hddserial = ?hddserial), ?idUsuario, ?FechaApertura, ?Incidencias, ?c1, ?c2, ?c5, ?c10, ?c20, ?c50, ?e1, ?e2, ?e5, ?e10, ?e20, ?e50, ?e100, ?e200, ?e500, ?hddserial);")

        ' ?hddserial appears three times in the SQL, once in each subquery and once as a column
        ' value, and this single binding serves all of them.
        cteCreate.Parameters.AddWithValue("?hddserial", hddserial)
        cteCreate.Parameters.AddWithValue("?idUsuario", UsuarioLogueado.ID)
        ' Despite its name, ?FechaApertura fills the Fecha column of tpv_cambio with the current
        ' local time.
        cteCreate.Parameters.AddWithValue("?FechaApertura", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        cteCreate.Parameters.AddWithValue("?Incidencias", Incidencias)
        ' Denominations are converted exactly as in InsertSesion: null or empty becomes 0, other
        ' text must parse as Decimal or the call throws before the insert.
        If Not String.IsNullOrEmpty(i01) Then
            cteCreate.Parameters.AddWithValue("?c1", CType(i01, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?c1", 0)
        End If
        If Not String.IsNullOrEmpty(i02) Then
            cteCreate.Parameters.AddWithValue("?c2", CType(i02, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?c2", 0)
        End If
        If Not String.IsNullOrEmpty(i05) Then
            cteCreate.Parameters.AddWithValue("?c5", CType(i05, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?c5", 0)
        End If
        If Not String.IsNullOrEmpty(i010) Then
            cteCreate.Parameters.AddWithValue("?c10", CType(i010, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?c10", 0)
        End If
        If Not String.IsNullOrEmpty(i020) Then
            cteCreate.Parameters.AddWithValue("?c20", CType(i020, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?c20", 0)
        End If
        If Not String.IsNullOrEmpty(i050) Then
            cteCreate.Parameters.AddWithValue("?c50", CType(i050, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?c50", 0)
        End If
        If Not String.IsNullOrEmpty(i1) Then
            cteCreate.Parameters.AddWithValue("?e1", CType(i1, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?e1", 0)
        End If
        If Not String.IsNullOrEmpty(i2) Then
            cteCreate.Parameters.AddWithValue("?e2", CType(i2, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?e2", 0)
        End If
        If Not String.IsNullOrEmpty(i5) Then
            cteCreate.Parameters.AddWithValue("?e5", CType(i5, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?e5", 0)
        End If
        If Not String.IsNullOrEmpty(i10) Then
            cteCreate.Parameters.AddWithValue("?e10", CType(i10, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?e10", 0)
        End If
        If Not String.IsNullOrEmpty(i20) Then
            cteCreate.Parameters.AddWithValue("?e20", CType(i20, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?e20", 0)
        End If
        If Not String.IsNullOrEmpty(i50) Then
            cteCreate.Parameters.AddWithValue("?e50", CType(i50, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?e50", 0)
        End If
        If Not String.IsNullOrEmpty(i100) Then
            cteCreate.Parameters.AddWithValue("?e100", CType(i100, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?e100", 0)
        End If
        If Not String.IsNullOrEmpty(i200) Then
            cteCreate.Parameters.AddWithValue("?e200", CType(i200, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?e200", 0)
        End If
        If Not String.IsNullOrEmpty(i500) Then
            cteCreate.Parameters.AddWithValue("?e500", CType(i500, Decimal))
        Else
            cteCreate.Parameters.AddWithValue("?e500", 0)
        End If

        ' The idSesion subquery is evaluated by the server during this insert, so whether the row
        ' is accepted depends on the sessions present at that moment.
        VoidGenerico(cteCreate, 0)
    End Sub
    Public Function InsertZona(ByVal iRestaurante As Integer, ByVal iNombre As String, ByVal iTarifa As Integer, ByVal iTPVs As List(Of ComboItem), ByVal Canon As Boolean) As Integer
        ' Canon is bound as a Boolean and the zone's id is not supplied, so the new id comes from
        ' the table itself.
        Dim cteCreate As New MySqlCommand("INSERT INTO tpv_zonas (id_restaurante, Nombre, idTarifa, Canon) VALUES (?id_restaurante, ?Nombre, ?idTarifa, ?Canon);")

        cteCreate.Parameters.AddWithValue("?id_restaurante", iRestaurante)
        cteCreate.Parameters.AddWithValue("?Nombre", iNombre)
        cteCreate.Parameters.AddWithValue("?idTarifa", iTarifa)
        cteCreate.Parameters.AddWithValue("?Canon", Canon)

        ' The value left in iResult by VoidGenerico is used below as idZona, so the links depend
        ' on it holding the new zone's id.
        Dim iResult As Integer = 1

        VoidGenerico(cteCreate, iResult)

        ' iTPVs must not be Nothing or the loop throws after the zone is already inserted; an
        ' empty list leaves the zone with no linked tills.
        For Each tpv As ComboItem In iTPVs
            ' Each till gets its own command and its own VoidGenerico call, one link row per
            ' ComboItem, with duplicates in the list inserted twice.
            Dim cteTPV As New MySqlCommand("INSERT INTO tpv_zonas_tpvs (idZona, idTPV) VALUES (?idZona, ?idTPV);")

            ' Every link row takes the zone id from the earlier insert, and only the id of each
            ' ComboItem is read.
            cteTPV.Parameters.AddWithValue("?idZona", iResult)
            cteTPV.Parameters.AddWithValue("?idTPV", tpv.id)

            VoidGenerico(cteTPV, 0)
        Next

        Return iResult
    End Function
    Public Sub InsertTPVUsuario(ByVal usuario As Integer, ByVal tpv As Integer)
        ' Adds one user-to-till link; nothing here checks whether the same pair already exists.
        Dim cteCreate As New MySqlCommand("INSERT INTO tpv_usuarios_tpv (idUsuario, idTPV) VALUES (?usuario, ?tpv);")

        cteCreate.Parameters.AddWithValue("?usuario", usuario)
        cteCreate.Parameters.AddWithValue("?tpv", tpv)

        VoidGenerico(cteCreate, 0)
    End Sub
    Public Function InsertGrupoMenu(ByVal Articulo As Integer) As Integer
        ' The group is created with only its article, and the name is set afterwards because it is
        ' built from the id assigned by this insert.
        Dim cteCreate As New MySqlCommand("INSERT INTO tpv_grupos_menu (id_articulo) VALUES (?Articulo);")

        cteCreate.Parameters.AddWithValue("?Articulo", Articulo)

        Dim iResult As Integer = 1

        VoidGenerico(cteCreate, iResult)

        ' The name is derived from the id itself, so a group with id 42 ends up named "Grupo 42".
        Dim cteName As New MySqlCommand("UPDATE tpv_grupos_menu SET NombreGrupo = CONCAT('Grupo ', id) WHERE id = ?id;")

        cteName.Parameters.AddWithValue("?id", iResult)

        VoidGenerico(cteName, 0)

        ' The returned id is the one the rename used, so callers get the same value that appears
        ' in NombreGrupo.
        Return iResult
    End Function
    Public Sub InsertArticuloEnGrupo(ByVal Grupo As Integer, ByVal Articulo As Integer)
        ' Groups collect articles and categories in the same table; this variant fills idArticulo
        ' and leaves idCategoria out.
        Dim cteCreate As New MySqlCommand("INSERT INTO tpv_grupos_menu_articulos (idGrupo, idArticulo) VALUES (?Grupo, ?Articulo);")

        cteCreate.Parameters.AddWithValue("?Grupo", Grupo)
        cteCreate.Parameters.AddWithValue("?Articulo", Articulo)

        VoidGenerico(cteCreate, 0)
    End Sub
    Public Sub InsertCategoriaEnGrupo(ByVal Grupo As Integer, ByVal Categoria As Integer)
        ' Counterpart of InsertArticuloEnGrupo that fills idCategoria instead of idArticulo in
        ' tpv_grupos_menu_articulos.
        Dim cteCreate As New MySqlCommand("INSERT INTO tpv_grupos_menu_articulos (idGrupo, idCategoria) VALUES (?Grupo, ?Categoria);")

        cteCreate.Parameters.AddWithValue("?Grupo", Grupo)
        cteCreate.Parameters.AddWithValue("?Categoria", Categoria)

        VoidGenerico(cteCreate, 0)
    End Sub
    Public Function InsertIngredienteKit(ByVal Articulo As Integer, ByVal Ingrediente As Integer, ByVal IngredienteFormato As Integer, ByVal Cantidad As Integer, ByVal Formato As Integer, ByVal Tipo As Integer, ByVal CosteAdicional As Decimal) As Integer
        ' Cantidad is an Integer here, unlike the Decimal quantities used for stock, so only whole
        ' quantities can be stored per ingredient.
        Dim cteCreate As New MySqlCommand("INSERT INTO tpv_ingredientes_kit (idArticulo, idIngrediente, idIngredienteFormato, Cantidad, idFormato, idTipoIngrediente, CosteAdicional) VALUES (?Articulo, ?Ingrediente, ?IngredienteFormato, ?Cantidad, ?Formato, ?Tipo, ?CosteAdicional);")

        cteCreate.Parameters.AddWithValue("?Articulo", Articulo)
        cteCreate.Parameters.AddWithValue("?Ingrediente", Ingrediente)
        cteCreate.Parameters.AddWithValue("?IngredienteFormato", IngredienteFormato)
        cteCreate.Parameters.AddWithValue("?Cantidad", Cantidad)
        cteCreate.Parameters.AddWithValue("?Formato", Formato)
        cteCreate.Parameters.AddWithValue("?Tipo", Tipo)
        cteCreate.Parameters.AddWithValue("?CosteAdicional", CosteAdicional)

        Dim iResult As Integer = 1

        ' The returned value is whatever VoidGenerico leaves in iResult, following the same
        ' pattern as the other inserts that return an id.
        VoidGenerico(cteCreate, iResult)

        Return iResult
    End Function
    Public Function InsertTicket(ByVal Restaurante As Integer, ByVal Mesa As String, ByVal Zona As Integer) As Integer
        '##########################################################################################################################################################################################################################################
        ' Mediante la siguiente SELECT una sentencia no permite insertar tickets si el TPV en cuestión NO tiene una sesión asociada o  si esta, está marcada como cerrada.
        ' select S.id FROM tpv_sesiones S INNER JOIN tpv_tpvs C ON S.idTPV = C.id WHERE C.hddserial = ?hddserial AND FechaCierre IS NULL
        '##########################################################################################################################################################################################################################################
        Dim cteCreate As MySqlCommand = Nothing
        ' Four SQL texts cover the combinations of table present or absent and zone present or
        ' absent. Example: Mesa = "" and Zona = 0 choose the variant without both Mesa and idZona;
        ' Mesa set and Zona = 7 choose the variant with both.
        If String.IsNullOrEmpty(Mesa) Then
            ' Only a positive Zona is written; 0 or a negative value leaves idZona out of the
            ' insert.
            If Zona > 0 Then
                cteCreate = New MySqlCommand("INSERT INTO tpv_tickets (idSesion, Fecha, idUsuario, Usuario, idRestaurante, idZona, Canon, Bloqueado, ImporteBase, ImpuestosIncluidos) VALUES ((select S.id FROM tpv_sesiones S INNER JOIN tpv_tpvs C ON S.idTPV = C.id WHERE C.hddserial = ?hddserial AND FechaCierre IS NULL), ?Fecha, ?Usuario, ?Nombre, ?Restaurante, ?Zona, ?Canon, ?Bloqueado, ?ImportePreDescuentos, ?ImpuestosIncluidos);")
            Else
                cteCreate = New MySqlCommand("INSERT INTO tpv_tickets (idSesion, Fecha, idUsuario, Usuario, idRestaurante, Canon, Bloqueado, ImporteBase, ImpuestosIncluidos) VALUES ((select S.id FROM tpv_sesiones S INNER JOIN tpv_tpvs C ON S.idTPV = C.id WHERE C.hddserial = ?hddserial AND FechaCierre IS NULL), ?Fecha, ?Usuario, ?Nombre, ?Restaurante, ?Canon, ?Bloqueado, ?ImportePreDescuentos, ?ImpuestosIncluidos);")
            End If
        Else
            If Zona > 0 Then
                cteCreate = New MySqlCommand("INSERT INTO tpv_tickets (idSesion, Fecha, idUsuario, Usuario, Mesa, idRestaurante, idZona, Canon, Bloqueado, ImporteBase, ImpuestosIncluidos) VALUES ((select S.id FROM tpv_sesiones S INNER JOIN tpv_tpvs C ON S.idTPV = C.id WHERE C.hddserial = ?hddserial AND FechaCierre IS NULL), ?Fecha, ?Usuario, ?Nombre, ?Mesa, ?Restaurante, ?Zona, ?Canon, ?Bloqueado, ?ImportePreDescuentos, ?ImpuestosIncluidos);")
            Else
                cteCreate = New MySqlCommand("INSERT INTO tpv_tickets (idSesion, Fecha, idUsuario, Usuario, Mesa, idRestaurante, Canon, Bloqueado, ImporteBase, ImpuestosIncluidos) VALUES ((select S.id FROM tpv_sesiones S INNER JOIN tpv_tpvs C ON S.idTPV = C.id WHERE C.hddserial = ?hddserial AND FechaCierre IS NULL), ?Fecha, ?Usuario, ?Nombre, ?Mesa, ?Restaurante, ?Canon, ?Bloqueado, ?ImportePreDescuentos, ?ImpuestosIncluidos);")
            End If

            ' Mesa is matched against GUID in tpv_planos_detalle and that entry's Estado is set to
            ' 1; this update is executed before the ticket insert itself runs.
            Dim cteMesa As New MySqlCommand("UPDATE tpv_planos_detalle SET Estado = 1 WHERE GUID = ?Mesa")

            cteMesa.Parameters.AddWithValue("?Mesa", Mesa)

            VoidGenerico(cteMesa, 0)
        End If

        ' ?Mesa and ?Zona are bound in every case, even for variants whose SQL does not reference
        ' them.
        cteCreate.Parameters.AddWithValue("?Fecha", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        cteCreate.Parameters.AddWithValue("?Usuario", UsuarioLogueado.ID)
        cteCreate.Parameters.AddWithValue("?Nombre", UsuarioLogueado.Nombre)
        cteCreate.Parameters.AddWithValue("?Mesa", Mesa)
        cteCreate.Parameters.AddWithValue("?Restaurante", Restaurante)
        cteCreate.Parameters.AddWithValue("?Zona", Zona)
        ' A new ticket always starts with Canon 0, not locked and a base amount of 0, whatever the
        ' zone's own Canon setting is.
        cteCreate.Parameters.AddWithValue("?Canon", 0)
        cteCreate.Parameters.AddWithValue("?Bloqueado", False)
        cteCreate.Parameters.AddWithValue("?ImportePreDescuentos", 0)
        cteCreate.Parameters.AddWithValue("?hddserial", hddserial)
        ' ImpuestosIncluidos is copied from Config at creation time, so later changes to that
        ' setting do not affect tickets already created.
        cteCreate.Parameters.AddWithValue("?ImpuestosIncluidos", Config.ImpuestosIncluidos)

        Dim iResult As Integer = 1

        ' The idSesion subquery only finds a session whose FechaCierre is NULL for this hddserial,
        ' so the result depends on InsertSesion having opened one for this till.
        VoidGenerico(cteCreate, iResult)

        Return iResult
    End Function
End Class
