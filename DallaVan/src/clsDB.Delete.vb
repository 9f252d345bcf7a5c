' Holds the update and delete operations of the database class. Most build a parameterized
' MySqlCommand and hand it to VoidGenerico with 0 as second argument, or to GetGenerico when rows
' must be checked first. Many deletes are soft, setting a flag column (Borrado, Borrada, Activo or
' Activa), while others remove rows outright. Several methods talk to the user through MessageBox,
' asking for confirmation or refusing the action. Exceptions can be formatted into a text report
' raised through the DBError event.
Imports MySql.Data.MySqlClient

Partial Public Class clsDB

    ''' <summary>
    ''' Handler signature taking one message string, the same shape as the report
    ''' defaultErrorHandling raises.
    ''' </summary>
    Public Delegate Sub DBErrorEventHandler(ByVal Mensaje As String)

#Region "UPDATE"

    ''' <summary>
    ''' Rewrites every stock row tied to the sub-line, not just one, forcing format 3 and storing
    ''' the weighed amount negated, e.g. CantidadPesada 250 stores Cantidad -250.
    ''' </summary>
    Public Sub UpdatePesoEnStock_menu(ByVal Linea As Int32, ByVal CantidadPesada As Int32)

        'Actualizamos las menos que pueda haber en el stock
        Dim cmd As New MySqlCommand("UPDATE tpv_stock SET idFormato = ?idFormato, Cantidad = -1 * ?CantidadPesada WHERE idSubLineaPedido = ?Linea")
        cmd.Parameters.AddWithValue("?idFormato", 3)
        cmd.Parameters.AddWithValue("?CantidadPesada", CantidadPesada)
        cmd.Parameters.AddWithValue("?Linea", Linea)
        VoidGenerico(cmd, 0)

    End Sub

    ''' <summary>
    ''' Picks the stock routine by article type. Menu and Elaboracion write nothing here. The returned
    ''' string is a timing trace with START and END stamps, not a result or status.
    ''' </summary>
    Public Function UpdateStock(ByVal TipoArticulo As Articulo.TipoArticulo, ByVal Articulo As Integer, ByVal FormatoArticulo As Integer, ByVal Ticket As Integer, ByVal LineaComanda As Integer, Optional ByVal SubLinea As Integer = 0) As String

        ' Stamps use a 12-hour clock with milliseconds and AM/PM, so START and END can be compared
        ' to time the stock call.
        Dim Debug As String = String.Format("[{0}] UpdateStock START{1}", Date.Now.ToString("hh:mm:ss.fff tt"), vbNewLine)

        ' A type not listed in the cases also falls out of the Select without any stock change,
        ' just like Menu and Elaboracion.
        Select Case TipoArticulo
            Case TipoArticulo.VentaDirecta
                ' All four routines receive article, format, ticket, line and -1. VentaDirecta and
                ' Consumo take an extra 0 before SubLinea, which defaults to 0 when omitted.
                InsertDesestocajeVentaDirecta(Articulo, FormatoArticulo, Ticket, LineaComanda, -1, 0, SubLinea)
            Case TipoArticulo.Consumo
                InsertDesestocajeConsumo(Articulo, FormatoArticulo, Ticket, LineaComanda, -1, 0, SubLinea)
            Case TipoArticulo.Kit
                InsertDesestocajeKit(Articulo, FormatoArticulo, Ticket, LineaComanda, -1, SubLinea)
            Case TipoArticulo.KitStock
                InsertDesestocajeKitStock(Articulo, FormatoArticulo, Ticket, LineaComanda, -1, SubLinea)
            ' Menu and Elaboracion fall through with no stock movement.
            Case TipoArticulo.Menu
            Case TipoArticulo.Elaboracion
        End Select

        Debug &= String.Format("[{0}] UpdateStock END{1}", Date.Now.ToString("hh:mm:ss.fff tt"), vbNewLine)

        Return Debug

    End Function

#End Region

