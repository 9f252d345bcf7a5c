' Read-only catalogue, kit, supplier, purchase and stock queries for the shared database class.
' Each method builds a parameterised MySqlCommand, binds its values and returns whatever
' GetGenerico produces for it. Results are scoped to one company, either through Config.IdEmpresa
' or through a subquery that finds the terminal's company in tpv_tpvs by its hddserial. Stock and
' cost queries bring quantities into common units by multiplying by the format's Kilos or Litros.
' Only GetFormatos(idArticuloBase) runs two queries, where the first result chooses the second.
Imports System.Windows.Forms
Imports System.Drawing
Imports MySql.Data.MySqlClient

Partial Public Class clsDB

#Region "ArticulosFinales"

    ''' <summary>
    ''' Returns one row per format item that is not deleted, is shown in the TPV and belongs to the
    ''' configured company. The restaurant and warehouse joins multiply rows, and the outer GROUP BY
    ''' folds them back into one row per item. Referencia is the id padded with zeros to ten
    ''' characters, so id 42 becomes '0000000042'. Desestocaje joins the unit count and the format
    ''' name, so Unidades 6 gives "6 " followed by the format's name.
    ''' </summary>
    Public Function GetArticulosFinales() As DataTable
        ' Status per row: NULL when the item is not stockable or has no minimum, -1 when the stock
        ' and minimum units differ, 0 when stock is negative or is empty or zero against a
        ' positive minimum, 2 at or above the minimum, otherwise 1. MIN keeps the lowest status
        ' across warehouse and minimum rows, and skips NULLs, so the result is NULL only when
        ' every row is NULL. With no stock row, StockActual.Tipo is NULL, so the -1 test is not
        ' true and the empty-stock test decides. Stock is put into common units before comparing:
        ' 'Unitario' counts as is, 'Peso' is multiplied by Kilos and 'Volumen' by Litros, so 3
        ' packs of a format with Kilos 5 count as 15. Any other Tipo gives NULL, which SUM
        ' ignores. The warehouse list adds a row with id 0 per restaurant, and each minimum is
        ' compared with the stock of its own warehouse.
        Dim cmd As MySqlCommand = New MySqlCommand("SELECT id_articulo, id, Referencia, Descripcion, Familia, Desestocaje, MIN(`Status`) `Status`, TipoArticulo FROM (
	SELECT A.id_articulo,
	A.id,
	LPAD(CAST(A.id AS CHAR), 10, '0') Referencia,
	A.Descripcion,
	C.Nombre Familia,
	CONCAT(CAST(A.Unidades AS CHAR), ' ', F.Formato) Desestocaje,
	CASE WHEN A.Estocable = 0 THEN NULL
		ELSE CASE WHEN StockMinimo IS NULL THEN NULL
			ELSE CASE WHEN StockActual.Tipo <> StockMinimo.Tipo THEN -1
				ELSE CASE WHEN StockActual < 0 OR ((StockActual IS NULL OR StockActual = 0) AND StockMinimo > 0) THEN 0
					ELSE CASE WHEN StockActual >= StockMinimo THEN 2
						ELSE 1
					END
				END
			END
		END
	END `Status`,
	B.TipoArticulo
	FROM tpv_articulos A
	INNER JOIN tpv_articulos_base B ON A.id_articulo = B.id
	INNER JOIN tpv_categorias C ON B.Familia = C.id
	INNER JOIN tpv_articulos_base_restaurantes R ON B.id = R.ArticuloBase
	INNER JOIN tpv_formatos F ON A.Formato = F.id
	LEFT JOIN (
		SELECT A.id idArticuloFormato,AL.id idAlmacen,StockActual,idFormato,Tipo
		FROM tpv_articulos A
		INNER JOIN tpv_articulos_base B ON A.id_Articulo = B.id
		INNER JOIN tpv_articulos_base_restaurantes ABR ON B.id = ABR.ArticuloBase
		INNER JOIN (
			SELECT DISTINCT 0 id, id_Restaurante FROM tpv_almacenes 
			UNION ALL 
			SELECT id, id_Restaurante FROM tpv_almacenes
		) AL ON ABR.Restaurante = AL.id_Restaurante
		LEFT JOIN (
			SELECT idArticuloFormato,idAlmacen,SUM(Calculado) StockActual,idFormato,Tipo
			FROM (
				SELECT A.id idArticuloFormato,C.Cantidad,C.idFormato,F.Tipo,F.Kilos,F.Litros,C.idAlmacen,
				CASE WHEN F.Tipo = 'Unitario' THEN C.Cantidad
					ELSE CASE WHEN F.Tipo = 'Peso' THEN C.Cantidad * F.Kilos
						ELSE CASE WHEN F.Tipo = 'Volumen' THEN C.Cantidad * F.Litros
						END
					END
				END Calculado
				FROM tpv_articulos A
				INNER JOIN tpv_compras C ON C.idArticulo = A.id_articulo
				INNER JOIN tpv_formatos F ON C.idFormato = F.id
				INNER JOIN tpv_articulos_base B ON A.id_articulo = B.id
				WHERE A.Borrado = 0 AND B.idEmpresa = ?idEmpresa
				UNION ALL 
				SELECT S.idArticuloFormato,S.Cantidad,S.idFormato,F.Tipo,F.Kilos,F.Litros,S.idAlmacen,
				CASE WHEN F.Tipo = 'Unitario' THEN S.Cantidad
					ELSE CASE WHEN F.Tipo = 'Peso' THEN S.Cantidad * F.Kilos
						ELSE CASE WHEN F.Tipo = 'Volumen' THEN S.Cantidad * F.Litros
						END
					END
				END Calculado
				FROM tpv_stock S
				INNER JOIN tpv_formatos F ON S.idFormato = F.id
				INNER JOIN tpv_articulos A ON S.idArticuloFormato = A.id
				INNER JOIN tpv_articulos_base B ON A.id_articulo = B.id
				WHERE S.idArticuloFormato > 0 AND B.idEmpresa = ?idEmpresa
			) X GROUP BY idArticuloFormato, idAlmacen
		) SUB  ON A.id = SUB.idArticuloFormato AND AL.id = SUB.idAlmacen AND B.idEmpresa = ?idEmpresa
	) StockActual ON A.id = StockActual.idArticuloFormato
	LEFT JOIN (
		SELECT DISTINCT AR.id idArticuloFormato, SM.idAlmacen, 
		CASE WHEN F.Tipo = 'Unitario' THEN SM.Stock
			ELSE CASE WHEN F.Tipo = 'Peso' THEN SM.Stock * F.Kilos
				ELSE CASE WHEN F.Tipo = 'Volumen' THEN SM.Stock * F.Litros
				END
			END
		END StockMinimo, SM.idFormato, F.Tipo 
		FROM tpv_articulos AR
		INNER JOIN tpv_articulos_base_restaurantes ABR ON AR.id_articulo = ABR.ArticuloBase
		INNER JOIN tpv_restaurante R ON ABR.Restaurante = R.id
		INNER JOIN tpv_almacenes AL ON ABR.Restaurante = AL.id_Restaurante
		INNER JOIN tpv_stock_minimo SM ON (AL.id = SM.idAlmacen OR SM.idAlmacen = 0) AND AR.id = SM.idArticuloFormato
		INNER JOIN tpv_formatos F ON SM.idFormato = F.id
		INNER JOIN tpv_articulos_base B ON AR.id_articulo = B.id
		LEFT JOIN tpv_almacenes AL2 ON SM.idAlmacen = AL2.id
		WHERE B.idEmpresa = ?idEmpresa
	) StockMinimo ON A.id = StockMinimo.idArticuloFormato AND StockActual.idAlmacen = StockMinimo.idAlmacen
	WHERE A.Borrado = 0 AND B.Borrado = 0 AND A.EnTPV = 1 AND B.idEmpresa = ?idEmpresa
) X GROUP BY id_articulo , id , Referencia , Descripcion , Familia , Desestocaje ORDER BY Descripcion;")
        ' The same named parameter fills every ?idEmpresa in the statement, including those inside
        ' the nested stock and minimum subqueries.
        cmd.Parameters.AddWithValue("?idEmpresa", Config.IdEmpresa)
        Return GetGenerico(cmd)
    End Function

    ''' <summary>
    ''' Lists the items linked to one promotion with their four price tariffs. P.id is the id of the
    ''' link row, not of the item. Links to deleted items are left out.
    ''' </summary>
    Public Function GetArticulosPromocion(ByVal Promocion As Integer) As DataTable
        Dim cmd As MySqlCommand = New MySqlCommand("SELECT P.id, P.idArticulo, A.Descripcion, A.Tarifa1, A.Tarifa2, A.Tarifa3, A.Tarifa4
                                                   FROM tpv_articulos_promocion P
                                                   INNER JOIN tpv_articulos A ON P.idArticulo = A.id
                                                   WHERE P.idPromocion = ?Promocion AND A.Borrado = 0")
        cmd.Parameters.AddWithValue("?Promocion", Promocion)
        Return GetGenerico(cmd)
    End Function

    ''' <summary>
    ''' Base items offered for purchase: only TipoArticulo 1 or 2, not deleted, and in the company
    ''' of the terminal whose hddserial matches. If no terminal has that serial, the join yields an
    ''' empty table.
    ''' </summary>
    Public Function GetArticulosParaComprar() As DataTable
        Dim cmd As MySqlCommand = New MySqlCommand("SELECT B.id, B.Descripcion Nombre FROM tpv_articulos_base B INNER JOIN tpv_tpvs T ON B.idEmpresa = T.id_empresa WHERE T.hddserial = ?hddserial AND B.Borrado = 0 AND B.TipoArticulo IN (1 , 2) ORDER BY B.Descripcion;")
        cmd.Parameters.AddWithValue("?hddserial", hddserial)
        Return GetGenerico(cmd)
    End Function

    ''' <summary>
    ''' Format items of one family for the TPV. A row needs a non-empty DescripcionTPV, must not be
    ''' deleted at either level and must have EnTPV set. The tax percentage and tax name come from
    ''' the base item's tax. The family id is the only scope, with no company filter.
    ''' </summary>
    Public Function GetArticulosCategoria(ByVal id_categoria As Integer) As DataTable
        Dim cmd As MySqlCommand = New MySqlCommand("SELECT A.id, A.DescripcionTPV, B.Familia, A.Foto, Tarifa1, Tarifa2, Tarifa3, Tarifa4, A.id_articulo, A.Referencia, A.Descripcion, A.Unidades, A.Formato, A.Rendimiento, I.Porcentaje Impuesto, I.NombreImpuesto, B.TipoArticulo, B.Barra, B.Cocina
                                                    FROM tpv_articulos A
                                                    INNER JOIN tpv_articulos_base B ON A.id_articulo = B.id
                                                    INNER JOIN tpv_impuestos I ON B.Impuesto = I.id
                                                    WHERE A.DescripcionTPV <> '' 
                                                    AND B.Familia = ?id_categoria
                                                    AND A.Borrado = 0
                                                    AND B.Borrado = 0
                                                    AND A.EnTPV = 1")
        cmd.Parameters.AddWithValue("?id_categoria", id_categoria)
        Return GetGenerico(cmd)
    End Function

#End Region

#Region "Formatos"

    ''' <summary>
    ''' All formats, ordered by Kilos and then by Litros, so formats with no weight come first.
    ''' </summary>
    Public Function GetFormatos() As DataTable
        Dim cmd As MySqlCommand = New MySqlCommand("SELECT * FROM tpv_formatos ORDER BY Kilos, Litros")
        Return GetGenerico(cmd)
    End Function

    ''' <summary>
    ''' The parameter is matched against idTipo, not the format's own id, so one call can return
    ''' several formats that share a type.
    ''' </summary>
    Public Function GetFormatosSolo(ByVal id As Integer) As DataTable
        Dim cmd As MySqlCommand = New MySqlCommand("SELECT * FROM tpv_formatos WHERE idTipo = ?id ORDER BY Kilos, Litros")
        cmd.Parameters.AddWithValue("?id", id)
        Return GetGenerico(cmd)
    End Function

    ''' <summary>
    ''' Gives one row per distinct pair of idTipo and Alias among purchase formats, renamed to id
    ''' and Formato. An idTipo with two different aliases therefore appears twice.
    ''' </summary>
    Public Function GetFormatosCompra() As DataTable
        Dim cmd As MySqlCommand = New MySqlCommand("SELECT DISTINCT idTipo id, Alias Formato FROM tpv_formatos WHERE Compra = 1 ORDER BY idTipo;")
        Return GetGenerico(cmd)
    End Function

    ''' <summary>
    ''' Same list as GetFormatosCompra, but it leaves out the format row whose id is 1. That filter
    ''' is on the row id, not on idTipo.
    ''' </summary>
    Public Function GetFormatosCompraSinUnidades() As DataTable
        Dim cmd As MySqlCommand = New MySqlCommand("SELECT DISTINCT idTipo id, Alias Formato FROM tpv_formatos WHERE Compra = 1 AND id > 1 ORDER BY idTipo;")
        Return GetGenerico(cmd)
    End Function

    ''' <summary>
    ''' Runs two steps: it reads the base item's FormatoCompra and TipoArticulo, then picks which
    ''' format list to return. The base item must exist, because Rows(0) throws when the first query
    ''' returns no row.
    ''' </summary>
    Public Function GetFormatos(ByVal idArticuloBase As Integer) As DataTable
        Dim cmd As MySqlCommand = New MySqlCommand("SELECT FormatoCompra, TipoArticulo FROM tpv_articulos_base WHERE id = ?idArticuloBase;")
        cmd.Parameters.AddWithValue("?idArticuloBase", idArticuloBase)

        Dim Fs As DataTable = GetGenerico(cmd)
        Dim Siguiente As MySqlCommand = Nothing

        ' OrElse short-circuits, so CInt never sees DBNull. Either NULL or 0 means the item has no
        ' fixed purchase format, and its article type decides instead.
        If IsDBNull(Fs.Rows(0)("FormatoCompra")) OrElse CInt(Fs.Rows(0)("FormatoCompra")) = 0 Then
            Select Case CInt(Fs.Rows(0)("TipoArticulo"))
                ' Types 3, 4 and 6 get only the format row with id 1.
                Case 3, 4, 6
                    Siguiente = New MySqlCommand("SELECT * FROM tpv_formatos WHERE id = 1")
                Case 5
                    ' Type 5 gets every format except rows 1 and 4. Every other type, including
                    ' one not listed here, gets the full list.
                    Siguiente = New MySqlCommand("SELECT * FROM tpv_formatos WHERE id NOT IN (1,4) ORDER BY Kilos, Litros")
                Case Else
                    Siguiente = New MySqlCommand("SELECT * FROM tpv_formatos ORDER BY Kilos, Litros")
            End Select

        Else
            ' A fixed FormatoCompra is used as an idTipo value, so FormatoCompra 2 returns all
            ' formats whose idTipo is 2, in the same order as the other branches.
            Siguiente = New MySqlCommand("SELECT * FROM tpv_formatos WHERE idTipo = ?idTipo ORDER BY Kilos, Litros")
            Siguiente.Parameters.AddWithValue("?idTipo", CInt(Fs.Rows(0)("FormatoCompra")))

        End If

        ' Each branch assigns Siguiente, so the command run here is never Nothing.
        Return GetGenerico(Siguiente)
    End Function

    ''' <summary>
    ''' Yield table rows, highest id first.
    ''' </summary>
    Public Function GetRendimientos() As DataTable
        Dim cmd As MySqlCommand = New MySqlCommand("SELECT * FROM tpv_rendimientos ORDER BY id DESC")
        Return GetGenerico(cmd)
    End Function

