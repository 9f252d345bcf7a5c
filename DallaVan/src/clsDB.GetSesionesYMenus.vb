' Builds parameterised MySQL queries for stock movement history, minimum stock levels, open and
' past cash sessions, a user's terminals and menu groups, and returns each result as a DataTable.
' Every method creates its own MySqlCommand, chooses the SQL text from its arguments, binds values
' with AddWithValue and hands the command to GetGenerico, whose table it returns. GetStockMinimo
' and GetSesionAbierta read the class's hddserial value to limit results to the company or
' terminal it matches, so their results depend on that value at call time. No other state is
' shared between the methods, and none of them needs another to run first.
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient

Partial Public Class clsDB
  ''' <summary>
  ''' Returns the movement history of one article, newest first, choosing among eight SQL texts by
  ''' three tests. The first is whether idAlmacen is above -1, which filters to that warehouse or
  ''' shows all. The second is whether tipo is 5. The third is whether idArticulo is positive, which
  ''' picks a base article with purchases or a single format without them. tipo 5 only changes the
  ''' format queries, adding an `Evento / Cliente` column, and every query shares the same Origen
  ''' and Destino logic. Example: GetStock(-1, 0, 17) runs the all-warehouses, non-5, format query
  ''' for format 17.
  ''' </summary>
  Function GetStock(idAlmacen As Integer, idArticulo As Integer, idArticuloFormato As Integer, Optional tipo As Integer = -1) As DataTable
    Dim cm As MySqlCommand = Nothing
    ' Any value of 0 or more adds WHERE X.idAlmacen = ?idAlmacen to the outer query, so 0 is a
    ' real filter matching rows whose idAlmacen is 0; -1 or lower leaves the outer WHERE out and
    ' lists movements in every warehouse.
    If idAlmacen > -1 Then
      ' With tipo 5 the base-article query is the same as in the Else branch below; only the
      ' format query differs, by also reading S.Pedido and joining tpv_pedidos.
      If tipo = 5 Then   'Pastelería
        ' A positive idArticulo selects the base-article history and idArticuloFormato is ignored;
        ' 0 or a negative value falls through to the per-format history, which reads only
        ' tpv_stock.
        If idArticulo > 0 Then
          ' Purchases and stock movements are merged with UNION ALL, so both halves must keep the
          ' same fifteen columns in the same order; the purchase half supplies a NULL origin, its
          ' warehouse as destination, 'Compra' as Movimiento and empty Elaboracion and Caducidad.
          ' Origen is 'Restaurant > Warehouse' when the origin warehouse exists, else 'Almacén
          ' General' if a destination warehouse exists. Destino is the destination's label;
          ' failing that, 'Almacén General' for destination id 0 with no origin, or for a
          ' non-'Venta' move out of a known warehouse. Example: a purchase into an existing
          ' warehouse 4 shows Origen 'Almacén General' and Destino with warehouse 4's label.
          cm = New MySqlCommand("SELECT X.Movimiento, X.Fecha, " &
                                "  CASE " &
                                "    WHEN AO.Nombre IS NULL THEN CASE WHEN AD.Nombre IS NULL THEN NULL ELSE 'Almacén General' END " &
                                "    ELSE CONCAT (AOR.Nombre, ' > ', AO.Nombre) " &
                                "  END Origen, " &
                                "  CASE " &
                                "    WHEN AD.Nombre IS NULL THEN CASE WHEN AO.Nombre IS NULL THEN CASE WHEN X.idAlmacenDestino = 0 THEN 'Almacén General' ELSE NULL END ELSE CASE WHEN X.Movimiento = 'Venta' THEN NULL ELSE 'Almacén General' END END " &
                                "    ELSE CONCAT (ADR.Nombre, ' > ', AD.Nombre) " &
                                "  END Destino, " &
                                " X.idAlmacen, X.Cantidad, X.Observaciones, X.Almacen, X.CantidadNum, X.Kilos, X.Litros, X.Tipo " &
                                "FROM ( " &
                                "SELECT NULL idAlmacenOrigen, C.idAlmacen idAlmacenDestino, C.idAlmacen, 'Compra' Movimiento, C.Fecha, C.Observaciones, C.id, " &
                                "  CONCAT(CAST(C.Cantidad AS CHAR), ' ', F.Formato) Cantidad, " &
                                "  COALESCE(A.Nombre, 'Almacén General') Almacen, C.Cantidad CantidadNum, F.Kilos, F.Litros, F.Tipo, '' Elaboracion, '' Caducidad " &
                                "FROM tpv_compras C " &
                                "INNER JOIN tpv_formatos F ON C.idFormato = F.id " &
                                "LEFT JOIN tpv_almacenes A ON C.idAlmacen = A.id " &
                                "WHERE C.idArticulo = ?idArticulo " &
                                "UNION ALL " &
                                "SELECT S.idAlmacenOrigen, S.idAlmacenDestino, S.idAlmacen, Movimiento, S.Fecha, S.Observaciones, S.id, " &
                                "  CONCAT(CAST(S.Cantidad AS CHAR), ' ', F.Formato) Cantidad, " &
                                "  COALESCE(AL.Nombre, 'Almacén General') Almacen, S.Cantidad CantidadNum, F.Kilos, F.Litros, F.Tipo, S.Elaboracion, S.Caducidad " &
                                "FROM tpv_stock S " &
                                "INNER JOIN tpv_articulos_base A ON S.idArticuloBase = A.id " &
                                "INNER JOIN tpv_formatos F ON S.idFormato = F.id " &
                                "LEFT JOIN tpv_almacenes AL ON S.idAlmacen = AL.id " &
                                "WHERE S.idArticuloBase = ?idArticulo " &
                                " ) X " &
                                "LEFT JOIN tpv_almacenes AO ON X.idAlmacenOrigen = AO.id " &
                                "LEFT JOIN tpv_restaurante AOR ON AO.id_Restaurante = AOR.id " &
                                "LEFT JOIN tpv_almacenes AD ON X.idAlmacenDestino = AD.id " &
                                "LEFT JOIN tpv_restaurante ADR ON AD.id_Restaurante = ADR.id " &
                                "WHERE X.idAlmacen = ?idAlmacen " &
                                "ORDER BY Fecha DESC;")
          ' Binds only the base-article id here; ?idAlmacen is bound once for every branch after
          ' the If block.
          cm.Parameters.AddWithValue("?idArticulo", idArticulo)
        Else
          ' Per-format history from tpv_stock alone, so purchases are not listed; rows need
          ' matching tpv_articulos, tpv_articulos_base and tpv_formatos entries or the INNER JOINs
          ' drop them. `Evento / Cliente` shows P.EventoCliente only when Pedido is above 0 and ''
          ' otherwise; a positive Pedido with no tpv_pedidos row gives NULL through the LEFT JOIN.
          ' Elaboracion, Lote and Caducidad are renamed to Spanish display headings.
          cm = New MySqlCommand("SELECT X.Movimiento, X.Fecha, " &
                                "  CASE " &
                                "    WHEN AO.Nombre IS NULL THEN CASE WHEN AD.Nombre IS NULL THEN NULL ELSE 'Almacén General' END " &
                                "    ELSE CONCAT(AOR.Nombre, ' > ', AO.Nombre) " &
                                "  END Origen, " &
                                "  CASE " &
                                "    WHEN AD.Nombre IS NULL THEN CASE WHEN AO.Nombre IS NULL THEN CASE WHEN X.idAlmacenDestino = 0 THEN 'Almacén General' ELSE NULL END ELSE CASE WHEN X.Movimiento = 'Venta' THEN NULL ELSE 'Almacén General' END END " &
                                "    ELSE CONCAT(ADR.Nombre, ' > ', AD.Nombre) " &
                                "  END Destino, " &
                                " X.idAlmacen, X.Cantidad, X.Observaciones, X.Almacen, X.CantidadNum, X.Kilos, X.Litros, X.Tipo, Elaboracion `Fecha de envasado`, Lote `Nº de Lote`, Caducidad `Fecha de Caducidad`, CASE WHEN X.Pedido > 0 THEN P.EventoCliente ELSE '' END `Evento / Cliente` " &
                                "FROM (SELECT S.idAlmacenOrigen, S.idAlmacenDestino, S.idAlmacen, Movimiento, S.Fecha, S.Observaciones, S.id, " &
                                "  CONCAT(CAST(S.Cantidad AS CHAR), ' ', F.Formato) Cantidad, " &
                                "  COALESCE(AL.Nombre, 'Almacén General') Almacen, S.Cantidad CantidadNum, F.Kilos, F.Litros, F.Tipo, S.Elaboracion, S.Caducidad, S.Lote, S.Pedido " &
                                "FROM tpv_stock S " &
                                "INNER JOIN tpv_articulos AF ON AF.id = S.idArticuloFormato " &
                                "INNER JOIN tpv_articulos_base A ON AF.id_Articulo = A.id " &
                                "INNER JOIN tpv_formatos F ON S.idFormato = F.id " &
                                "LEFT JOIN tpv_almacenes AL ON S.idAlmacen = AL.id " &
                                "WHERE S.idArticuloFormato = ?idArticuloFormato) X " &
                                "LEFT JOIN tpv_almacenes AO ON X.idAlmacenOrigen = AO.id " &
                                "LEFT JOIN tpv_restaurante AOR ON AO.id_Restaurante = AOR.id " &
                                "LEFT JOIN tpv_almacenes AD ON X.idAlmacenDestino = AD.id " &
                                "LEFT JOIN tpv_restaurante ADR ON AD.id_Restaurante = ADR.id " &
                                "LEFT JOIN tpv_pedidos P ON P.id = X.Pedido " &
                                "WHERE X.idAlmacen = ?idAlmacen " &
                                "ORDER BY Fecha DESC;")
          cm.Parameters.AddWithValue("?idArticuloFormato", idArticuloFormato)
        End If
      Else
        ' Same split as in the tipo 5 branch: a positive idArticulo gives the
        ' purchase-plus-movement history of the base article, anything else the history of format
        ' idArticuloFormato.
        If idArticulo > 0 Then
          ' In MySQL CONCAT returns NULL if any argument is NULL, so a known warehouse whose
          ' restaurant row is missing shows NULL rather than a partial 'Restaurant > Warehouse'
          ' label. The Almacen column instead falls back to 'Almacén General' through COALESCE
          ' when the row's own warehouse id matches nothing.
          cm = New MySqlCommand("SELECT X.Movimiento, X.Fecha, " &
                                "  CASE " &
                                "    WHEN AO.Nombre IS NULL THEN CASE WHEN AD.Nombre IS NULL THEN NULL ELSE 'Almacén General' END " &
                                "    ELSE CONCAT (AOR.Nombre, ' > ', AO.Nombre) " &
                                "  END Origen, " &
                                "  CASE " &
                                "    WHEN AD.Nombre IS NULL THEN CASE WHEN AO.Nombre IS NULL THEN CASE WHEN X.idAlmacenDestino = 0 THEN 'Almacén General' ELSE NULL END ELSE CASE WHEN X.Movimiento = 'Venta' THEN NULL ELSE 'Almacén General' END END " &
                                "    ELSE CONCAT (ADR.Nombre, ' > ', AD.Nombre) " &
                                "  END Destino, " &
                                " X.idAlmacen, X.Cantidad, X.Observaciones, X.Almacen, X.CantidadNum, X.Kilos, X.Litros, X.Tipo " &
                                "FROM ( " &
                                "SELECT NULL idAlmacenOrigen, C.idAlmacen idAlmacenDestino, C.idAlmacen, 'Compra' Movimiento, C.Fecha, C.Observaciones, C.id, " &
                                "  CONCAT(CAST(C.Cantidad AS CHAR), ' ', F.Formato) Cantidad, " &
                                "  COALESCE(A.Nombre, 'Almacén General') Almacen, C.Cantidad CantidadNum, F.Kilos, F.Litros, F.Tipo, '' Elaboracion, '' Caducidad " &
                                "FROM tpv_compras C " &
                                "INNER JOIN tpv_formatos F ON C.idFormato = F.id " &
                                "LEFT JOIN tpv_almacenes A ON C.idAlmacen = A.id " &
                                "WHERE C.idArticulo = ?idArticulo " &
                                "UNION ALL " &
                                "SELECT S.idAlmacenOrigen, S.idAlmacenDestino, S.idAlmacen, Movimiento, S.Fecha, S.Observaciones, S.id, " &
                                "  CONCAT(CAST(S.Cantidad AS CHAR), ' ', F.Formato) Cantidad, " &
                                "  COALESCE(AL.Nombre, 'Almacén General') Almacen, S.Cantidad CantidadNum, F.Kilos, F.Litros, F.Tipo, S.Elaboracion, S.Caducidad " &
                                "FROM tpv_stock S " &
                                "INNER JOIN tpv_articulos_base A ON S.idArticuloBase = A.id " &
                                "INNER JOIN tpv_formatos F ON S.idFormato = F.id " &
                                "LEFT JOIN tpv_almacenes AL ON S.idAlmacen = AL.id " &
                                "WHERE S.idArticuloBase = ?idArticulo " &
                                " ) X " &
                                "LEFT JOIN tpv_almacenes AO ON X.idAlmacenOrigen = AO.id " &
                                "LEFT JOIN tpv_restaurante AOR ON AO.id_Restaurante = AOR.id " &
                                "LEFT JOIN tpv_almacenes AD ON X.idAlmacenDestino = AD.id " &
                                "LEFT JOIN tpv_restaurante ADR ON AD.id_Restaurante = ADR.id " &
                                "WHERE X.idAlmacen = ?idAlmacen " &
                                "ORDER BY Fecha DESC;")
          cm.Parameters.AddWithValue("?idArticulo", idArticulo)
        Else
          ' Same as the tipo 5 format query without S.Pedido, tpv_pedidos and the `Evento /
          ' Cliente` column, so the result has one column fewer; code reading that column needs
          ' tipo 5.
          cm = New MySqlCommand("SELECT X.Movimiento, X.Fecha, " &
                                "  CASE " &
                                "    WHEN AO.Nombre IS NULL THEN CASE WHEN AD.Nombre IS NULL THEN NULL ELSE 'Almacén General' END " &
                                "    ELSE CONCAT (AOR.Nombre, ' > ', AO.Nombre) " &
                                "  END Origen, " &
                                "  CASE " &
                                "    WHEN AD.Nombre IS NULL THEN CASE WHEN AO.Nombre IS NULL THEN CASE WHEN X.idAlmacenDestino = 0 THEN 'Almacén General' ELSE NULL END ELSE CASE WHEN X.Movimiento = 'Venta' THEN NULL ELSE 'Almacén General' END END " &
                                "    ELSE CONCAT (ADR.Nombre, ' > ', AD.Nombre) " &
                                "  END Destino, " &
                                " X.idAlmacen, X.Cantidad, X.Observaciones, X.Almacen, X.CantidadNum, X.Kilos, X.Litros, X.Tipo, Elaboracion `Fecha de envasado`, Lote `Nº de Lote`, Caducidad `Fecha de Caducidad` " &
                                "FROM " &
                                "(SELECT S.idAlmacenOrigen, S.idAlmacenDestino, S.idAlmacen, Movimiento, S.Fecha, S.Observaciones, S.id, " &
                                "  CONCAT(CAST(S.Cantidad AS CHAR), ' ', F.Formato) Cantidad, " &
                                "  COALESCE(AL.Nombre, 'Almacén General') Almacen, S.Cantidad CantidadNum, F.Kilos, F.Litros, F.Tipo, S.Elaboracion, S.Caducidad, S.Lote " &
                                "FROM tpv_stock S " &
                                "INNER JOIN tpv_articulos AF ON AF.id = S.idArticuloFormato " &
                                "INNER JOIN tpv_articulos_base A ON AF.id_Articulo = A.id " &
                                "INNER JOIN tpv_formatos F ON S.idFormato = F.id " &
                                "LEFT JOIN tpv_almacenes AL ON S.idAlmacen = AL.id " &
                                "WHERE S.idArticuloFormato = ?idArticuloFormato " &
                                ") X " &
                                "LEFT JOIN tpv_almacenes AO ON X.idAlmacenOrigen = AO.id " &
                                "LEFT JOIN tpv_restaurante AOR ON AO.id_Restaurante = AOR.id " &
                                "LEFT JOIN tpv_almacenes AD ON X.idAlmacenDestino = AD.id " &
                                "LEFT JOIN tpv_restaurante ADR ON AD.id_Restaurante = ADR.id " &
                                "WHERE X.idAlmacen = ?idAlmacen " &
                                "ORDER BY Fecha DESC;")
          cm.Parameters.AddWithValue("?idArticuloFormato", idArticuloFormato)
        End If
      End If
    Else
      ' This half repeats the four queries above without the outer WHERE on X.idAlmacen, so
      ' movements from every warehouse, including 'Almacén General' rows, come back together,
      ' still newest first.
      If tipo = 5 Then   'Pastelería
        If idArticulo > 0 Then
          ' Identical to the filtered base-article query except that the final WHERE is missing;
          ' the Almacen column is then what tells rows from different warehouses apart.
          cm = New MySqlCommand("SELECT X.Movimiento, X.Fecha, " &
                                "  CASE " &
                                "    WHEN AO.Nombre IS NULL THEN CASE WHEN AD.Nombre IS NULL THEN NULL ELSE 'Almacén General' END " &
                                "    ELSE CONCAT (AOR.Nombre, ' > ', AO.Nombre) " &
                                "  END Origen, " &
                                "  CASE " &
                                "    WHEN AD.Nombre IS NULL THEN CASE WHEN AO.Nombre IS NULL THEN CASE WHEN X.idAlmacenDestino = 0 THEN 'Almacén General' ELSE NULL END ELSE CASE WHEN X.Movimiento = 'Venta' THEN NULL ELSE 'Almacén General' END END " &
                                "    ELSE CONCAT (ADR.Nombre, ' > ', AD.Nombre) " &
                                "  END Destino, " &
                                " X.idAlmacen, X.Cantidad, X.Observaciones, X.Almacen, X.CantidadNum, X.Kilos, X.Litros, X.Tipo " &
                                "FROM ( " &
                                "SELECT NULL idAlmacenOrigen, C.idAlmacen idAlmacenDestino, C.idAlmacen, 'Compra' Movimiento, C.Fecha, C.Observaciones, C.id, " &
                                "  CONCAT(CAST(C.Cantidad AS CHAR), ' ', F.Formato) Cantidad, " &
                                "  COALESCE(A.Nombre, 'Almacén General') Almacen, C.Cantidad CantidadNum, F.Kilos, F.Litros, F.Tipo, '' Elaboracion, '' Caducidad " &
                                "FROM tpv_compras C " &
                                "INNER JOIN tpv_formatos F ON C.idFormato = F.id " &
                                "LEFT JOIN tpv_almacenes A ON C.idAlmacen = A.id " &
                                "WHERE C.idArticulo = ?idArticulo " &
                                "UNION ALL " &
                                "SELECT S.idAlmacenOrigen, S.idAlmacenDestino, S.idAlmacen, Movimiento, S.Fecha, S.Observaciones, S.id, " &
                                "  CONCAT(CAST(S.Cantidad AS CHAR), ' ', F.Formato) Cantidad, " &
                                "  COALESCE(AL.Nombre, 'Almacén General') Almacen, S.Cantidad CantidadNum, F.Kilos, F.Litros, F.Tipo, S.Elaboracion, S.Caducidad " &
                                "FROM tpv_stock S " &
                                "INNER JOIN tpv_articulos_base A ON S.idArticuloBase = A.id " &
                                "INNER JOIN tpv_formatos F ON S.idFormato = F.id " &
                                "LEFT JOIN tpv_almacenes AL ON S.idAlmacen = AL.id " &
                                "WHERE S.idArticuloBase = ?idArticulo " &
                                " ) X " &
                                "LEFT JOIN tpv_almacenes AO ON X.idAlmacenOrigen = AO.id " &
                                "LEFT JOIN tpv_restaurante AOR ON AO.id_Restaurante = AOR.id " &
                                "LEFT JOIN tpv_almacenes AD ON X.idAlmacenDestino = AD.id " &
                                "LEFT JOIN tpv_restaurante ADR ON AD.id_Restaurante = ADR.id " &
                                "ORDER BY Fecha DESC;")
          cm.Parameters.AddWithValue("?idArticulo", idArticulo)
        Else
          ' Unfiltered tipo 5 format history; like its filtered twin it resolves `Evento /
          ' Cliente` through tpv_pedidos when X.Pedido is positive.
          cm = New MySqlCommand("SELECT X.Movimiento, X.Fecha, " &
                                "  CASE " &
                                "    WHEN AO.Nombre IS NULL THEN CASE WHEN AD.Nombre IS NULL THEN NULL ELSE 'Almacén General' END " &
                                "    ELSE CONCAT(AOR.Nombre, ' > ', AO.Nombre) " &
                                "  END Origen, " &
                                "  CASE " &
                                "    WHEN AD.Nombre IS NULL THEN CASE WHEN AO.Nombre IS NULL THEN CASE WHEN X.idAlmacenDestino = 0 THEN 'Almacén General' ELSE NULL END ELSE CASE WHEN X.Movimiento = 'Venta' THEN NULL ELSE 'Almacén General' END END " &
                                "    ELSE CONCAT(ADR.Nombre, ' > ', AD.Nombre) " &
                                "  END Destino, " &
                                " X.idAlmacen, X.Cantidad, X.Observaciones, X.Almacen, X.CantidadNum, X.Kilos, X.Litros, X.Tipo, Elaboracion `Fecha de envasado`, Lote `Nº de Lote`, Caducidad `Fecha de Caducidad`, CASE WHEN X.Pedido > 0 THEN P.EventoCliente ELSE '' END `Evento / Cliente` " &
                                "FROM (SELECT S.idAlmacenOrigen, S.idAlmacenDestino, S.idAlmacen, Movimiento, S.Fecha, S.Observaciones, S.id, " &
                                "  CONCAT(CAST(S.Cantidad AS CHAR), ' ', F.Formato) Cantidad, " &
                                "  COALESCE(AL.Nombre, 'Almacén General') Almacen, S.Cantidad CantidadNum, F.Kilos, F.Litros, F.Tipo, S.Elaboracion, S.Caducidad, S.Lote, S.Pedido " &
                                "FROM tpv_stock S " &
                                "INNER JOIN tpv_articulos AF ON AF.id = S.idArticuloFormato " &
                                "INNER JOIN tpv_articulos_base A ON AF.id_Articulo = A.id " &
                                "INNER JOIN tpv_formatos F ON S.idFormato = F.id " &
                                "LEFT JOIN tpv_almacenes AL ON S.idAlmacen = AL.id " &
                                "WHERE S.idArticuloFormato = ?idArticuloFormato) X " &
                                "LEFT JOIN tpv_almacenes AO ON X.idAlmacenOrigen = AO.id " &
                                "LEFT JOIN tpv_restaurante AOR ON AO.id_Restaurante = AOR.id " &
                                "LEFT JOIN tpv_almacenes AD ON X.idAlmacenDestino = AD.id " &
                                "LEFT JOIN tpv_restaurante ADR ON AD.id_Restaurante = ADR.id " &
                                "LEFT JOIN tpv_pedidos P ON P.id = X.Pedido " &
                                "ORDER BY Fecha DESC;")
          cm.Parameters.AddWithValue("?idArticuloFormato", idArticuloFormato)
        End If
      Else
        ' Non-5 tipo values, including the default -1, land here; the queries match the two above
        ' except that the format one leaves out the order columns.
        If idArticulo > 0 Then
          cm = New MySqlCommand("SELECT X.Movimiento, X.Fecha, " &
                                "  CASE " &
                                "    WHEN AO.Nombre IS NULL THEN CASE WHEN AD.Nombre IS NULL THEN NULL ELSE 'Almacén General' END " &
                                "    ELSE CONCAT (AOR.Nombre, ' > ', AO.Nombre) " &
                                "  END Origen, " &
                                "  CASE " &
                                "    WHEN AD.Nombre IS NULL THEN CASE WHEN AO.Nombre IS NULL THEN CASE WHEN X.idAlmacenDestino = 0 THEN 'Almacén General' ELSE NULL END ELSE CASE WHEN X.Movimiento = 'Venta' THEN NULL ELSE 'Almacén General' END END " &
                                "    ELSE CONCAT (ADR.Nombre, ' > ', AD.Nombre) " &
                                "  END Destino, " &
                                " X.idAlmacen, X.Cantidad, X.Observaciones, X.Almacen, X.CantidadNum, X.Kilos, X.Litros, X.Tipo " &
                                "FROM ( " &
                                "SELECT NULL idAlmacenOrigen, C.idAlmacen idAlmacenDestino, C.idAlmacen, 'Compra' Movimiento, C.Fecha, C.Observaciones, C.id, " &
                                "  CONCAT(CAST(C.Cantidad AS CHAR), ' ', F.Formato) Cantidad, " &
                                "  COALESCE(A.Nombre, 'Almacén General') Almacen, C.Cantidad CantidadNum, F.Kilos, F.Litros, F.Tipo, '' Elaboracion, '' Caducidad " &
                                "FROM tpv_compras C " &
                                "INNER JOIN tpv_formatos F ON C.idFormato = F.id " &
                                "LEFT JOIN tpv_almacenes A ON C.idAlmacen = A.id " &
                                "WHERE C.idArticulo = ?idArticulo " &
                                "UNION ALL " &
                                "SELECT S.idAlmacenOrigen, S.idAlmacenDestino, S.idAlmacen, Movimiento, S.Fecha, S.Observaciones, S.id, " &
                                "  CONCAT(CAST(S.Cantidad AS CHAR), ' ', F.Formato) Cantidad, " &
                                "  COALESCE(AL.Nombre, 'Almacén General') Almacen, S.Cantidad CantidadNum, F.Kilos, F.Litros, F.Tipo, S.Elaboracion, S.Caducidad " &
                                "FROM tpv_stock S " &
                                "INNER JOIN tpv_articulos_base A ON S.idArticuloBase = A.id " &
                                "INNER JOIN tpv_formatos F ON S.idFormato = F.id " &
                                "LEFT JOIN tpv_almacenes AL ON S.idAlmacen = AL.id " &
                                "WHERE S.idArticuloBase = ?idArticulo " &
                                " ) X " &
                                "LEFT JOIN tpv_almacenes AO ON X.idAlmacenOrigen = AO.id " &
                                "LEFT JOIN tpv_restaurante AOR ON AO.id_Restaurante = AOR.id " &
                                "LEFT JOIN tpv_almacenes AD ON X.idAlmacenDestino = AD.id " &
                                "LEFT JOIN tpv_restaurante ADR ON AD.id_Restaurante = ADR.id " &
                                "ORDER BY Fecha DESC;")
          cm.Parameters.AddWithValue("?idArticulo", idArticulo)
        Else
          ' Lists every tpv_stock row for the format across all warehouses with lot and date
          ' columns; a format with no movements matches no rows.
          cm = New MySqlCommand("SELECT X.Movimiento, X.Fecha, " &
                                "  CASE " &
                                "    WHEN AO.Nombre IS NULL THEN CASE WHEN AD.Nombre IS NULL THEN NULL ELSE 'Almacén General' END " &
                                "    ELSE CONCAT (AOR.Nombre, ' > ', AO.Nombre) " &
                                "  END Origen, " &
                                "  CASE " &
                                "    WHEN AD.Nombre IS NULL THEN CASE WHEN AO.Nombre IS NULL THEN CASE WHEN X.idAlmacenDestino = 0 THEN 'Almacén General' ELSE NULL END ELSE CASE WHEN X.Movimiento = 'Venta' THEN NULL ELSE 'Almacén General' END END " &
                                "    ELSE CONCAT (ADR.Nombre, ' > ', AD.Nombre) " &
                                "  END Destino, " &
                                " X.idAlmacen, X.Cantidad, X.Observaciones, X.Almacen, X.CantidadNum, X.Kilos, X.Litros, X.Tipo, Elaboracion `Fecha de envasado`, Lote `Nº de Lote`, Caducidad `Fecha de Caducidad` " &
                                "FROM " &
                                "(SELECT S.idAlmacenOrigen, S.idAlmacenDestino, S.idAlmacen, Movimiento, S.Fecha, S.Observaciones, S.id, " &
                                "  CONCAT(CAST(S.Cantidad AS CHAR), ' ', F.Formato) Cantidad, " &
                                "  COALESCE(AL.Nombre, 'Almacén General') Almacen, S.Cantidad CantidadNum, F.Kilos, F.Litros, F.Tipo, S.Elaboracion, S.Caducidad, S.Lote " &
                                "FROM tpv_stock S " &
                                "INNER JOIN tpv_articulos AF ON AF.id = S.idArticuloFormato " &
                                "INNER JOIN tpv_articulos_base A ON AF.id_Articulo = A.id " &
                                "INNER JOIN tpv_formatos F ON S.idFormato = F.id " &
                                "LEFT JOIN tpv_almacenes AL ON S.idAlmacen = AL.id " &
                                "WHERE S.idArticuloFormato = ?idArticuloFormato " &
                                ") X " &
                                "LEFT JOIN tpv_almacenes AO ON X.idAlmacenOrigen = AO.id " &
                                "LEFT JOIN tpv_restaurante AOR ON AO.id_Restaurante = AOR.id " &
                                "LEFT JOIN tpv_almacenes AD ON X.idAlmacenDestino = AD.id " &
                                "LEFT JOIN tpv_restaurante ADR ON AD.id_Restaurante = ADR.id " &
                                "ORDER BY Fecha DESC;")
          cm.Parameters.AddWithValue("?idArticuloFormato", idArticuloFormato)
        End If
      End If
    End If
    ' Added after the branches so that each of the eight commands gets it in one place; the four
    ' filtered queries read it in their outer WHERE.
    cm.Parameters.AddWithValue("?idAlmacen", idAlmacen)
    ' The command carries only SQL text and parameters here; running it and filling the DataTable
    ' is left to GetGenerico.
    Return GetGenerico(cm)
  End Function

  ''' <summary>
  ''' Returns minimum stock rows for a base article or a format, for each warehouse that has a
  ''' tpv_stock_minimo entry, with the general store first. The derived table A lists a synthetic
  ''' row with id 0 labelled 'Almacen General' and Orden 0, plus each warehouse of any restaurant
  ''' whose company owns a terminal with this hddserial, labelled 'Restaurant &gt; Warehouse' with
  ''' Orden 1. Because the WHERE and the INNER JOIN on tpv_formatos both need a matching S row,
  ''' warehouses without a minimum for the article are left out even though S is LEFT JOINed.
  ''' </summary>
  Public Function GetStockMinimo(idArticuloBase As Integer, idArticuloFormato As Integer) As DataTable
    Dim cm As MySqlCommand = Nothing
    ' A positive idArticuloBase filters tpv_stock_minimo by base article; 0 or less switches to
    ' idArticuloFormato, so a base id of 0 makes the format id the one that counts.
    If idArticuloBase > 0 Then
      ' ORDER BY Orden, Almacen puts the id 0 row first and the rest alphabetically by their
      ' 'Restaurant > Warehouse' label. `Stock mínimo` joins the amount and the format name, e.g.
      ' a Stock of 5 with format 'kg' gives '5 kg', while Stock keeps the number.
      cm = New MySqlCommand("SELECT S.Stock, F.Formato, F.Kilos, F.Litros, F.Tipo, A.Almacen, CONCAT(CAST(S.Stock AS CHAR), ' ', F.Formato) `Stock mínimo` " &
                             "FROM (" &
                             "    SELECT 0 id, 'Almacen General' Almacen, 0 Orden " &
                             "    UNION ALL" &
                             "    SELECT A.id, CONCAT(R.Nombre, ' > ', A.Nombre) Almacen, 1 Orden " &
                             "    FROM tpv_almacenes A " &
                             "    INNER JOIN tpv_restaurante R ON A.id_Restaurante = R.id" &
                             "    INNER JOIN tpv_tpvs T ON R.id_empresa = T.id_empresa AND T.hddserial = ?hddserial" &
                             ") A " &
                             "LEFT JOIN tpv_stock_minimo S ON A.id = S.idAlmacen " &
                             "INNER JOIN tpv_formatos F ON S.idFormato = F.id " &
                             "WHERE S.idArticuloBase = ?idArticuloBase " &
                             "ORDER BY Orden, Almacen;")
      cm.Parameters.AddWithValue("?idArticuloBase", idArticuloBase)
    Else
      ' Same text as the base-article query with only the final filter changed to
      ' S.idArticuloFormato.
      cm = New MySqlCommand("SELECT S.Stock, F.Formato, F.Kilos, F.Litros, F.Tipo, A.Almacen, CONCAT(CAST(S.Stock AS CHAR), ' ', F.Formato) `Stock mínimo` " &
                             "FROM ( " &
                             "    SELECT 0 id, 'Almacen General' Almacen, 0 Orden " &
                             "    UNION ALL" &
                             "    SELECT A.id, CONCAT(R.Nombre, ' > ', A.Nombre) Almacen, 1 Orden " &
                             "    FROM tpv_almacenes A " &
                             "    INNER JOIN tpv_restaurante R ON A.id_Restaurante = R.id" &
                             "    INNER JOIN tpv_tpvs T ON R.id_empresa = T.id_empresa AND T.hddserial = ?hddserial" &
                             ") A " &
                             "LEFT JOIN tpv_stock_minimo S ON A.id = S.idAlmacen " &
                             "INNER JOIN tpv_formatos F ON S.idFormato = F.id " &
                             "WHERE S.idArticuloFormato = ?idArticuloFormato " &
                             "ORDER BY Orden, Almacen;")
      cm.Parameters.AddWithValue("?idArticuloFormato", idArticuloFormato)
    End If
    ' hddserial is the class value; both branches use it inside the derived table to pick the
    ' company whose warehouses are listed.
    cm.Parameters.AddWithValue("?hddserial", hddserial)
    Return GetGenerico(cm)
  End Function

  ''' <summary>
  ''' Returns the open session (FechaCierre NULL) of the terminal whose hddserial matches the class
  ''' value, with the user name and a TotalEnCaja figure. When exactly one row comes back,
  ''' SessionData is set ByRef to a label; with no open session, or more than one, the caller's
  ''' string stays as it was passed.
  ''' </summary>
  Public Function GetSesionAbierta(Optional ByRef SessionData As String = "") As DataTable
    ' TotalEnCaja adds the fifteen stored columns c1 to c50 and e1 to e500 as they are, with no
    ' multiplier per column; in MySQL the sum is NULL if any of them is NULL. The INNER JOIN on
    ' usuarios_con_administradores drops a session whose idUsuario has no row there.
    Dim cm As MySqlCommand = New MySqlCommand("SELECT S.*, U.Nombre, c1+c2+c5+c10+c20+c50+e1+e2+e5+e10+e20+e50+e100+e200+e500 TotalEnCaja " &
                                            "FROM tpv_sesiones S " &
                                            "INNER JOIN tpv_tpvs C ON S.idTPV = C.id " &
                                            "INNER JOIN usuarios_con_administradores U ON S.idUsuario = U.id " &
                                            "WHERE C.hddserial = ?hddserial AND S.FechaCierre IS NULL;")
    cm.Parameters.AddWithValue("?hddserial", hddserial)

    Dim dt As DataTable = GetGenerico(cm)
    ' The label has the form 'Sesión <id> - dd/MM/yyyy HH:mm:ss' on the 24-hour clock; for session
    ' 42 it starts 'Sesión 42 - ' followed by FechaApertura. In .NET format strings '/' and ':'
    ' are replaced by the current culture's date and time separators.
    If dt.Rows.Count = 1 Then SessionData = String.Format("Sesión {0} - {1:dd/MM/yyyy HH:mm:ss}", dt.Rows(0).Item("id"), dt.Rows(0).Item("FechaApertura"))
    Return dt
  End Function

  ''' <summary>
  ''' Fetches a session by id with the same columns as GetSesionAbierta, but without the hddserial
  ''' or FechaCierre tests, so closed sessions and sessions of other terminals are returned too.
  ''' </summary>
  Public Function GetSesion(id As Integer) As DataTable
    ' Shares the TotalEnCaja sum and the two INNER JOINs with GetSesionAbierta; an id whose
    ' terminal or user row is missing gives no rows.
    Dim cm As MySqlCommand = New MySqlCommand("SELECT S.*, U.Nombre, c1+c2+c5+c10+c20+c50+e1+e2+e5+e10+e20+e50+e100+e200+e500 TotalEnCaja " &
                                              "FROM tpv_sesiones S " &
                                              "INNER JOIN tpv_tpvs C ON S.idTPV = C.id " &
                                              "INNER JOIN usuarios_con_administradores U ON S.idUsuario = U.id " &
                                              "WHERE S.id = ?id;")
    cm.Parameters.AddWithValue("?id", id)

    Dim dt As DataTable = GetGenerico(cm)
    Return dt
  End Function

  ''' <summary>
  ''' Returns, for one user, each UT.idTPV entry with the id of its restaurant. The chain runs from
  ''' tpv_usuarios_tpv to tpv_zonas_tpvs through UT.idTPV = ZT.id, then from ZT.idTPV to tpv_tpvs
  ''' and on to tpv_restaurante, so the idTPV column holds a tpv_zonas_tpvs id rather than a
  ''' tpv_tpvs id.
  ''' </summary>
  Public Function GetTPVsUsuario(usuario As Integer) As DataTable
    ' All joins are INNER, so an assignment whose zone, terminal or restaurant row is missing is
    ' dropped instead of coming back with a NULL restaurant.
    Dim cm As MySqlCommand = New MySqlCommand("SELECT UT.idTPV, R.id idRestaurante " &
                                            "FROM tpv_usuarios_tpv UT " &
                                            "INNER JOIN tpv_zonas_tpvs ZT ON UT.idTPV = ZT.id " &
                                            "INNER JOIN tpv_tpvs T ON ZT.idTPV = T.id " &
                                            "INNER JOIN tpv_restaurante R ON T.idRestaurante = R.id " &
                                            "WHERE UT.idUsuario = ?usuario;")
    cm.Parameters.AddWithValue("?usuario", usuario)
    Return GetGenerico(cm)
  End Function

  ''' <summary>
  ''' Lists the groups of menu article articulo with their entries: article entries from the first
  ''' half and category entries from the second, merged with UNION ALL. Comun carries the article
  ''' description or the category name. The final ORDER BY id, Comun applies to the whole union in
  ''' MySQL, so it sorts each group's articles and categories together alphabetically.
  ''' </summary>
  Public Function GetGruposMenu(articulo As Integer) As DataTable
    ' The WHERE tests on AR.Borrado and CAT.Borrado need a matching non-deleted article or
    ' category, so the LEFT JOINs act as inner joins and a group with no live entries does not
    ' appear. An entry with both ids set and both live appears once in each half. COALESCE turns
    ' the unused id into 0, e.g. an entry with only article 7 returns idArticulo 7 and idCategoria
    ' 0. DISTINCT removes duplicates within each half only.
    Dim cm As MySqlCommand = New MySqlCommand(
      "SELECT DISTINCT G.id, G.NombreGrupo, COALESCE(A.idArticulo,0) idArticulo, COALESCE(A.idCategoria,0) idCategoria, AR.Descripcion Articulo, '' Categoria, AR.Descripcion Comun " &
      "FROM tpv_grupos_menu G " &
      " LEFT JOIN tpv_grupos_menu_articulos A " &
      " ON G.id = A.idGrupo " &
      " LEFT JOIN tpv_articulos AR " &
      " ON A.idArticulo = AR.id " &
      " WHERE G.id_articulo = ?articulo AND AR.Borrado = 0 " &
      "UNION ALL " &
      "SELECT DISTINCT G.id, G.NombreGrupo, COALESCE(A.idArticulo,0) idArticulo, COALESCE(A.idCategoria,0) idCategoria, '' Articulo, CAT.Nombre Categoria, CAT.Nombre Comun " &
      "FROM tpv_grupos_menu G " &
      " LEFT JOIN tpv_grupos_menu_articulos A " &
      " ON G.id = A.idGrupo " &
      " LEFT JOIN tpv_categorias CAT " &
      " ON A.idCategoria = CAT.id " &
      " WHERE G.id_articulo = ?articulo AND CAT.Borrado = 0 " &
      "ORDER BY id, Comun;")
    cm.Parameters.AddWithValue("?articulo", articulo)

    Return GetGenerico(cm)
  End Function

  ''' <summary>
  ''' Same result as GetGruposMenu, but the menu article is looked up from idGrupo, so every group
  ''' of that group's menu article is returned, not only idGrupo. An idGrupo with no tpv_grupos_menu
  ''' row makes the subquery NULL, the comparison fails and no rows come back.
  ''' </summary>
  Public Function GetGruposMenuPorGrupo(idGrupo As Integer) As DataTable
    ' The subquery appears in both halves and reads the same ?idGrupo; the Borrado filters,
    ' COALESCE to 0 and ordering by id and Comun match GetGruposMenu.
    Dim cm As MySqlCommand = New MySqlCommand(
      "SELECT DISTINCT G.id, G.NombreGrupo, COALESCE(A.idArticulo,0) idArticulo, COALESCE(A.idCategoria,0) idCategoria, AR.Descripcion Articulo, '' Categoria, AR.Descripcion Comun " &
      "FROM tpv_grupos_menu G " &
      " LEFT JOIN tpv_grupos_menu_articulos A " &
      " ON G.id = A.idGrupo " &
      " LEFT JOIN tpv_articulos AR " &
      " ON A.idArticulo = AR.id " &
      " WHERE G.id_articulo = (SELECT id_articulo FROM tpv_grupos_menu WHERE id = ?idGrupo) AND AR.Borrado = 0 " &
      "UNION ALL " &
      "SELECT DISTINCT G.id, G.NombreGrupo, COALESCE(A.idArticulo,0) idArticulo, COALESCE(A.idCategoria,0) idCategoria, '' Articulo, CAT.Nombre Categoria, CAT.Nombre Comun " &
      "FROM tpv_grupos_menu G " &
      " LEFT JOIN tpv_grupos_menu_articulos A " &
      " ON G.id = A.idGrupo " &
      " LEFT JOIN tpv_categorias CAT " &
      " ON A.idCategoria = CAT.id " &
      " WHERE G.id_articulo = (SELECT id_articulo FROM tpv_grupos_menu WHERE id = ?idGrupo) AND CAT.Borrado = 0 " &
      "ORDER BY id, Comun;")
    cm.Parameters.AddWithValue("?idGrupo", idGrupo)

    Return GetGenerico(cm)
  End Function

End Class
