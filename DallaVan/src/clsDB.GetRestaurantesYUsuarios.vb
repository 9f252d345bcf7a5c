' Reads the point-of-sale database: restaurants, terminals, zones, floor plans, warehouses, rates,
' tickets, clients, users, permissions and cash sessions, each returned as a DataTable. Every
' method follows the same path: it builds a MySqlCommand from fixed SQL, binds its inputs with
' AddWithValue, and passes the command to GetGenerico, which runs it and returns the table. Many
' queries share no inputs but the class's hddserial value, read at call time and matched against
' tpv_tpvs.hddserial, which limits rows to the company of that terminal. GetZonasEmpresa scopes by
' Config.IdEmpresa instead, and no method writes any state that another method reads.
Partial Public Class clsDB


    Public Function GetRestaurante(id_Restaurante As Integer) As DataTable
        ' Each count comes from its own grouped subquery joined with LEFT JOIN, and COALESCE turns
        ' a missing group into 0. A restaurant with 2 terminals and no PDAs returns TPVs=2 and
        ' PDAs=0 instead of NULL. The terminal count is joined through tpv_restaurante, so it
        ' counts only terminals whose idRestaurante matches an existing restaurant.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT" & vbTab & "T.*, COALESCE(TPV.TPVs, 0) TPVs, COALESCE(Zona.Zonas, 0) Zonas, COALESCE(PDA.PDAs, 0) PDAs, COALESCE(Periferico.Perifericos, 0) Perifericos FROM tpv_restaurante T LEFT JOIN ( SELECT COUNT(*) TPVs, R.id id_restaurante FROM tpv_tpvs C INNER JOIN tpv_restaurante R ON C.idRestaurante = R.id GROUP BY R.id ) TPV ON T.id = TPV.id_restaurante LEFT JOIN ( SELECT COUNT(*) Zonas, id_restaurante FROM tpv_zonas GROUP BY id_restaurante ) Zona ON T.id = Zona.id_restaurante LEFT JOIN ( SELECT COUNT(*) PDAs, id_restaurante FROM tpv_pdas GROUP BY id_restaurante ) PDA ON T.id = PDA.id_restaurante LEFT JOIN ( SELECT COUNT(*) Perifericos, id_restaurante FROM tpv_perifericos GROUP BY id_restaurante ) Periferico ON T.id = Periferico.id_restaurante WHERE T.id = ?ID;")
        myCMD.Parameters.AddWithValue("?ID", id_Restaurante)
        Return GetGenerico(myCMD)
   End Function

    Public Function GetTPVs(idRestaurante As Integer) As DataTable
        ' The `Nombre del TPV` alias contains spaces, so callers must read the column by that
        ' exact name.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT C.id, C.id_empresa, C.hddserial Identificador, COALESCE(R.Nombre, '< Restaurante no asignado >') Restaurante, C.idAlmacen, C.NombreTPV `Nombre del TPV`, C.TipoAcceso, C.TiempoBloqueo, C.Efectivo  FROM tpv_tpvs C  LEFT JOIN tpv_restaurante R ON C.idRestaurante = R.id WHERE R.id = ?idRestaurante")
        myCMD.Parameters.AddWithValue("?idRestaurante", idRestaurante)
        Return GetGenerico(myCMD)
    End Function

    Public Function GetTPVs(useInternal As Boolean, idRestaurante As Integer, Optional idZona As Integer = 0) As DataTable
        Dim myCMD As MySql.Data.MySqlClient.MySqlCommand = Nothing
        ' With idZona = 0 every terminal of the restaurant gets a NULL idZona. Otherwise the zone
        ' link is a LEFT JOIN, so terminals outside the zone still appear. Example: zone 5,
        ' terminals 1 and 2, only terminal 1 linked gives idZona 5 and NULL.
        If idZona = 0 Then
            myCMD = New MySql.Data.MySqlClient.MySqlCommand("SELECT DISTINCT C.id_empresa, CONCAT('TPV ', CAST(C.hddserial AS CHAR)) `Nombre de sistema`, COALESCE(R.Nombre, '< Restaurante no asignado >') NombreRestaurante, C.idAlmacen, C.NombreTPV Nombre, C.TipoAcceso, C.TiempoBloqueo, C.Efectivo, C.id idTPV, NULL idZona FROM tpv_tpvs C LEFT JOIN tpv_restaurante R ON C.idRestaurante = R.id WHERE C.idRestaurante = ?idRestaurante;")
        Else
            ' The zone condition sits in the ON clause, not in WHERE, which keeps unlinked
            ' terminals in the result with a NULL idZona instead of dropping them.
            myCMD = New MySql.Data.MySqlClient.MySqlCommand("SELECT DISTINCT C.id_empresa, CONCAT('TPV ', CAST(C.hddserial AS CHAR)) `Nombre de sistema`, COALESCE(R.Nombre, '< Restaurante no asignado >') NombreRestaurante, C.idAlmacen, C.NombreTPV Nombre, C.TipoAcceso, C.TiempoBloqueo, C.Efectivo, C.id idTPV, ZT.idZona FROM tpv_tpvs C LEFT JOIN tpv_restaurante R ON C.idRestaurante = R.id LEFT JOIN tpv_zonas_tpvs ZT ON C.id = ZT.idTPV AND ZT.idZona = ?idZona WHERE C.idRestaurante = ?idRestaurante;")
        End If
        ' All three parameters are bound whatever branch ran. The idZona = 0 query has no ?idZona
        ' placeholder.
        myCMD.Parameters.AddWithValue("?idRestaurante", idRestaurante)
        myCMD.Parameters.AddWithValue("?hddserial", hddserial)
        myCMD.Parameters.AddWithValue("?idZona", idZona)
        Return GetGenerico(myCMD)
    End Function

    Public Function GetTPVsConZona(idRestaurante As Integer) As DataTable
        ' ZT.id is the id of the zone–terminal link row, not the terminal id, so callers get one
        ' row per link, labelled "Zona - Terminal". Links in deleted zones (Borrada <> 0) are left
        ' out.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT ZT.id, CONCAT(Z.Nombre, ' - ', T.NombreTPV) TPV FROM tpv_restaurante R INNER JOIN tpv_zonas Z ON R.id = Z.id_restaurante INNER JOIN tpv_zonas_tpvs ZT ON Z.id = ZT.idZona INNER JOIN tpv_tpvs T ON ZT.idTPV = T.id WHERE R.id = ?idRestaurante AND Z.Borrada = 0;")
        myCMD.Parameters.AddWithValue("?idRestaurante", idRestaurante)
        Return GetGenerico(myCMD)
    End Function

    Public Function GetTPVsPorEmpresa(idEmpresa As Integer) As DataTable
        ' Only active terminals are listed. ORDER BY 2 sorts by the TPV column, and CONCAT with
        ' one argument just yields NombreTPV.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT T.id, CONCAT(T.NombreTPV) TPV, T.hddserial FROM tpv_restaurante R INNER JOIN tpv_tpvs T ON R.id = T.idRestaurante WHERE T.Activo = 1 AND R.id IN (SELECT id FROM tpv_restaurante WHERE id_empresa = ?idEmpresa) ORDER BY 2;")
        myCMD.Parameters.AddWithValue("?idEmpresa", idEmpresa)
        Return GetGenerico(myCMD)
    End Function

    Public Function GetTPV(idTPV As Integer) As DataTable
        ' Returns the raw terminal row, including Activo and hddserial, without joining the
        ' restaurant name.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT T.id, T.Activo, T.idRestaurante, T.idAlmacen, T.NombreTPV, T.TipoAcceso, T.TiempoBloqueo, T.Efectivo, T.hddserial FROM tpv_tpvs T WHERE T.id = ?idTPV;")
        myCMD.Parameters.AddWithValue("?idTPV", idTPV)
        Return GetGenerico(myCMD)
    End Function

    Public Function GetUbicaciones() As DataTable
        ' Labels read "Empresa > Restaurante", sorted by that label. The subquery must match at
        ' most one terminal for the = comparison to work. If no terminal matches hddserial, it
        ' yields NULL and the query returns no rows.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT R.id, CONCAT(E.Nombre, ' > ', R.Nombre) Ubicacion FROM tpv_restaurante R INNER JOIN tpv_empresa E ON R.id_empresa = E.id WHERE R.id_empresa = (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial) ORDER BY 2;")
        myCMD.Parameters.AddWithValue("?hddserial", hddserial)
        Return GetGenerico(myCMD)
    End Function

    Public Function GetMesasOcupadasEnZona(idZona As Integer) As DataTable
        ' A table counts as occupied when its Estado is anything other than 0 or 3. The check
        ' spans every plan of the zone, not only the active one.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT * FROM tpv_planos_detalle PD INNER JOIN tpv_planos P ON PD.idPlano = P.id WHERE PD.Estado NOT IN (0,3) AND P.idZona = ?idZona;")
        myCMD.Parameters.AddWithValue("?idZona", idZona)
        Return GetGenerico(myCMD)
    End Function

    Public Function GetZonas(idRestaurante As Integer) As DataTable
        ' Comensales comes from the zone's active plan and falls back to 0. Because CONCAT returns
        ' NULL when any argument is NULL, `Plano activo` is NULL for a zone with no active plan.
        ' Deleted zones are excluded.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT Z.id, Z.Nombre, COALESCE(P.Comensales,0) Comensales, Z.idTarifa, CONCAT(P.Nombre, ' (id:',CAST(P.id AS CHAR), ')') `Plano activo` FROM tpv_zonas Z LEFT JOIN tpv_planos P ON Z.idPlanoActivo = P.id WHERE Z.id_restaurante = ?ID AND Z.Borrada = 0")
        myCMD.Parameters.AddWithValue("?ID", idRestaurante)
        Return GetGenerico(myCMD)
    End Function

    Public Function GetZonasEmpresa() As DataTable
        ' Scoped by Config.IdEmpresa rather than by hddserial. Labels read "Restaurante > Zona",
        ' sorted by that label.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT Z.id, CONCAT(R.Nombre, ' > ', Z.Nombre) Nombre FROM tpv_zonas Z INNER JOIN tpv_restaurante R ON Z.id_restaurante = R.id WHERE R.id_empresa = ?idEmpresa AND Z.Borrada = 0 ORDER BY 2;")
        myCMD.Parameters.AddWithValue("?idEmpresa", Config.IdEmpresa)
        Return GetGenerico(myCMD)
    End Function

    Public Function GetZona(idZona As Integer) As DataTable
        ' Unlike GetZonas there is no Borrada filter, so a deleted zone can still be loaded by id.
        ' It also returns idPlanoActivo and Canon.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT Z.id, Z.Nombre, COALESCE(P.Comensales,0) Comensales, Z.idTarifa, Z.idPlanoActivo, CONCAT(P.Nombre, ' (id:',CAST(P.id AS CHAR), ')') `Plano activo`, Z.Canon FROM tpv_zonas Z LEFT JOIN tpv_planos P ON Z.idPlanoActivo = P.id WHERE Z.id = ?ID")
        myCMD.Parameters.AddWithValue("?ID", idZona)
        Return GetGenerico(myCMD)
    End Function

    Public Function GetAlmacenes(Optional ConTodos As Boolean = False, Optional Invertido As Boolean = False) As DataTable
        Dim myCMD As MySql.Data.MySqlClient.MySqlCommand = Nothing
        ' ConTodos adds a row with id -1 for all warehouses. Every variant adds id 0 for the
        ' general warehouse. Invertido only changes the label format, from "Restaurante > Almacén"
        ' to "Almacén (Restaurante)". The Orden column (-1, 0, 1) keeps the synthetic rows first,
        ' and ORDER BY Orden, 2 sorts real warehouses by label after them.
        If ConTodos Then
            If Invertido Then
                myCMD = New MySql.Data.MySqlClient.MySqlCommand("SELECT -1 id, 'Todos los almacenes' Nombre, -1 Orden UNION ALL SELECT 0 id, 'Almacén General' Nombre, 0 AS Orden UNION ALL SELECT A.id, CONCAT(A.Nombre, ' (', R.Nombre, ')') Nombre, 1 AS Orden FROM tpv_almacenes A INNER JOIN tpv_restaurante R ON A.id_Restaurante = R.id INNER JOIN tpv_tpvs T ON R.id_empresa = T.id_empresa WHERE T.hddserial = ?hddserial ORDER BY Orden, 2;")
            Else
                myCMD = New MySql.Data.MySqlClient.MySqlCommand("SELECT -1 id, 'Todos los almacenes' Nombre, -1 Orden UNION ALL SELECT 0 id, 'Almacén General' Nombre, 0 AS Orden UNION ALL SELECT A.id, CONCAT(R.Nombre, ' > ', A.Nombre) Nombre, 1 AS Orden FROM tpv_almacenes A INNER JOIN tpv_restaurante R ON A.id_Restaurante = R.id INNER JOIN tpv_tpvs T ON R.id_empresa = T.id_empresa WHERE T.hddserial = ?hddserial ORDER BY Orden, 2;")
            End If
        Else
            If Invertido Then
                myCMD = New MySql.Data.MySqlClient.MySqlCommand("SELECT 0 id, 'Almacén General' Nombre, 0 AS Orden UNION ALL SELECT A.id, CONCAT(A.Nombre, ' (', R.Nombre, ')') Nombre, 1 AS Orden FROM tpv_almacenes A INNER JOIN tpv_restaurante R ON A.id_Restaurante = R.id INNER JOIN tpv_tpvs T ON R.id_empresa = T.id_empresa WHERE T.hddserial = ?hddserial ORDER BY Orden, 2;")
            Else
                myCMD = New MySql.Data.MySqlClient.MySqlCommand("SELECT 0 id, 'Almacén General' Nombre, 0 AS Orden UNION ALL SELECT A.id, CONCAT(R.Nombre, ' > ', A.Nombre) Nombre, 1 AS Orden FROM tpv_almacenes A INNER JOIN tpv_restaurante R ON A.id_Restaurante = R.id INNER JOIN tpv_tpvs T ON R.id_empresa = T.id_empresa WHERE T.hddserial = ?hddserial ORDER BY Orden, 2;")
            End If
        End If
        ' Each of the four variants uses the same ?hddserial placeholder, so one binding after the
        ' branch covers them all.
        myCMD.Parameters.AddWithValue("?hddserial", hddserial)
        Return GetGenerico(myCMD)
    End Function

    Public Function GetMisAlmacenes() As DataTable
        ' Filtering and columns come from the almacenes_con_general_full_tpv view. Rows are sorted
        ' by its Almacen column.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT * FROM almacenes_con_general_full_tpv WHERE hddserial = ?hddserial ORDER BY Almacen ASC;")
        myCMD.Parameters.AddWithValue("?hddserial", hddserial)
        Return GetGenerico(myCMD)
    End Function

    ''' <summary>
    ''' A call with a single Integer argument binds to this overload, not to the Boolean ConTodos of
    ''' the optional-parameter version. It returns every column of the restaurant's warehouses.
    ''' </summary>
    Public Function GetAlmacenes(idRestaurante As Integer) As DataTable
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT * FROM tpv_almacenes WHERE id_Restaurante = ?id_Restaurante")
        myCMD.Parameters.AddWithValue("?id_Restaurante", idRestaurante)
        Return GetGenerico(myCMD)
    End Function

    Public Function GetTarifas() As DataTable
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT id, Tarifa FROM tpv_tarifas")
        Return GetGenerico(myCMD)
    End Function

    Public Function GetTarifas(idArticulo As Integer) As DataTable
        ' Returns the four price columns of one article as a single row, or no row when the id
        ' does not exist.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT Tarifa1, Tarifa2, Tarifa3, Tarifa4 FROM tpv_articulos WHERE id = ?idArticulo")
        myCMD.Parameters.AddWithValue("?idArticulo", idArticulo)
        Return GetGenerico(myCMD)
    End Function

    Public Function GetPlanos(idZona As Integer) As DataTable
        ' Only plans with Activa = 1 are returned, sorted by name. The zone's idPlanoActivo is
        ' repeated on every row so a caller can compare it with P.id to find the active plan.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT P.id, P.idZona, Z.Nombre NombreZona, P.Nombre, COALESCE(P.Comensales, 0) Comensales, P.Activa, Z.idPlanoActivo FROM tpv_planos P INNER JOIN tpv_zonas Z ON P.idZona = Z.id WHERE P.idZona = ?idZona AND P.Activa = 1 ORDER BY P.Nombre;")
        myCMD.Parameters.AddWithValue("?idZona", idZona)
        Return GetGenerico(myCMD)
    End Function

    Public Function GetDetallePlano(idPlano As Integer) As DataTable
        ' Each plan element joins only the active ticket whose Mesa equals the element's GUID. For
        ' comanda groups 1 to 5, MIN(Servido) gives the lowest Servido value among that ticket's
        ' comandas in the group. Example: values 1 and 0 give 0. A column is NULL when the table
        ' has no active ticket or no comandas in that group.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT PD.*, T.Activo, G1.Servido Bebidas, G2.Servido Entrantes, G3.Servido Primeros, G4.Servido Segundos, G5.Servido Postres, T.id idTicket FROM tpv_planos_detalle PD LEFT JOIN tpv_tickets T ON PD.GUID = T.Mesa AND T.Activo = 1 LEFT JOIN (SELECT idTicket, Grupo, MIN(Servido) Servido FROM tpv_comandas WHERE Grupo = 1 GROUP BY idTicket, Grupo) G1 ON T.id = G1.idTicket LEFT JOIN (SELECT idTicket, Grupo, MIN(Servido) Servido FROM tpv_comandas WHERE Grupo = 2 GROUP BY idTicket, Grupo) G2 ON T.id = G2.idTicket LEFT JOIN (SELECT idTicket, Grupo, MIN(Servido) Servido FROM tpv_comandas WHERE Grupo = 3 GROUP BY idTicket, Grupo) G3 ON T.id = G3.idTicket LEFT JOIN (SELECT idTicket, Grupo, MIN(Servido) Servido FROM tpv_comandas WHERE Grupo = 4 GROUP BY idTicket, Grupo) G4 ON T.id = G4.idTicket LEFT JOIN (SELECT idTicket, Grupo, MIN(Servido) Servido FROM tpv_comandas WHERE Grupo = 5 GROUP BY idTicket, Grupo) G5 ON T.id = G5.idTicket WHERE PD.idPlano = ?idPlano;")
        myCMD.Parameters.AddWithValue("?idPlano", idPlano)
        Return GetGenerico(myCMD)
    End Function

    Public Function GetTicket(guid As String, idTicket As Integer) As DataTable
        Dim myCMD As MySql.Data.MySqlClient.MySqlCommand = Nothing
        ' A null or empty guid selects the ticket by id, active or not. Otherwise the active
        ' ticket for that table GUID is loaded and idTicket is ignored.
        If String.IsNullOrEmpty(guid) Then
            ' The INNER JOIN on zones drops tickets whose idZona has no zone row. The LEFT JOIN on
            ' tpv_cobros yields one row per matching payment row. With no payment, every C_ column
            ' is 0 through COALESCE.
            myCMD = New MySql.Data.MySqlClient.MySqlCommand("SELECT T.id, T.Fecha, COALESCE(T.idCliente,0) idCliente, T.idUsuario, T.idRestaurante, T.idZona, T.Usuario, T.Enviado, T.DescuentoEuros, T.DescuentoPorcentaje, T.DescuentoPorcentajeAplicado, T.Mesa, COALESCE(T.Comensales,0) Comensales, T.Activo, C.Nombre Cliente, T.idTicketDividido, T.Importe, T.Impuestos, T.Pagadores, T.NumeroMesa, T.PagarPorSeparado, T.TipoEvento, T.Canon, T.Bloqueado, T.ImporteBase, T.ImpuestosIncluidos, T.PagoDivididoManual, Z.Nombre NombreZona, COALESCE(T.idFactura,0) idFactura, COALESCE(CO.FormaPago,0) C_FormaPago, COALESCE(CO.Mibelor,0) C_Mibelor, COALESCE(CO.MibelorAplicado,0) C_MibelorAplicado, COALESCE(CO.CambioDevuelto,0) C_CambioDevuelto, COALESCE(CO.CambioTransferido,0) C_CambioTransferido, COALESCE(CO.DescuentoPorcentaje,0) C_DescuentoPorcentaje, COALESCE(CO.ImporteCobrado,0) C_ImporteCobrado, COALESCE(CO.SaldoGastado,0) C_SaldoGastado, COALESCE(CO.DescuentoEuros,0) C_DescuentoEuros FROM tpv_tickets T INNER JOIN tpv_zonas Z ON T.idZona = Z.id LEFT JOIN tpv_clientes C ON T.idCliente = C.id LEFT JOIN tpv_cobros CO ON T.id = CO.idTicket WHERE T.id = ?id;")
            myCMD.Parameters.AddWithValue("?id", idTicket)
        Else
            myCMD = New MySql.Data.MySqlClient.MySqlCommand("SELECT T.id, T.Fecha, COALESCE(T.idCliente,0) idCliente, T.idUsuario, T.idRestaurante, T.idZona, T.Usuario, T.Enviado, T.DescuentoEuros, T.DescuentoPorcentaje, T.DescuentoPorcentajeAplicado, T.Mesa, COALESCE(T.Comensales,0) Comensales, T.Activo, C.Nombre Cliente, T.idTicketDividido, T.Importe, T.Impuestos, T.Pagadores, T.NumeroMesa, T.PagarPorSeparado, T.TipoEvento, T.Canon, T.Bloqueado, T.ImporteBase, T.ImpuestosIncluidos, T.PagoDivididoManual, Z.Nombre NombreZona, COALESCE(T.idFactura,0) idFactura, COALESCE(CO.FormaPago,0) C_FormaPago, COALESCE(CO.Mibelor,0) C_Mibelor, COALESCE(CO.MibelorAplicado,0) C_MibelorAplicado, COALESCE(CO.CambioDevuelto,0) C_CambioDevuelto, COALESCE(CO.CambioTransferido,0) C_CambioTransferido, COALESCE(CO.DescuentoPorcentaje,0) C_DescuentoPorcentaje, COALESCE(CO.ImporteCobrado,0) C_ImporteCobrado, COALESCE(CO.SaldoGastado,0) C_SaldoGastado, COALESCE(CO.DescuentoEuros,0) C_DescuentoEuros FROM tpv_tickets T INNER JOIN tpv_zonas Z ON T.idZona = Z.id LEFT JOIN tpv_clientes C ON T.idCliente = C.id LEFT JOIN tpv_cobros CO ON T.id = CO.idTicket WHERE T.Mesa = ?guid AND T.Activo = 1;")
            myCMD.Parameters.AddWithValue("?guid", guid)
        End If
        Return GetGenerico(myCMD)
    End Function

    Public Function GetActivoSiNo() As DataTable
        ' Two fixed rows, 0 "Desactivado" and 1 "Activado", built in SQL without reading any
        ' table. They use MySQL's default treatment of double quotes as string literals.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT 0 id, ""Desactivado"" Nombre UNION ALL SELECT 1 id, ""Activado"" Nombre")
        Return GetGenerico(myCMD)
    End Function

    Public Function GetAccesos() As DataTable
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT * FROM tpv_accesos")
        Return GetGenerico(myCMD)
    End Function

    Public Function GetUsuarios() As DataTable
        ' Superior is "Sí" when the user holds the permission named 'Usuario Superior', and "No"
        ' when they don't or when no permission has that name. Activo is shown as text. Deleted
        ' users are excluded, and the result is limited to the company of the hddserial terminal.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT DISTINCT U.id, U.Nombre, U.`Password`, CASE WHEN P.idUsuario IS NULL THEN 'No' ELSE 'Sí' END Superior, CASE WHEN U.Activo = 0 THEN 'No' ELSE 'Sí' END Activo FROM tpv_usuarios U  LEFT JOIN ( SELECT DISTINCT idUsuario  FROM tpv_usuarios_permisos WHERE idPermiso = ( SELECT id  FROM tpv_permisos WHERE Nombre = 'Usuario Superior' ) ) P ON U.id = P.idUsuario WHERE U.Borrado = 0 AND U.id_empresa = (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial);")
        myCMD.Parameters.AddWithValue("?hddserial", hddserial)
        Return GetGenerico(myCMD)
    End Function

    Public Function GetClientes() As DataTable
        ' Only active clients of the hddserial terminal's company are returned, with several
        ' columns renamed to display captions.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT id, Nombre, NombreEmpresa `Empresa`, DNI, PersonaContacto `Persona de contacto`, Telefono, Email, Direccion, Fecha, TipoSocio, Nacionalidad, Idioma FROM tpv_clientes WHERE id_empresa = (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial) AND Activo = 1;")
        myCMD.Parameters.AddWithValue("?hddserial", hddserial)
        Return GetGenerico(myCMD)
    End Function

    Public Function GetSocios() As DataTable
        ' TipoSocio > 0 keeps members only. The INNER JOIN also drops any client whose TipoSocio
        ' has no row in tpv_socios_tipos.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT C.id, C.Nombre, C.NombreEmpresa `Empresa`, C.DNI, C.PersonaContacto `Persona de contacto`, C.Telefono, C.Email, T.Tipo, C.Direccion, C.Fecha, C.TipoSocio FROM tpv_clientes C INNER JOIN tpv_socios_tipos T ON C.TipoSocio = T.id WHERE C.id_empresa = (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial) AND C.Activo = 1 AND C.TipoSocio > 0;")
        myCMD.Parameters.AddWithValue("?hddserial", hddserial)
        Return GetGenerico(myCMD)
    End Function

    Public Function GetCliente(id As Integer) As DataTable
        ' Saldo is the sum of every movement in tpv_clientes_saldo, or 0 when there are none.
        ' Mibelor counts rows that are not consumed, not tied to a payment, and expire today or
        ' later. A client whose TipoSocio has no tpv_mibelor_valor row gets 0.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT C.*, COALESCE(V.Mibelor,0) Mibelor, COALESCE(S.Saldo, 0) Saldo FROM tpv_clientes C LEFT JOIN (SELECT idCliente, SUM(Movimiento) Saldo FROM tpv_clientes_saldo GROUP BY idCliente) S ON C.id = S.idCliente LEFT JOIN (SELECT O.idCliente, V.Valor, COUNT(*) Mibelor FROM tpv_mibelor O INNER JOIN tpv_clientes C ON O.idCliente = C.id INNER JOIN tpv_mibelor_valor V ON C.TipoSocio = V.TipoSocio WHERE (ISNULL(O.Consumido) AND ISNULL(O.idCobro) AND (O.FechaCaducidad >= ?Fecha)) GROUP BY O.idCliente, V.Valor) V ON C.id = V.idCliente WHERE C.id = ?id;")
        myCMD.Parameters.AddWithValue("?id", id)
        ' Passing only the date part as yyyy-MM-dd means the time of day plays no part in the
        ' comparison against FechaCaducidad.
        myCMD.Parameters.AddWithValue("?Fecha", DateTime.Now.ToString("yyyy-MM-dd"))
        Return GetGenerico(myCMD)
    End Function

    Public Function GetSocio(id As Integer) As DataTable
        ' Saldo and Mibelor are computed exactly as in GetCliente. The trailing columns repeat
        ' fields already present in C.*.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT C.*, COALESCE(V.Mibelor,0) Mibelor, COALESCE(S.Saldo, 0) Saldo, C.TipoSocio, C.AsignarMibelor, C.Nacionalidad, C.Idioma FROM tpv_clientes C LEFT JOIN (SELECT idCliente, SUM(Movimiento) Saldo FROM tpv_clientes_saldo GROUP BY idCliente) S ON C.id = S.idCliente LEFT JOIN (SELECT O.idCliente, V.Valor, COUNT(*) Mibelor FROM tpv_mibelor O INNER JOIN tpv_clientes C ON O.idCliente = C.id INNER JOIN tpv_mibelor_valor V ON C.TipoSocio = V.TipoSocio WHERE (ISNULL(O.Consumido) AND ISNULL(O.idCobro) AND (O.FechaCaducidad >= ?Fecha)) GROUP BY O.idCliente, V.Valor) V ON C.id = V.idCliente WHERE C.id = ?id;")
        myCMD.Parameters.AddWithValue("?id", id)
        myCMD.Parameters.AddWithValue("?Fecha", DateTime.Now.ToString("yyyy-MM-dd"))
        Return GetGenerico(myCMD)
    End Function

    Public Function GetUsuariosConPermisos(tpv As Integer) As DataTable
        ' DISTINCT returns each user once, even when the joins match several link rows. Deleted
        ' users and users of other companies are filtered out.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT DISTINCT U.id, U.Nombre, U.`Password` FROM tpv_usuarios U  INNER JOIN tpv_usuarios_tpv T  ON U.id = T.idUsuario  INNER JOIN tpv_zonas_tpvs ZT ON T.idTPV = ZT.id WHERE U.Borrado = 0 AND ZT.idTPV = ?tpv AND U.id_empresa = (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial);")
        myCMD.Parameters.AddWithValue("?tpv", tpv)
        myCMD.Parameters.AddWithValue("?hddserial", hddserial)
        Return GetGenerico(myCMD)
    End Function

    Public Function GetUsuario(id As Integer) As DataTable
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT * FROM tpv_usuarios WHERE id = ?ID")
        myCMD.Parameters.AddWithValue("?ID", id)
        Return GetGenerico(myCMD)
    End Function

    Public Function GetInformeCanon(ByVal FromDate As String, ByVal ToDate As String, idZona As Integer) As DataTable
        ' Returns one row per tpv_canon entry, and entries with no matching tickets get 0 through
        ' COALESCE. Closed, undivided tickets with Canon > 0 in the date range are counted. idZona
        ' 0 means every zone. Each ticket is classed as 1 for 'Evento familiar', 2 under 15
        ' diners, 3 under 61, otherwise 4. Example: 40 diners gives 3 and 61 gives 4. A NULL
        ' Comensales fails both comparisons and lands in 4.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT C.TipoEvento, COALESCE(Comensales.Comensales,0) Comensales, COALESCE(CanonCobrado.Canon,0) Canon FROM tpv_canon C LEFT JOIN ( SELECT TipoEvento, SUM(Canon) Canon FROM ( SELECT CASE WHEN T.TipoEvento = 'Evento familiar' THEN 1 ELSE CASE WHEN T.Comensales < 15 THEN 2 ELSE CASE WHEN T.COMENSALES < 61 THEN 3 ELSE 4 END END END TipoEvento, CO.Canon FROM tpv_tickets T INNER JOIN tpv_cobros CO ON T.id = CO.idTicket WHERE T.idTicketDividido = 0 AND T.Activo = 0 AND T.Canon > 0 AND T.Fecha BETWEEN ?FromDate AND ?ToDate AND (?idZona = 0 OR T.idZona = ?idZona)) X GROUP BY TipoEvento ) CanonCobrado ON C.id = CanonCobrado.TipoEvento LEFT JOIN ( SELECT TipoEvento, SUM(Comensales) Comensales FROM ( SELECT CASE WHEN T.TipoEvento = 'Evento familiar' THEN 1 ELSE CASE WHEN T.Comensales < 15 THEN 2 ELSE CASE WHEN T.COMENSALES < 61 THEN 3 ELSE 4 END END END TipoEvento, T.Comensales FROM tpv_tickets T WHERE T.idTicketDividido = 0 AND T.Activo = 0 AND T.Canon > 0 AND T.Fecha BETWEEN ?FromDate AND ?ToDate AND (?idZona = 0 OR T.idZona = ?idZona)) X GROUP BY TipoEvento ) Comensales ON C.id = Comensales.TipoEvento")
        ' Dates are bound as strings and compared with BETWEEN, which includes both ends.
        myCMD.Parameters.AddWithValue("?FromDate", FromDate)
        myCMD.Parameters.AddWithValue("?ToDate", ToDate)
        myCMD.Parameters.AddWithValue("?idZona", idZona)
        Return GetGenerico(myCMD)
    End Function


    Public Function GetPDAs() As DataTable
        ' Three fixed rows built in SQL. No PDA table is read here.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT 1 id, 'PDA 1' Nombre UNION ALL SELECT 2 id, 'PDA 2' Nombre UNION ALL SELECT 3 id, 'PDA 3' Nombre")
        Return GetGenerico(myCMD)
    End Function

    Public Function GetXs() As DataTable
        ' Importe is the sum of the fifteen cierre_ columns. In SQL, one NULL among them makes the
        ' whole sum NULL. The INNER JOINs omit sessions whose user is missing from
        ' usuarios_con_administradores. Rows are listed newest closing first.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("select S.id, S.idSesion Sesion, T.NombreTPV TPV, U.Nombre Usuario, S.cierre_c1+S.cierre_c2+S.cierre_c5+S.cierre_c10+S.cierre_c20+S.cierre_c50+S.cierre_e1+S.cierre_e2+S.cierre_e5+S.cierre_e10+S.cierre_e20+S.cierre_e50+S.cierre_e100+S.cierre_e200+S.cierre_e500 Importe, S.FechaCierre Fecha from tpv_sesiones_x S INNER JOIN usuarios_con_administradores U ON S.idUsuario = U.id INNER JOIN tpv_sesiones SS ON S.idSesion = SS.id INNER JOIN tpv_tpvs T ON SS.idTPV = T.id ORDER BY S.FechaCierre DESC")
        Return GetGenerico(myCMD)
    End Function

    Public Function GetZs() As DataTable
        ' Only closed sessions (FechaCierre set) are listed. The opening amount sums the fifteen
        ' plain columns and the closing amount sums their cierre_ counterparts.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("select S.id, T.NombreTPV TPV, U.Nombre Usuario, S.c1+S.c2+S.c5+S.c10+S.c20+S.c50+S.e1+S.e2+S.e5+S.e10+S.e20+S.e50+S.e100+S.e200+S.e500 `Importe apertura`, S.cierre_c1+S.cierre_c2+S.cierre_c5+S.cierre_c10+S.cierre_c20+S.cierre_c50+S.cierre_e1+S.cierre_e2+S.cierre_e5+S.cierre_e10+S.cierre_e20+S.cierre_e50+S.cierre_e100+S.cierre_e200+S.cierre_e500 `Importe al cierre`, S.FechaApertura Apertura, S.FechaCierre Cierre from tpv_sesiones S INNER JOIN usuarios_con_administradores U ON S.idUsuario = U.id INNER JOIN tpv_tpvs T ON S.idTPV = T.id WHERE S.FechaCierre IS NOT NULL ORDER BY S.FechaCierre DESC")
        Return GetGenerico(myCMD)
    End Function

    Public Function GetPermisos() As DataTable
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT * from tpv_permisos ORDER BY Nombre")
        Return GetGenerico(myCMD)
    End Function

    Public Function GetPermisosUsuario(id As Integer) As DataTable
        ' Keeping the user filter in the ON clause returns every permission. idUsuario holds the
        ' user's id when they have that permission and NULL otherwise. Example: user 7 with only
        ' permission A gives A→7 and B→NULL.
        Dim myCMD As New MySql.Data.MySqlClient.MySqlCommand("SELECT P.id, P.Nombre, UP.idUsuario FROM tpv_permisos P LEFT JOIN tpv_usuarios_permisos UP ON P.id = UP.idPermiso AND UP.idUsuario = ?id ORDER BY P.Nombre")
        myCMD.Parameters.AddWithValue("?id", id)
        Return GetGenerico(myCMD)
    End Function

End Class
