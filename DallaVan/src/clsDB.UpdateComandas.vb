' Writes edits from the point-of-sale screens to MySQL: purchases, zones, menu groups, kit
' ingredients, order lines and their sub-lines, ticket discounts, cash sessions and supplier
' orders. Each method builds a parameterized MySqlCommand and hands it to VoidGenerico, or to
' GetGenerico when a DataTable is returned or a row must be read first. Several methods run two
' statements in a fixed order, where the second reads what the first wrote or cleans up rows tied
' to it. The session and order methods also read the shared hddserial and UsuarioLogueado values,
' so the terminal and the user must be set before they are called.
Imports MySql.Data.MySqlClient
Partial Public Class clsDB
    ''' <summary>
    ''' Overwrites every editable column of one purchase row, including idUsuario, which comes from
    ''' the argument rather than from the logged-in user. MySqlClient binds "?name" parameters by
    ''' name, so the order of the AddWithValue calls below does not have to match the SQL.
    ''' </summary>
    Public Sub UpdateCompra(ByVal idCompra As Integer, ByVal idArticulo As Integer, ByVal Cantidad As Decimal, ByVal idFormato As Integer, ByVal Importe As Decimal, ByVal idProveedor As Integer, ByVal idAlmacen As Integer, ByVal Observaciones As String, ByVal idUsuario As Integer)
        Dim Consulta As New MySqlCommand("UPDATE tpv_compras SET idArticulo = ?idArticulo, Cantidad = ?Cantidad, idFormato = ?idFormato, Importe = ?Importe, idProveedor = ?idProveedor, idAlmacen = ?idAlmacen, Observaciones = ?Observaciones, idUsuario = ?idUsuario WHERE id = ?idCompra;")

        Consulta.Parameters.AddWithValue("?idCompra", idCompra)
        Consulta.Parameters.AddWithValue("?idArticulo", idArticulo)
        Consulta.Parameters.AddWithValue("?idUsuario", idUsuario)
        Consulta.Parameters.AddWithValue("?Cantidad", Cantidad)
        Consulta.Parameters.AddWithValue("?idFormato", idFormato)
        Consulta.Parameters.AddWithValue("?Importe", Importe)
        Consulta.Parameters.AddWithValue("?idProveedor", idProveedor)
        Consulta.Parameters.AddWithValue("?idAlmacen", idAlmacen)
        Consulta.Parameters.AddWithValue("?Observaciones", Observaciones)


        VoidGenerico(Consulta, 0)


    End Sub

    ''' <summary>
    ''' Updates the zone row first, then syncs its tpv_zonas_tpvs link table so that exactly the
    ''' terminals in iTPVs stay linked. The loop inserts any missing links, and the final DELETE
    ''' removes links whose terminal is not in the list. iTPVs must not be Nothing, because For Each
    ''' over Nothing throws before any link work is done.
    ''' </summary>
    Public Sub UpdateZona(ByVal iZona As Integer, ByVal iRestaurante As Integer, ByVal iNombre As String, ByVal iTarifa As Integer, ByVal iTPVs As List(Of ComboItem), ByVal Canon As Boolean)
        Dim Consulta As New MySqlCommand("UPDATE tpv_zonas SET id_restaurante = ?id_restaurante, Nombre = ?Nombre, idTarifa = ?idTarifa, Canon = ?Canon WHERE id = ?idZona;")
        Consulta.Parameters.AddWithValue("?id_restaurante", iRestaurante)
        Consulta.Parameters.AddWithValue("?Nombre", iNombre)
        Consulta.Parameters.AddWithValue("?idTarifa", iTarifa)
        Consulta.Parameters.AddWithValue("?idZona", iZona)
        Consulta.Parameters.AddWithValue("?Canon", Canon)
        VoidGenerico(Consulta, 0)


        Consulta = Nothing
        ' Roles holds the lookup result for one terminal at a time, and IDsRoles collects every id
        ' in the list as a comma-separated string for the later NOT IN clause.
        Dim Roles As DataTable = Nothing
        Dim IDsRoles As String = String.Empty

        ' A duplicate id in the list is harmless: its second lookup finds the row the first pass
        ' inserted, so no second link is created, and repeating it inside NOT IN changes nothing.
        For Each r As ComboItem In iTPVs
            Consulta = New MySqlCommand("SELECT * FROM tpv_zonas_tpvs WHERE idZona = ?idZona AND idTPV = ?idTPV;")
            Consulta.Parameters.AddWithValue("?idZona", iZona)
            Consulta.Parameters.AddWithValue("?idTPV", r.id)

            Roles = GetGenerico(Consulta)
            ' A link is inserted only when the lookup returns no rows, so running the method again
            ' with the same list adds nothing.
            If Roles.Rows.Count = 0 Then
                Dim ConsultaInsert As New MySqlCommand("INSERT INTO tpv_zonas_tpvs (idZona, idTPV) VALUES (?idZona, ?idTPV);")
                ConsultaInsert.Parameters.AddWithValue("?idZona", iZona)
                ConsultaInsert.Parameters.AddWithValue("?idTPV", r.id)
                VoidGenerico(ConsultaInsert, 0)
            End If

            ' The separator is added only after the first id, so ids 3 and 7 give "3, 7" and a
            ' single id 5 gives "5".
            If String.IsNullOrEmpty(IDsRoles) Then
                IDsRoles += r.id.ToString
            Else
                IDsRoles += String.Format(", {0}", r.id)
            End If
        Next


        ' With an empty list, every link the zone had is removed.
        If Not String.IsNullOrEmpty(IDsRoles) Then
            ' The id list is concatenated into the SQL because a single "?" parameter can't expand
            ' into several IN values. Only idZona is bound.
            Consulta = New MySqlCommand("DELETE FROM tpv_zonas_tpvs WHERE idZona = ?idZona AND idTPV NOT IN (" & IDsRoles & ");")
            Consulta.Parameters.AddWithValue("?idZona", iZona)
            VoidGenerico(Consulta, 0)
        Else
            Consulta = New MySqlCommand("DELETE FROM tpv_zonas_tpvs WHERE idZona = ?idZona;")
            Consulta.Parameters.AddWithValue("?idZona", iZona)
            VoidGenerico(Consulta, 0)
        End If

    End Sub

    ''' <summary>
    ''' Renames one menu group. A Grupo id that matches no row leaves the table unchanged.
    ''' </summary>
    Public Sub UpdateNombreGrupo(ByVal Grupo As Integer, ByVal Nombre As String)
        Dim Consulta As New MySqlCommand("UPDATE tpv_grupos_menu SET NombreGrupo = ?Nombre WHERE id = ?Grupo;")
        Consulta.Parameters.AddWithValue("?Grupo", Grupo)
        Consulta.Parameters.AddWithValue("?Nombre", Nombre)

        VoidGenerico(Consulta, 0)

    End Sub

    ''' <summary>
    ''' Replaces all columns of one kit-ingredient row. Cantidad is an Integer here, unlike the
    ''' Decimal quantity in UpdateCompra, so only whole quantities can be stored.
    ''' </summary>
    Public Sub UpdateIngredienteKit(ByVal idIngredienteKit As Integer, ByVal Ingrediente As Integer, ByVal IngredienteFormato As Integer, ByVal Cantidad As Integer, ByVal Formato As Integer, ByVal Tipo As Integer, ByVal CosteAdicional As Decimal)
        Dim Consulta As New MySqlCommand("UPDATE tpv_ingredientes_kit SET idIngrediente = ?Ingrediente, idIngredienteFormato = ?IngredienteFormato, Cantidad = ?Cantidad, idFormato = ?Formato, idTipoIngrediente = ?Tipo, CosteAdicional = ?CosteAdicional WHERE id = ?idIngredienteKit;")
        Consulta.Parameters.AddWithValue("?idIngredienteKit", idIngredienteKit)
        Consulta.Parameters.AddWithValue("?Ingrediente", Ingrediente)
        Consulta.Parameters.AddWithValue("?IngredienteFormato", IngredienteFormato)
        Consulta.Parameters.AddWithValue("?Cantidad", Cantidad)
        Consulta.Parameters.AddWithValue("?Formato", Formato)
        Consulta.Parameters.AddWithValue("?Tipo", Tipo)
        Consulta.Parameters.AddWithValue("?CosteAdicional", CosteAdicional)

        VoidGenerico(Consulta, 0)
    End Sub

    ''' <summary>
    ''' Sets the weight of a weighed order line and recalculates its price and tax in two
    ''' statements. The second statement must run after the first, because it reads the
    ''' PrecioCalculado that the first one just wrote.
    ''' </summary>
    Public Sub UpdateLineaComanda(ByVal Linea As Integer, ByVal Peso As Integer, ByVal ImpuestosIncluidos As Boolean)
        ' PesoGramos is in grams and PrecioUnidad is a per-1000-gram price. For example, 250 g at
        ' 12.00 gives (250/1000)*12.00 = 3.00.
        Dim Consulta As New MySqlCommand("UPDATE tpv_comandas SET PesoGramos = ?Peso, PrecioCalculado = (?Peso/1000)*PrecioUnidad WHERE id = ?Linea;")
        Consulta.Parameters.AddWithValue("?Linea", Linea)
        Consulta.Parameters.AddWithValue("?Peso", Peso)
        VoidGenerico(Consulta, 0)


        Dim Consulta2 As MySqlCommand = Nothing

        ' With tax included, the tax is taken out of the price: 3.00 - 3.00/(1+10/100) = 0.27 at
        ' Impuesto 10. Without it, the tax is added on top: 3.00*10/100 = 0.30.
        If ImpuestosIncluidos Then
            Consulta2 = New MySqlCommand("UPDATE tpv_comandas SET ImpuestosCalculados = PrecioCalculado - (PrecioCalculado / (1+(Impuesto/100))) WHERE id = ?Linea;")
        Else
            Consulta2 = New MySqlCommand("UPDATE tpv_comandas SET ImpuestosCalculados = (PrecioCalculado*Impuesto)/100 WHERE id = ?Linea;")
        End If

        Consulta2.Parameters.AddWithValue("?Linea", Linea)
        Consulta2.Parameters.AddWithValue("?Peso", Peso)
        VoidGenerico(Consulta2, 0)
    End Sub

    ''' <summary>
    ''' Only the weight of the menu sub-line is stored. No price or tax column is recalculated here,
    ''' unlike in UpdateLineaComanda.
    ''' </summary>
    Public Sub UpdateLineaComanda_menu(ByVal Linea As Integer, ByVal Peso As Integer, ByVal ImpuestosIncluidos As Boolean)
        Dim Consulta As New MySqlCommand("UPDATE tpv_comandas_ingredientes SET PesoGramos = ?Peso WHERE id = ?Linea;")
        Consulta.Parameters.AddWithValue("?Linea", Linea)
        Consulta.Parameters.AddWithValue("?Peso", Peso)
        VoidGenerico(Consulta, 0)


    End Sub

    ''' <summary>
    ''' Flips the flag with MySQL's logical NOT: 0 becomes 1, and any non-zero value becomes 0.
    ''' Calling it twice restores the first state, and a NULL column stays NULL.
    ''' </summary>
    Public Sub UpdateServido(ByVal Linea As Integer)
        Dim Consulta As New MySqlCommand("UPDATE tpv_comandas SET Servido = !Servido WHERE id = ?Linea;")
        Consulta.Parameters.AddWithValue("?Linea", Linea)
        VoidGenerico(Consulta, 0)
    End Sub

    ''' <summary>
    ''' Toggles the Marchar flag of one order line the same way UpdateServido toggles Servido, so a
    ''' second call reverses the first.
    ''' </summary>
    Public Sub UpdateMarchar(ByVal Linea As Integer)
        Dim Consulta As New MySqlCommand("UPDATE tpv_comandas SET Marchar = !Marchar WHERE id = ?Linea;")
        Consulta.Parameters.AddWithValue("?Linea", Linea)
        VoidGenerico(Consulta, 0)
    End Sub

    ''' <summary>
    ''' Toggles Servido on menu sub-lines, matched by parent line, ingredient and menu group. If
    ''' several rows match, each one is flipped on its own value, so the rows that were already
    ''' different stay different.
    ''' </summary>
    Public Sub UpdateServidoMenuItem(ByVal Linea As Integer, ByVal Articulo As Integer, ByVal GrupoMenu As Integer)
        Dim Consulta As New MySqlCommand("UPDATE tpv_comandas_ingredientes SET Servido = !Servido WHERE idLineaComanda = ?Linea AND idIngrediente = ?Articulo AND GrupoMenu = ?GrupoMenu;")
        Consulta.Parameters.AddWithValue("?Linea", Linea)
        Consulta.Parameters.AddWithValue("?Articulo", Articulo)
        Consulta.Parameters.AddWithValue("?GrupoMenu", GrupoMenu)
        VoidGenerico(Consulta, 0)
    End Sub

    ''' <summary>
    ''' Toggles Marchar on the matching menu sub-lines, using the same three-column match as
    ''' UpdateServidoMenuItem.
    ''' </summary>
    Public Sub UpdateMarcharMenuItem(ByVal Linea As Integer, ByVal Articulo As Integer, ByVal GrupoMenu As Integer)
        Dim Consulta As New MySqlCommand("UPDATE tpv_comandas_ingredientes SET Marchar = !Marchar WHERE idLineaComanda = ?Linea AND idIngrediente = ?Articulo AND GrupoMenu = ?GrupoMenu;")
        Consulta.Parameters.AddWithValue("?Linea", Linea)
        Consulta.Parameters.AddWithValue("?Articulo", Articulo)
        Consulta.Parameters.AddWithValue("?GrupoMenu", GrupoMenu)
        VoidGenerico(Consulta, 0)
    End Sub

    ''' <summary>
    ''' Toggles the Pagar flag of one order line. Repeated calls alternate it between 0 and 1.
    ''' </summary>
    Public Sub UpdatePagar(ByVal Linea As Integer)
        Dim Consulta As New MySqlCommand("UPDATE tpv_comandas SET Pagar = !Pagar WHERE id = ?Linea;")
        Consulta.Parameters.AddWithValue("?Linea", Linea)
        VoidGenerico(Consulta, 0)
    End Sub

    ''' <summary>
    ''' Sets Solicitado to 1 rather than toggling it, so repeated calls have the same effect as one.
    ''' Only one table is touched: a positive Linea wins, and LineaIngrediente is used only when
    ''' Linea is 0 or negative.
    ''' </summary>
    Public Sub UpdateSolicitado(ByVal Linea As Integer, ByVal LineaIngrediente As Integer)


        Dim Consulta As MySqlCommand = Nothing

        If Linea > 0 Then
            Consulta = New MySqlCommand("UPDATE tpv_comandas SET Solicitado = 1 WHERE id = ?id")
            Consulta.Parameters.AddWithValue("?id", Linea)
        ElseIf LineaIngrediente > 0 Then
            Consulta = New MySqlCommand("UPDATE tpv_comandas_ingredientes SET Solicitado = 1 WHERE id = ?id")
            Consulta.Parameters.AddWithValue("?id", LineaIngrediente)
        End If

        VoidGenerico(Consulta, 0)
    End Sub

    ''' <summary>
    ''' Toggles Reclamado on one order line with MySQL's logical NOT, in the same way as the other
    ''' flag methods above.
    ''' </summary>
    Public Sub UpdateReclamado(ByVal Linea As Integer)
        Dim Consulta As New MySqlCommand("UPDATE tpv_comandas SET Reclamado = !Reclamado WHERE id = ?Linea;")
        Consulta.Parameters.AddWithValue("?Linea", Linea)
        VoidGenerico(Consulta, 0)
    End Sub

    ''' <summary>
    ''' Any Linea that isn't positive routes the note to the sub-line table, whatever
    ''' LineaIngrediente holds. The ?Nota parameter is added after the branch because both
    ''' statements use the same name.
    ''' </summary>
    Public Sub UpdateNota(ByVal Linea As Integer, ByVal LineaIngrediente As Integer, ByVal Nota As String)
        Dim Consulta As MySqlCommand = Nothing

        If Linea > 0 Then
            Consulta = New MySqlCommand("UPDATE tpv_comandas SET Nota = ?Nota WHERE id = ?Linea;")
            Consulta.Parameters.AddWithValue("?Linea", Linea)
        Else
            Consulta = New MySqlCommand("UPDATE tpv_comandas_ingredientes SET Nota = ?Nota WHERE id = ?LineaIngrediente;")
            Consulta.Parameters.AddWithValue("?LineaIngrediente", LineaIngrediente)
        End If

        Consulta.Parameters.AddWithValue("?Nota", Nota)
        VoidGenerico(Consulta, 0)
    End Sub

    ''' <summary>
    ''' Valor defaults to 1, and callers can pass another value, such as 0, for the Cancelado
    ''' column. The tpv_stock rows tied to the line through idLineaPedido are deleted after the flag
    ''' is written, and that delete runs for every Valor.
    ''' </summary>
    Public Sub UpdateCancelado(ByVal Linea As Integer, Optional ByVal Valor As Integer = 1)
        Dim Consulta As New MySqlCommand("UPDATE tpv_comandas SET Cancelado = ?Valor WHERE id = ?Linea;")
        Consulta.Parameters.AddWithValue("?Linea", Linea)
        Consulta.Parameters.AddWithValue("?Valor", Valor)
        VoidGenerico(Consulta, 0)

        Consulta = New MySqlCommand("DELETE FROM tpv_stock WHERE idLineaPedido = ?idLinea")
        Consulta.Parameters.AddWithValue("?idLinea", Linea)
        VoidGenerico(Consulta, 0)

    End Sub

    ''' <summary>
    ''' Works like UpdateCancelado for one menu sub-line. Its stock rows are found through
    ''' idSubLineaPedido, which is matched against the sub-line's own id.
    ''' </summary>
    Public Sub UpdateCanceladoIngredienteComanda(ByVal idIngrediente As Integer, Optional ByVal Valor As Integer = 1)
        Dim Consulta As New MySqlCommand("UPDATE tpv_comandas_ingredientes SET Cancelado = ?Valor WHERE id = ?idIngrediente;")
        Consulta.Parameters.AddWithValue("?idIngrediente", idIngrediente)
        Consulta.Parameters.AddWithValue("?Valor", Valor)
        VoidGenerico(Consulta, 0)

        Consulta = New MySqlCommand("DELETE FROM tpv_stock WHERE idSubLineaPedido = ?idSubLineaPedido")
        Consulta.Parameters.AddWithValue("?idSubLineaPedido", idIngrediente)
        VoidGenerico(Consulta, 0)
    End Sub

    ''' <summary>
    ''' Stores both the requested percentage and the applied percentage on the ticket. The method
    ''' computes neither value, so the caller must supply them consistently.
    ''' </summary>
    Public Sub UpdateDescuentoPorcentaje(ByVal Ticket As Integer, ByVal Descuento As Decimal, ByVal DescuentoAplicado As Decimal)
        Dim Consulta As New MySqlCommand("UPDATE tpv_tickets SET DescuentoPorcentaje = ?Descuento, DescuentoPorcentajeAplicado = ?DescuentoAplicado WHERE id = ?Ticket;")
        Consulta.Parameters.AddWithValue("?Ticket", Ticket)
        Consulta.Parameters.AddWithValue("?Descuento", Descuento)
        Consulta.Parameters.AddWithValue("?DescuentoAplicado", DescuentoAplicado)
        VoidGenerico(Consulta, 0)
    End Sub

    ''' <summary>
    ''' Writes a fixed-amount discount to the ticket. It does not touch the percentage columns set
    ''' by UpdateDescuentoPorcentaje.
    ''' </summary>
    Public Sub UpdateDescuentoEuros(ByVal Ticket As Integer, ByVal Descuento As Decimal)
        Dim Consulta As New MySqlCommand("UPDATE tpv_tickets SET DescuentoEuros = ?Descuento WHERE id = ?Ticket;")
        Consulta.Parameters.AddWithValue("?Ticket", Ticket)
        Consulta.Parameters.AddWithValue("?Descuento", Descuento)
        VoidGenerico(Consulta, 0)
    End Sub

    ''' <summary>
    ''' Closes the cash session with counted coin and note quantities given as text. i01 to i050
    ''' feed cierre_c1 to cierre_c50, and i1 to i500 feed cierre_e1 to cierre_e500. Only the session
    ''' of this terminal that still has FechaCierre NULL is updated, so once the first call stamps
    ''' the date, later calls match no row. The subquery expects at most one tpv_tpvs row for the
    ''' serial. With more than one, MySQL rejects the statement.
    ''' </summary>
    Public Function UpdateSesionCierra(ByVal i01 As String, ByVal i02 As String, ByVal i05 As String, ByVal i010 As String, ByVal i020 As String, ByVal i050 As String, ByVal i1 As String, ByVal i2 As String, ByVal i5 As String, ByVal i10 As String, ByVal i20 As String, ByVal i50 As String, ByVal i100 As String, ByVal i200 As String, ByVal i500 As String, ByVal Incidencias As String) As DataTable
        Dim Consulta As New MySqlCommand("UPDATE tpv_sesiones SET cierre_c1 = ?cierre_c1, cierre_c2 = ?cierre_c2, cierre_c5 = ?cierre_c5, cierre_c10 = ?cierre_c10, cierre_c20 = ?cierre_c20, cierre_c50 = ?cierre_c50, cierre_e1 = ?cierre_e1, cierre_e2 = ?cierre_e2, cierre_e5 = ?cierre_e5, cierre_e10 = ?cierre_e10, cierre_e20 = ?cierre_e20, cierre_e50 = ?cierre_e50, cierre_e100 = ?cierre_e100, cierre_e200 = ?cierre_e200, cierre_e500 = ?cierre_e500, FechaCierre = ?Fecha, cierre_incidencias = ?cierre_incidencias WHERE idTPV = (SELECT id FROM tpv_tpvs WHERE hddserial = ?hddserial) AND FechaCierre IS NULL;")
        Consulta.Parameters.AddWithValue("?hddserial", hddserial)
        ' The close time is the local clock, formatted as text in MySQL's "yyyy-MM-dd HH:mm:ss"
        ' layout.
        Consulta.Parameters.AddWithValue("?Fecha", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        Consulta.Parameters.AddWithValue("?cierre_incidencias", Incidencias)
        ' An empty or Nothing field is stored as 0. Any other text goes through CDec, which parses
        ' it with the current culture and throws InvalidCastException for text that isn't a
        ' number, before the statement is sent.
        If Not String.IsNullOrEmpty(i01) Then Consulta.Parameters.AddWithValue("?cierre_c1", CDec(i01)) Else Consulta.Parameters.AddWithValue("?cierre_c1", 0)
        If Not String.IsNullOrEmpty(i02) Then Consulta.Parameters.AddWithValue("?cierre_c2", CDec(i02)) Else Consulta.Parameters.AddWithValue("?cierre_c2", 0)
        If Not String.IsNullOrEmpty(i05) Then Consulta.Parameters.AddWithValue("?cierre_c5", CDec(i05)) Else Consulta.Parameters.AddWithValue("?cierre_c5", 0)
        If Not String.IsNullOrEmpty(i010) Then Consulta.Parameters.AddWithValue("?cierre_c10", CDec(i010)) Else Consulta.Parameters.AddWithValue("?cierre_c10", 0)
        If Not String.IsNullOrEmpty(i020) Then Consulta.Parameters.AddWithValue("?cierre_c20", CDec(i020)) Else Consulta.Parameters.AddWithValue("?cierre_c20", 0)
        If Not String.IsNullOrEmpty(i050) Then Consulta.Parameters.AddWithValue("?cierre_c50", CDec(i050)) Else Consulta.Parameters.AddWithValue("?cierre_c50", 0)
        If Not String.IsNullOrEmpty(i1) Then Consulta.Parameters.AddWithValue("?cierre_e1", CDec(i1)) Else Consulta.Parameters.AddWithValue("?cierre_e1", 0)
        If Not String.IsNullOrEmpty(i2) Then Consulta.Parameters.AddWithValue("?cierre_e2", CDec(i2)) Else Consulta.Parameters.AddWithValue("?cierre_e2", 0)
        If Not String.IsNullOrEmpty(i5) Then Consulta.Parameters.AddWithValue("?cierre_e5", CDec(i5)) Else Consulta.Parameters.AddWithValue("?cierre_e5", 0)
        If Not String.IsNullOrEmpty(i10) Then Consulta.Parameters.AddWithValue("?cierre_e10", CDec(i10)) Else Consulta.Parameters.AddWithValue("?cierre_e10", 0)
        If Not String.IsNullOrEmpty(i20) Then Consulta.Parameters.AddWithValue("?cierre_e20", CDec(i20)) Else Consulta.Parameters.AddWithValue("?cierre_e20", 0)
        If Not String.IsNullOrEmpty(i50) Then Consulta.Parameters.AddWithValue("?cierre_e50", CDec(i50)) Else Consulta.Parameters.AddWithValue("?cierre_e50", 0)
        If Not String.IsNullOrEmpty(i100) Then Consulta.Parameters.AddWithValue("?cierre_e100", CDec(i100)) Else Consulta.Parameters.AddWithValue("?cierre_e100", 0)
        If Not String.IsNullOrEmpty(i200) Then Consulta.Parameters.AddWithValue("?cierre_e200", CDec(i200)) Else Consulta.Parameters.AddWithValue("?cierre_e200", 0)
        If Not String.IsNullOrEmpty(i500) Then Consulta.Parameters.AddWithValue("?cierre_e500", CDec(i500)) Else Consulta.Parameters.AddWithValue("?cierre_e500", 0)
        Return GetGenerico(Consulta)
    End Function

    ''' <summary>
    ''' Records a partial count as a new tpv_sesiones_x row linked to the open session. It leaves
    ''' tpv_sesiones itself untouched, so the session stays open and can be counted again any number
    ''' of times. Here the open session is found by hddserial directly on tpv_sesiones, not through
    ''' tpv_tpvs as in UpdateSesionCierra. When no open session matches, the subquery gives NULL for
    ''' idSesion.
    ''' </summary>
    Public Function UpdateSesionCierraParcial(ByVal i01 As String, ByVal i02 As String, ByVal i05 As String, ByVal i010 As String, ByVal i020 As String, ByVal i050 As String, ByVal i1 As String, ByVal i2 As String, ByVal i5 As String, ByVal i10 As String, ByVal i20 As String, ByVal i50 As String, ByVal i100 As String, ByVal i200 As String, ByVal i500 As String, ByVal Incidencias As String) As DataTable
        Dim Consulta As New MySqlCommand("INSERT INTO tpv_sesiones_x (idSesion, idUsuario,cierre_c1,cierre_c2,cierre_c5,cierre_c10,cierre_c20,cierre_c50,cierre_e1,cierre_e2,cierre_e5,cierre_e10,cierre_e20,cierre_e50,cierre_e100,cierre_e200,cierre_e500,cierre_incidencias,FechaCierre) VALUES ((SELECT id FROM tpv_sesiones WHERE hddserial = ?hddserial AND FechaCierre IS NULL), ?idUsuario,?cierre_c1,?cierre_c2,?cierre_c5,?cierre_c10,?cierre_c20,?cierre_c50,?cierre_e1,?cierre_e2,?cierre_e5,?cierre_e10,?cierre_e20,?cierre_e50,?cierre_e100,?cierre_e200,?cierre_e500,?cierre_incidencias,?Fecha);")
        Consulta.Parameters.AddWithValue("?hddserial", hddserial)
        Consulta.Parameters.AddWithValue("?Fecha", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        ' The user comes from the shared UsuarioLogueado, not from a parameter, so someone must be
        ' logged in before a partial count is taken.
        Consulta.Parameters.AddWithValue("?idUsuario", UsuarioLogueado.ID)
        Consulta.Parameters.AddWithValue("?cierre_incidencias", Incidencias)
        ' Each empty field is stored as 0 and each other field is converted with CDec, following
        ' the same rules as in UpdateSesionCierra.
        If Not String.IsNullOrEmpty(i01) Then Consulta.Parameters.AddWithValue("?cierre_c1", CDec(i01)) Else Consulta.Parameters.AddWithValue("?cierre_c1", 0)
        If Not String.IsNullOrEmpty(i02) Then Consulta.Parameters.AddWithValue("?cierre_c2", CDec(i02)) Else Consulta.Parameters.AddWithValue("?cierre_c2", 0)
        If Not String.IsNullOrEmpty(i05) Then Consulta.Parameters.AddWithValue("?cierre_c5", CDec(i05)) Else Consulta.Parameters.AddWithValue("?cierre_c5", 0)
        If Not String.IsNullOrEmpty(i010) Then Consulta.Parameters.AddWithValue("?cierre_c10", CDec(i010)) Else Consulta.Parameters.AddWithValue("?cierre_c10", 0)
        If Not String.IsNullOrEmpty(i020) Then Consulta.Parameters.AddWithValue("?cierre_c20", CDec(i020)) Else Consulta.Parameters.AddWithValue("?cierre_c20", 0)
        If Not String.IsNullOrEmpty(i050) Then Consulta.Parameters.AddWithValue("?cierre_c50", CDec(i050)) Else Consulta.Parameters.AddWithValue("?cierre_c50", 0)
        If Not String.IsNullOrEmpty(i1) Then Consulta.Parameters.AddWithValue("?cierre_e1", CDec(i1)) Else Consulta.Parameters.AddWithValue("?cierre_e1", 0)
        If Not String.IsNullOrEmpty(i2) Then Consulta.Parameters.AddWithValue("?cierre_e2", CDec(i2)) Else Consulta.Parameters.AddWithValue("?cierre_e2", 0)
        If Not String.IsNullOrEmpty(i5) Then Consulta.Parameters.AddWithValue("?cierre_e5", CDec(i5)) Else Consulta.Parameters.AddWithValue("?cierre_e5", 0)
        If Not String.IsNullOrEmpty(i10) Then Consulta.Parameters.AddWithValue("?cierre_e10", CDec(i10)) Else Consulta.Parameters.AddWithValue("?cierre_e10", 0)
        If Not String.IsNullOrEmpty(i20) Then Consulta.Parameters.AddWithValue("?cierre_e20", CDec(i20)) Else Consulta.Parameters.AddWithValue("?cierre_e20", 0)
        If Not String.IsNullOrEmpty(i50) Then Consulta.Parameters.AddWithValue("?cierre_e50", CDec(i50)) Else Consulta.Parameters.AddWithValue("?cierre_e50", 0)
        If Not String.IsNullOrEmpty(i100) Then Consulta.Parameters.AddWithValue("?cierre_e100", CDec(i100)) Else Consulta.Parameters.AddWithValue("?cierre_e100", 0)
        If Not String.IsNullOrEmpty(i200) Then Consulta.Parameters.AddWithValue("?cierre_e200", CDec(i200)) Else Consulta.Parameters.AddWithValue("?cierre_e200", 0)
        If Not String.IsNullOrEmpty(i500) Then Consulta.Parameters.AddWithValue("?cierre_e500", CDec(i500)) Else Consulta.Parameters.AddWithValue("?cierre_e500", 0)
        Return GetGenerico(Consulta)
    End Function

    ''' <summary>
    ''' Only Estado 1 and Estado 2 write anything, and any other value returns without a query. Each
    ''' state stamps its own date and user columns, so moving an order to 2 keeps the reception data
    ''' written by 1.
    ''' </summary>
    Public Sub UpdatePedido(ByVal idPedido As Integer, ByVal Estado As Integer)

        ' State 1 records when the order was received and by whom, using the current local time
        ' and UsuarioLogueado.ID.
        If Estado = 1 Then
            Dim Consulta As New MySqlCommand("UPDATE tpv_pedidos SET Estado = 1, FechaRecepcion = ?Fecha, UsuarioRecepcion = ?Usuario WHERE id = ?idPedido;")
            Consulta.Parameters.AddWithValue("?idPedido", idPedido)
            Consulta.Parameters.AddWithValue("?Usuario", UsuarioLogueado.ID)
            Consulta.Parameters.AddWithValue("?Fecha", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
            VoidGenerico(Consulta, 0)
        ElseIf Estado = 2 Then
            Dim Consulta As New MySqlCommand("UPDATE tpv_pedidos SET Estado = 2, FechaServido = ?Fecha, UsuarioServido = ?Usuario WHERE id = ?idPedido;")
            Consulta.Parameters.AddWithValue("?idPedido", idPedido)
            Consulta.Parameters.AddWithValue("?Usuario", UsuarioLogueado.ID)
            Consulta.Parameters.AddWithValue("?Fecha", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
            VoidGenerico(Consulta, 0)
        End If


    End Sub




End Class