#Region "DELETE"

    Public Sub DeleteArticuloBase(ByVal id As Integer)

        ' The row count is reported to the user as the number of sale formats hanging from this
        ' base article.
        Dim dt As DataTable = db.GetArticulos(id)

        If dt.Rows.Count > 0 Then

            ' Answering No leaves both tables untouched. On Yes, the formats are flagged first and
            ' then the base article.
            If MessageBox.Show(String.Format("El artículo seleccionado contiene {0} formatos de venta. Se eliminarán todos. ¿Desea continuar?", dt.Rows.Count), "Eliminar todo", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                ' Formats are matched through id_articulo, the link to their base, so every format
                ' of this base is flagged at once.
                Dim cmd As New MySqlCommand("UPDATE tpv_articulos SET Borrado = 1 WHERE id_articulo = ?id;")
                cmd.Parameters.AddWithValue("?id", id)
                VoidGenerico(cmd, 0)
                Dim cmd2 As New MySqlCommand("UPDATE tpv_articulos_base SET Borrado = 1 WHERE id = ?id;")
                cmd2.Parameters.AddWithValue("?id", id)
                VoidGenerico(cmd2, 0)

            End If
        Else

            ' With no formats to lose, the base article is flagged without asking.
            Dim cmd3 As New MySqlCommand("UPDATE tpv_articulos_base SET Borrado = 1 WHERE id = ?id;")
            cmd3.Parameters.AddWithValue("?id", id)
            VoidGenerico(cmd3, 0)

        End If

    End Sub

    Public Sub DeleteArticulo(ByVal id As Integer)

        ' Matches the format by its own id, unlike DeleteArticuloBase, which matches by
        ' id_articulo.
        Dim cmd As New MySqlCommand("UPDATE tpv_articulos SET Borrado = 1 WHERE id = ?id;")
        cmd.Parameters.AddWithValue("?id", id)
        VoidGenerico(cmd, 0)

    End Sub

    Public Sub DeleteArticuloPromocion(ByVal Articulo As Integer, ByVal Promocion As Integer)

        Dim cmd As New MySqlCommand("DELETE FROM tpv_articulos_promocion WHERE idArticulo = ?Articulo AND idPromocion = ?Promocion")
        cmd.Parameters.AddWithValue("?Articulo", Articulo)
        cmd.Parameters.AddWithValue("?Promocion", Promocion)
        VoidGenerico(cmd, 0)

    End Sub

    ''' <summary>
    ''' Restaurants, modifiers, coupons, cards, TPVs, suppliers, warehouses and purchases are
    ''' removed with DELETE rather than flagged, so they cannot be recovered through a flag.
    ''' </summary>
    Public Sub DeleteRestaurante(ByVal id As Integer)

        Dim cmd As New MySqlCommand("DELETE FROM tpv_restaurante WHERE id = ?id;")
        cmd.Parameters.AddWithValue("?id", id)
        VoidGenerico(cmd, 0)

    End Sub

    Public Sub DeleteImpuesto(ByVal id As Integer)

        Dim cmd As New MySqlCommand("UPDATE tpv_impuestos SET Borrado = 1 WHERE id = ?id;")
        cmd.Parameters.AddWithValue("?id", id)
        VoidGenerico(cmd, 0)

    End Sub

    Public Sub DeleteModificador(ByVal id As Integer)

        Dim cmd As New MySqlCommand("DELETE FROM tpv_modificadores WHERE id = ?id;")
        cmd.Parameters.AddWithValue("?id", id)
        VoidGenerico(cmd, 0)

    End Sub

    Public Sub DeleteCupon(ByVal id As Integer)

        Dim cmd As New MySqlCommand("DELETE FROM tpv_cupones WHERE id = ?id;")
        cmd.Parameters.AddWithValue("?id", id)
        VoidGenerico(cmd, 0)

    End Sub

    Public Sub DeleteTarjeta(ByVal id As Integer)

        Dim cmd As New MySqlCommand("DELETE FROM tpv_tarjetas WHERE id = ?id;")
        cmd.Parameters.AddWithValue("?id", id)
        VoidGenerico(cmd, 0)

    End Sub

    Public Sub DeleteTPV(ByVal id As Integer)

        Dim cmd As New MySqlCommand("DELETE FROM tpv_tpvs WHERE id = ?id;")
        cmd.Parameters.AddWithValue("?id", id)
        VoidGenerico(cmd, 0)

    End Sub

    Public Sub DeletePermisosUsuario(ByVal id As Integer)

        ' Keyed by idUsuario, so every permission row of the user goes in one call;
        ' DeleteTPVsUsuario works the same way for tpv_usuarios_tpv.
        Dim cmd As New MySqlCommand("DELETE FROM tpv_usuarios_permisos WHERE idUsuario = ?id;")
        cmd.Parameters.AddWithValue("?id", id)
        VoidGenerico(cmd, 0)

    End Sub


    Public Sub DeleteCategoria(ByVal id As Integer)

        ' Only children not yet flagged count, so a category whose children are all soft-deleted
        ' can itself be deleted.
        Dim cmd As New MySqlCommand("SELECT * FROM tpv_categorias WHERE idPadre = ?id AND Borrado = 0")
        cmd.Parameters.AddWithValue("?id", id)

        Dim dt As DataTable = GetGenerico(cmd)

        If dt.Rows.Count > 0 Then

            MessageBox.Show("No puedes eliminar esta categoría porque es padre de otras categorías. Elimina primero sus categorías hijas", "No se puede eliminar", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Else

            'Comprobamos si la categoría a borrar contiene algún artículo.

            Dim cmd2 As New MySqlCommand("SELECT A.id FROM tpv_articulos A INNER JOIN tpv_articulos_base B ON A.id_articulo = B.id WHERE B.Familia = ?id AND B.Borrado = 0 AND A.Borrado = 0 UNION ALL SELECT id FROM tpv_articulos_base WHERE Familia = ?id AND Borrado = 0")
            cmd2.Parameters.AddWithValue("?id", id)

            Dim dt2 As DataTable = GetGenerico(cmd2)

            'Si la categoría contiene algún artículo, no la podrá borrar.

            If dt2.Rows.Count > 0 Then

                MessageBox.Show("No puedes eliminar esta categoría porque contiene artículos. Elimina primero sus artículos", "No se puede eliminar", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Else

                ' Reached only when both checks return no rows.
                Dim cmd3 As New MySqlCommand("UPDATE tpv_categorias SET Borrado = 1 WHERE id = ?id;")
                cmd3.Parameters.AddWithValue("?id", id)
                VoidGenerico(cmd3, 0)

            End If

        End If

    End Sub

    Public Sub DeleteGaleria(ByVal id As Integer)

        ' Same parent check as categories, but icons have no article check before being flagged.
        Dim cmd As New MySqlCommand("SELECT * FROM tpv_iconos WHERE idPadre = ?id AND Borrado = 0")
        cmd.Parameters.AddWithValue("?id", id)

        Dim dt As DataTable = GetGenerico(cmd)

        If dt.Rows.Count > 0 Then

            MessageBox.Show("No puedes eliminar este elemento porque es padre de otros. Elimina primero sus hijos", "No se puede eliminar", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Else

            Dim cmd2 As New MySqlCommand("UPDATE tpv_iconos SET Borrado = 1 WHERE id = ?id;")
            cmd2.Parameters.AddWithValue("?id", id)
            VoidGenerico(cmd2, 0)

        End If

    End Sub

    Public Sub DeleteArticuloBaseRestaurante(ByVal Articulo As Integer)

        ' Drops every restaurant link of the base article.
        Dim cmd As New MySqlCommand("DELETE FROM tpv_articulos_base_restaurantes WHERE ArticuloBase = ?Articulo;")
        cmd.Parameters.AddWithValue("?Articulo", Articulo)
        VoidGenerico(cmd, 0)

    End Sub

    Public Sub DeleteProveedor(ByVal id As Integer)

        Dim cmd As New MySqlCommand("DELETE FROM tpv_proveedores WHERE id = ?id;")
        cmd.Parameters.AddWithValue("?id", id)
        VoidGenerico(cmd, 0)

    End Sub

    Public Sub DeleteAlmacen(ByVal id As Integer)

        Dim cmd As New MySqlCommand("DELETE FROM tpv_almacenes WHERE id = ?id;")
        cmd.Parameters.AddWithValue("?id", id)
        VoidGenerico(cmd, 0)

    End Sub

    Public Sub DeleteCompra(ByVal id As Integer)

        Dim cmd As New MySqlCommand("DELETE FROM tpv_compras WHERE id = ?id;")
        cmd.Parameters.AddWithValue("?id", id)
        VoidGenerico(cmd, 0)

    End Sub


    Public Sub DeleteTPVsUsuario(ByVal usuario As Int32)
        Dim cmd As New MySqlCommand("DELETE FROM tpv_usuarios_tpv WHERE idUsuario = ?usuario;")
        cmd.Parameters.AddWithValue("?usuario", usuario)
        VoidGenerico(cmd, 0)
    End Sub

    Public Sub DeleteGrupoMenu(ByVal id As Integer)
        ' Only the group row goes; its entries in tpv_grupos_menu_articulos are removed by
        ' DeleteArticuloGrupo and DeleteCategoriaGrupo.
        Dim cmd As New MySqlCommand("DELETE FROM tpv_grupos_menu WHERE id = ?id;")
        cmd.Parameters.AddWithValue("?id", id)
        VoidGenerico(cmd, 0)
    End Sub

    Public Sub DeleteArticuloGrupo(ByVal Grupo As Integer, ByVal Articulo As Integer)

        Dim cmd As New MySqlCommand("DELETE FROM tpv_grupos_menu_articulos WHERE idGrupo = ?Grupo AND idArticulo = ?Articulo;")
        cmd.Parameters.AddWithValue("?Grupo", Grupo)
        cmd.Parameters.AddWithValue("?Articulo", Articulo)
        VoidGenerico(cmd, 0)

    End Sub

    Public Sub DeleteCategoriaGrupo(ByVal Grupo As Integer, ByVal Categoria As Integer)

        ' Same table as DeleteArticuloGrupo, matched on the category column instead of the article
        ' column.
        Dim cmd As New MySqlCommand("DELETE FROM tpv_grupos_menu_articulos WHERE idGrupo = ?Grupo AND idCategoria = ?Categoria;")
        cmd.Parameters.AddWithValue("?Grupo", Grupo)
        cmd.Parameters.AddWithValue("?Categoria", Categoria)
        VoidGenerico(cmd, 0)

    End Sub

    Public Sub DeleteIngredienteKit(ByVal idIngredienteKit As Integer)

        Dim cmd As New MySqlCommand("DELETE FROM tpv_ingredientes_kit WHERE id = ?idIngredienteKit;")
        cmd.Parameters.AddWithValue("?idIngredienteKit", idIngredienteKit)
        VoidGenerico(cmd, 0)

    End Sub

    Public Sub DeleteIngredienteComanda(ByVal idIngrediente As Integer)

        Dim cmd As New MySqlCommand("DELETE FROM tpv_comandas_ingredientes WHERE id = ?idIngrediente;")
        cmd.Parameters.AddWithValue("?idIngrediente", idIngrediente)
        VoidGenerico(cmd, 0)

        ' Stock rows whose idSubLineaPedido equals the ingredient id are removed, the same key
        ' UpdatePesoEnStock_menu writes through.
        Dim cmd2 As New MySqlCommand("DELETE FROM tpv_stock WHERE idSubLineaPedido = ?idSubLineaPedido")
        cmd2.Parameters.AddWithValue("?idSubLineaPedido", idIngrediente)
        VoidGenerico(cmd2, 0)

    End Sub

    Public Sub DeleteLineaComanda(ByVal idLinea As Integer)

        Dim cmd As New MySqlCommand("DELETE FROM tpv_comandas WHERE id = ?idLinea;")
        cmd.Parameters.AddWithValue("?idLinea", idLinea)
        VoidGenerico(cmd, 0)

        ' Clears every stock row tied to the order line, so stock no longer reflects the removed
        ' line.
        Dim cmd2 As New MySqlCommand("DELETE FROM tpv_stock WHERE idLineaPedido = ?idLinea")
        cmd2.Parameters.AddWithValue("?idLinea", idLinea)
        VoidGenerico(cmd2, 0)

    End Sub

    Public Sub DeleteCliente(ByVal idCliente As Integer)

        ' Clients, plans and zones are deactivated through their own flag names (Activo, Activa,
        ' Borrada) rather than Borrado.
        Dim cmd As New MySqlCommand("UPDATE tpv_clientes SET Activo = 0 WHERE id = ?id")
        cmd.Parameters.AddWithValue("?id", idCliente)
        VoidGenerico(cmd, 0)

    End Sub

    Public Sub DeletePlano(ByVal idPlano As Integer)

        Dim cmd As New MySqlCommand("UPDATE tpv_planos SET Activa = 0 WHERE id = ?idPlano;")
        cmd.Parameters.AddWithValue("?idPlano", idPlano)
        VoidGenerico(cmd, 0)

    End Sub

    Public Sub DeleteDetallesPlano(ByVal idPlano As Integer)

        ' Plan details are hard-deleted even though DeletePlano only deactivates the plan.
        Dim cmd As New MySqlCommand("DELETE FROM tpv_planos_detalle WHERE idPlano = ?idPlano;")
        cmd.Parameters.AddWithValue("?idPlano", idPlano)
        VoidGenerico(cmd, 0)

    End Sub

    Public Sub DeleteTicket(ByVal idTicket As Integer)

        ' Removes only the ticket row; its tax rows are cleared separately through
        ' DeleteImpuestosTicket.
        Dim cmd As New MySqlCommand("DELETE FROM tpv_tickets WHERE id = ?idTicket;")
        cmd.Parameters.AddWithValue("?idTicket", idTicket)
        VoidGenerico(cmd, 0)

    End Sub

    Public Sub DeleteImpuestosTicket(ByVal idTicket As Integer)

        Dim cmd As New MySqlCommand("DELETE FROM tpv_tickets_impuestos WHERE idTicket = ?idTicket;")
        cmd.Parameters.AddWithValue("?idTicket", idTicket)
        VoidGenerico(cmd, 0)

    End Sub

    Public Sub DeleteUsuario(ByVal idUsuario As Integer)

        Dim cmd As New MySqlCommand("UPDATE tpv_usuarios SET Borrado = 1 WHERE id = ?id")
        cmd.Parameters.AddWithValue("?id", idUsuario)
        VoidGenerico(cmd, 0)

    End Sub

    Public Sub DeleteZona(ByVal idZona As Integer)

        Dim cmd As New MySqlCommand("UPDATE tpv_zonas SET Borrada = 1 WHERE id = ?idZona")
        cmd.Parameters.AddWithValue("?idZona", idZona)
        VoidGenerico(cmd, 0)

    End Sub

#End Region

#Region "Funciones privadas"

    Private Sub defaultErrorHandling(iEx As Exception)
        ' Each part is separated by a blank line; a Nothing InnerException leaves its slot empty,
        ' since String.Format writes null arguments as empty text.
        RaiseEvent DBError(String.Format("Se ha producido un error: {0}{1}{1}InnerException: {2}{1}{1}Source: {3}{1}{1}StackTrace: {4}{1}{1}TargetSite: {5}",
                                         iEx.Message,
                                         vbNewLine,
                                         iEx.InnerException,
                                         iEx.Source,
                                         iEx.StackTrace,
                                         iEx.TargetSite))
    End Sub

#End Region

End Class