#End Region

#Region "Kit"

    ''' <summary>
    ''' Builds the ingredient picker for kits from two halves joined by UNION ALL. Base items with
    ''' EnKit carry their own id and idIngredienteFormato 0. Format items with EnKit carry id 0 and
    ''' their id in idIngredienteFormato, so callers can tell the two kinds apart. Only base items
    ''' get prices, averaged from their purchases. A purchase counts per unit when its format has
    ''' neither Kilos nor Litros, per litre when it has only Litros, and per kilo when it has only
    ''' Kilos. For example, Importe 20 for Cantidad 4 of a format with Kilos 2.5 gives a price per
    ''' kilo of 20 / (4 × 2.5) = 2.
    ''' </summary>
    Public Function GetIngredientesParaKit(ByVal Excepcion As Integer) As DataTable
        Dim cmd As MySqlCommand = New MySqlCommand("SELECT X.FormatoCompra, X.id, 0 idIngredienteFormato, Descripcion, Tipo, 
                                                        ROUND(AVG(PrecioPorUnidad),2) PrecioPorUnidad, 
                                                        ROUND(AVG(PrecioPorLitro),2) PrecioPorLitro, 
                                                        ROUND(AVG(PrecioPorKilo),2) PrecioPorKilo
                                                        FROM
                                                            (SELECT A.FormatoCompra, A.id, A.Descripcion, F.Tipo,
                                                                CASE WHEN F.Kilos = 0 AND F.Litros = 0 THEN Importe / Cantidad
                                                                    ELSE 0
                                                                END PrecioPorUnidad,
                                                                CASE WHEN F.Kilos = 0 AND F.Litros != 0 THEN Importe / (Cantidad * Litros)
                                                                    ELSE 0
                                                                END PrecioPorLitro,
                                                                CASE WHEN F.Kilos != 0 AND F.Litros = 0 THEN Importe / (Cantidad * Kilos)
                                                                    ELSE 0
                                                                END PrecioPorKilo
                                                            FROM tpv_articulos_base A
                                                            LEFT JOIN tpv_compras C ON A.id = C.idArticulo
                                                            LEFT JOIN tpv_formatos F ON C.idFormato = F.id
                                                            WHERE A.Borrado = 0
                                                            AND A.EnKit = 1
                                                            AND A.idEmpresa = (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial)) X
                                                        GROUP BY id , Descripcion , Tipo
                                                        UNION ALL SELECT B.FormatoCompra,
                                                            0 id,
                                                            A.id idIngredienteFormato,
                                                            A.Descripcion,
                                                            F.Tipo, 
                                                            0 PrecioPorUnidad, 
                                                            0 PrecioPorLitro, 
                                                            0 PrecioPorKilo
                                                        FROM
                                                            tpv_articulos A
                                                            INNER JOIN tpv_formatos F ON A.Formato = F.id
                                                            INNER JOIN tpv_articulos_base B ON A.id_articulo = B.id
                                                        WHERE
                                                            A.Borrado = 0
                                                            AND A.EnKit = 1
                                                            AND A.id != ?Excepcion
                                                            AND B.idEmpresa = (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial)
                                                        ORDER BY Descripcion;")
        ' Excepcion removes one format item, by id, from the second half only. Base items are
        ' never filtered by it.
        cmd.Parameters.AddWithValue("?Excepcion", Excepcion)
        ' A base item with no purchases still appears: its LEFT JOIN columns are NULL, every CASE
        ' test fails, and it gets one row with Tipo NULL and three zero prices.
        cmd.Parameters.AddWithValue("?hddserial", hddserial)
        Return GetGenerico(cmd)
    End Function

    ''' <summary>
    ''' Lists the required kit lines (idTipoIngrediente 1) of one item. The description comes from
    ''' the base item when idIngrediente matches one, and from the format item when
    ''' idIngredienteFormato matches one. A line whose matching ingredient is deleted is dropped
    ''' from that half.
    ''' </summary>
    Public Function GetIngredientesBaseArticulo(ByVal Articulo As Integer) As DataTable
        Dim cmd As MySqlCommand = New MySqlCommand("SELECT K.id, B.Descripcion, K.idIngrediente, K.idIngredienteFormato
                                                FROM tpv_ingredientes_kit K
                                                INNER JOIN tpv_articulos_base B ON K.idIngrediente = B.id
                                                WHERE K.idArticulo = ?Articulo 
                                                AND K.idTipoIngrediente = 1
                                                AND B.Borrado = 0
                                                UNION ALL
                                                SELECT K.id, A.Descripcion, K.idIngrediente, K.idIngredienteFormato
                                                FROM tpv_ingredientes_kit K
                                                INNER JOIN tpv_articulos A ON K.idIngredienteFormato = A.id
                                                WHERE K.idArticulo = ?Articulo 
                                                AND K.idTipoIngrediente = 1
                                                AND A.Borrado = 0")
        cmd.Parameters.AddWithValue("?Articulo", Articulo)
        Return GetGenerico(cmd)
    End Function

    ''' <summary>
    ''' Same two-half lookup as GetIngredientesBaseArticulo, but for optional lines
    ''' (idTipoIngrediente 2), and it returns only the line id and description.
    ''' </summary>
    Public Function GetIngredientesOpcionalesArticulo(ByVal Articulo As Integer) As DataTable
        Dim cmd As MySqlCommand = New MySqlCommand("SELECT K.id, B.Descripcion 
                                                 FROM tpv_ingredientes_kit K 
                                                 INNER JOIN tpv_articulos_base B ON idIngrediente = B.id 
                                                 WHERE K.idArticulo = ?Articulo 
                                                 AND K.idTipoIngrediente = 2
                                                 AND B.Borrado = 0
                                                 UNION ALL
                                                 SELECT K.id, A.Descripcion 
                                                 FROM tpv_ingredientes_kit K 
                                                 INNER JOIN tpv_articulos A ON idIngredienteFormato = A.id 
                                                 WHERE K.idArticulo = ?Articulo
                                                 AND K.idTipoIngrediente = 2
                                                 AND A.Borrado = 0")
        cmd.Parameters.AddWithValue("?Articulo", Articulo)
        Return GetGenerico(cmd)
    End Function

    ''' <summary>
    ''' Raw kit lines of every ingredient type for one item, with no joins or deletion checks.
    ''' </summary>
    Public Function GetIngredientesKit(ByVal Articulo As Integer) As DataTable
        Dim cmd As MySqlCommand = New MySqlCommand("SELECT * FROM tpv_ingredientes_kit WHERE idArticulo = ?Articulo")
        cmd.Parameters.AddWithValue("?Articulo", Articulo)
        Return GetGenerico(cmd)
    End Function

    ''' <summary>
    ''' Costs each required line of one kit. The quantity is brought into base units: multiplied by
    ''' Kilos if the format has kilos, otherwise by Litros if it has litres, otherwise kept as a
    ''' count. The unit cost comes from the company's average for a base ingredient, and falls back
    ''' to the kit view's cost for a format ingredient. For example, Cantidad 2 of a format with
    ''' Kilos 0.5 at 3.456 per unit costs 1 × 3.456, shown as 3.46. When no cost is found, the
    ''' product is NULL and COALESCE shows 0.
    ''' </summary>
    Public Function GetCosteElaboracionKitDetalle(ByVal idArticulo As Integer) As DataTable
        Dim cmd As MySqlCommand = New MySqlCommand("SELECT idArticulo, 
                                                                    	CASE WHEN idIngrediente > 0 THEN B.Descripcion ELSE A.Descripcion END Articulo, 
                                                                        ing.Cantidad, 
                                                                        ing.Formato, 
                                                                        COALESCE(ROUND(CantidadR*CosteUnitarioMedio,2),0) Coste 
                                                                    FROM (
                                                                    	SELECT K.idArticulo, K.idIngrediente, K.idIngredienteFormato, K.Cantidad, F.Formato, 
                                                                            CASE WHEN F.Kilos > 0 THEN K.Cantidad * F.Kilos
                                                                                ELSE CASE WHEN F.Litros > 0 THEN K.Cantidad * F.Litros
                                                                                    ELSE K.Cantidad
                                                                                END
                                                                            END CantidadR, 
                                                                            CASE WHEN Costes.CosteUnitarioMedio IS NULL THEN vw.CosteUnitario ELSE Costes.CosteUnitarioMedio END CosteUnitarioMedio
                                                                    	FROM tpv_ingredientes_kit K
                                                                        LEFT JOIN _vw_costes_unitarios_medios Costes ON K.idIngrediente = Costes.idArticulo AND Costes.idEmpresa = (SELECT T.id_empresa FROM tpv_tpvs T WHERE hddserial = ?hddserial)
                                                                    	INNER JOIN tpv_formatos F ON K.idFormato = F.id
                                                                        LEFT JOIN _vw_coste_unitario_articulos_kit vw ON K.idIngredienteFormato = vw.id
                                                                        WHERE K.idTipoIngrediente = 1
                                                                    ) ing
                                                                    	LEFT JOIN tpv_articulos_base B ON ing.idIngrediente = B.id
                                                                        LEFT JOIN tpv_articulos A ON ing.idIngredienteFormato = A.id
                                                                        WHERE idArticulo = ?idArticulo;")
        ' The inner subquery reads kit lines of every item, and only the outer WHERE narrows them
        ' to ?idArticulo. Named parameters make the binding order irrelevant.
        cmd.Parameters.AddWithValue("?idArticulo", idArticulo)
        cmd.Parameters.AddWithValue("?hddserial", hddserial)
        Return GetGenerico(cmd)
    End Function

    ''' <summary>
    ''' Lists the required lines of one kit with their quantity and format name, taking the name
    ''' from the base ingredient when idIngrediente is above 0. Unidades belongs to the kit item
    ''' itself, through A2, so every row repeats the same value. The INNER JOIN drops any line whose
    ''' idFormato has no format row.
    ''' </summary>
    Public Function GetIngredientesKitConDetalle(ByVal Articulo As Integer) As DataTable
        Dim cmd As MySqlCommand = New MySqlCommand("SELECT K.id,
	                                                K.idArticulo,
		                                            CASE WHEN K.idIngrediente > 0 THEN B.Descripcion
			                                            ELSE A.Descripcion
		                                            END Ingrediente,
		                                            K.Cantidad,
		                                            F.Formato,
		                                            A2.Unidades
                                                    FROM tpv_ingredientes_kit K
                                                    LEFT JOIN tpv_articulos_base B ON K.idIngrediente = B.id
                                                    LEFT JOIN tpv_articulos A ON K.idIngredienteFormato = A.id
                                                    LEFT JOIN tpv_articulos A2 ON K.idArticulo = A2.id
                                                    INNER JOIN tpv_formatos F ON K.idFormato = F.id
                                                    WHERE K.idTipoIngrediente = 1
                                                    AND K.idArticulo = ?Articulo")
        cmd.Parameters.AddWithValue("?Articulo", Articulo)
        Return GetGenerico(cmd)
    End Function

#End Region

#Region "Proveedores"

    ''' <summary>
    ''' Suppliers of the terminal's company. When no terminal has this hddserial, the subquery gives
    ''' NULL, the comparison is never true and the table is empty.
    ''' </summary>
    Public Function GetProveedores() As DataTable
        Dim cmd As MySqlCommand = New MySqlCommand("SELECT * FROM tpv_proveedores WHERE id_empresa = (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial)")
        cmd.Parameters.AddWithValue("?hddserial", hddserial)
        Return GetGenerico(cmd)
    End Function

    ''' <summary>
    ''' Reads the view instead of the table, and also keeps its rows whose id_empresa is NULL,
    ''' alongside the company's own suppliers.
    ''' </summary>
    Public Function GetProveedores(ByVal ConTodos As Boolean) As DataTable
        Dim cmd As MySqlCommand = New MySqlCommand("SELECT * FROM _vw_proveedores_con_todos WHERE (id_empresa IS NULL OR id_empresa = (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial))")
        cmd.Parameters.AddWithValue("?hddserial", hddserial)
        Return GetGenerico(cmd)
    End Function

#End Region

#Region "Compras"

    Public Function GetMovimientos() As DataTable
        Dim cmd As MySqlCommand = New MySqlCommand("SELECT 'Todos los movimientos' Nombre, 0 O UNION ALL 
        SELECT 'Compra' Nombre, 1 O UNION ALL SELECT 'Salida Manual' Nombre, 1 O UNION ALL SELECT 'Entrada Manual' Nombre, 1 O UNION ALL SELECT 'Traspaso' Nombre, 1 O UNION ALL SELECT 'Pedido recibido' Nombre, 1 O UNION ALL SELECT 'Elaboración Pedido' Nombre, 1 O ORDER BY O, Nombre")

        Return GetGenerico(cmd)
    End Function

    ''' <summary>
    ''' Purchases into one warehouse for the configured company, newest first. A purchase whose
    ''' idAlmacen has no warehouse row, such as 0, is labelled 'Almacen General', so passing 0 lists
    ''' those purchases. The INNER JOINs drop purchases whose base item is deleted or whose format
    ''' or supplier row is missing.
    ''' </summary>
    Public Function GetCompras(ByVal Almacen As Integer) As DataTable
        Dim cmd As MySqlCommand = New MySqlCommand("SELECT C.Fecha,
                                            C.id,
                                            A.Descripcion,
                                            C.Cantidad,
                                            F.Formato,
                                            C.Importe,
                                            P.Nombre Proveedor,
                                            COALESCE(AL.Nombre, 'Almacen General') Almacen,
                                            C.Observaciones,
                                            C.idArticulo,
                                            C.idFormato,
                                            C.idProveedor,
                                            C.idAlmacen 
                                            FROM tpv_compras C
                                            INNER JOIN tpv_articulos_base A ON C.idArticulo = A.id
                                            INNER JOIN tpv_formatos F ON C.idFormato = F.id
                                            INNER JOIN tpv_proveedores P ON C.idProveedor = P.id
                                            LEFT JOIN tpv_almacenes AL ON C.idAlmacen = AL.id
                                            WHERE A.Borrado = 0 AND C.idAlmacen = ?Almacen AND A.idEmpresa = ?idEmpresa
                                            ORDER BY C.Fecha DESC;")
        cmd.Parameters.AddWithValue("?Almacen", Almacen)
        cmd.Parameters.AddWithValue("?idEmpresa", Config.IdEmpresa)
        Return GetGenerico(cmd)
    End Function

#End Region

#Region "Stock"

    ''' <summary>
    ''' Builds the stock table from three UNION ALL parts and sums them per item, format and
    ''' warehouse. The first part takes movements from _vw_stock and converts them: 3 packs of a
    ''' format with Kilos 2 become Cantidad 6 labelled 'Kilos'. The second and third parts add
    ''' zero-quantity rows for each minimum set on a base item, whose reference is 'B' plus ten
    ''' digits, and on a format item, whose reference is ten digits. Items with a minimum but no
    ''' movements therefore still appear, and the zeros leave SUM unchanged. Rows merge only when
    ''' every grouped column matches, including the Formato text and idFormato. The final LEFT JOIN
    ''' attaches a minimum only when base id, format id, warehouse and idFormato are all equal.
    ''' </summary>
    Public Function GetStock2() As DataTable
        Dim cmd As MySqlCommand = New MySqlCommand("SELECT S.Referencia,
	S.`Artículo`,
	S.`Tipo de Artículo`,
    S.Familia,
	S.Cantidad,
	S.Formato,
	CONCAT(CAST(ROUND(S.Cantidad, 2) AS CHAR), ' ', S.Formato) `Stock actual`,
    S.idFormato,
	S.`Almacén`,
    S.idEmpresa,
	S.idArticuloBase,
	S.idArticuloFormato,
	S.TipoArticulo,
    S.idFamilia,
    S.idAlmacen,
    M.StockMinimo,
    CONCAT(CAST(M.StockMinimo AS CHAR), ' ', S.Formato) `Stock Minimo`
FROM
	(SELECT Referencia,
		`Artículo`,
		`Tipo de Artículo`,
		Familia,
		SUM(Cantidad) Cantidad,
        Formato,
		idFormato,
	`Almacén`,
	idEmpresa,
	idArticuloBase,
	idArticuloFormato,
	TipoArticulo,
	idFamilia,
	idAlmacen
	FROM 
	(SELECT 
		S.Referencia,
		S.`Artículo`,
		S.`Tipo de artículo`,
		S.Familia,
		CASE WHEN F.Kilos > 0 THEN S.Cantidad * F.Kilos
			ELSE CASE WHEN F.Litros > 0 THEN S.Cantidad * F.Litros
				ELSE S.Cantidad
			END
		END Cantidad,
		CASE WHEN F.Kilos > 0 THEN 'Kilos'
			ELSE CASE WHEN F.Litros > 0 THEN 'Litros'
				ELSE 'Unidades'
			END
		END Formato,
		CASE WHEN F.Kilos > 0 THEN 6
			ELSE CASE WHEN F.Litros > 0 THEN 7
				ELSE 1
			END
		END idFormato,
		S.`Almacen de destino` `Almacén`,
		S.idEmpresa,
		COALESCE(S.idArticuloBase, 0) idArticuloBase,
		COALESCE(S.idArticuloFormato, 0) idArticuloFormato,
            S.TipoArticulo,
		S.idFamilia,
            S.idAlmacen
		FROM _vw_stock S
		INNER JOIN tpv_formatos F ON S.Formato = F.id
		INNER JOIN tpv_tpvs T ON S.idEmpresa = T.id_empresa
		WHERE T.hddserial = ?hddserial
		UNION ALL 
		SELECT 
                CONCAT('B',LPAD(CAST(B.id AS CHAR),10,'0')) Referencia,
		B.Descripcion `Artículo`,
		T.Tipo `Tipo de Artículo`,
		C.Nombre Familia,
		0 Cantidad,
		F.Formato,
		M.idFormato,
            A.Almacen `Almacén`,
		(SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial) idEmpresa,
		B.id idArticuloBase,
		0 idArticuloFormato,
            B.TipoArticulo,
            B.Familia idFamilia,
            A.id idAlmacen
		FROM tpv_articulos_base B
		INNER JOIN tpv_articulos_tipos T ON B.TipoArticulo = T.id
		INNER JOIN tpv_categorias C ON B.Familia = C.id
		INNER JOIN _vw_minimos_stock M ON B.id = M.idArticuloBase
		INNER JOIN tpv_formatos F ON M.idFormato = F.id
            INNER JOIN almacenes_con_general_full A ON M.idAlmacen = A.id
		WHERE B.Borrado = 0 AND B.idEmpresa = (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial)
		UNION ALL 
		SELECT 
		LPAD(CAST(A.id AS CHAR),10,'0') Referencia,
		A.Descripcion `Artículo`,
		T.Tipo `Tipo de Artículo`,
		C.Nombre Familia,
		0 Cantidad,
		F.Formato,
		M.idFormato,
            AL.Almacen `Almacén`,
		(SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial) idEmpresa,
		0 idArticuloBase,
		A.id idArticuloFormato,
            B.TipoArticulo,
            B.Familia idFamilia,
            AL.id idAlmacen
		FROM tpv_articulos A 
            INNER JOIN tpv_articulos_base B ON A.id_articulo = B.id
            INNER JOIN tpv_articulos_tipos T ON B.TipoArticulo = T.id
            INNER JOIN tpv_categorias C ON B.Familia = C.id
            INNER JOIN _vw_minimos_stock M ON A.id = M.idArticuloFormato
            INNER JOIN tpv_formatos F ON M.idFormato = F.id
            INNER JOIN almacenes_con_general_full AL ON M.idAlmacen = AL.id
            WHERE A.Borrado = 0 AND B.idEmpresa = (SELECT id_empresa FROM tpv_tpvs WHERE hddserial = ?hddserial)) Movimientos
        	GROUP BY Referencia,
		`Artículo`,
		`Tipo de Artículo`,
		Familia,
		Formato,
		idFormato,
	`Almacén`,
	idEmpresa,
	idArticuloBase,
	idArticuloFormato,
	TipoArticulo,
	idFamilia,
	idAlmacen
    ) S
    LEFT JOIN _vw_minimos_stock M ON S.idArticuloBase = M.idArticuloBase AND S.idArticuloFormato = M.idArticuloFormato AND S.idAlmacen = M.idAlmacen AND S.idFormato = M.idFormato;")
        ' One parameter fills every ?hddserial use.
        cmd.Parameters.AddWithValue("?hddserial", hddserial)
        ' An empty serial matches no terminal, so every company filter fails and the table has no
        ' rows.
        Return GetGenerico(cmd)
    End Function


#End Region

End Class
