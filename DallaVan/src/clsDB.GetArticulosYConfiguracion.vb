' Builds and runs MySQL queries that list base articles with their stock status and supplier, the
' sales articles derived from them, and the configuration of the terminal running the program.
' Most queries find the caller's restaurant through the tpv_tpvs row whose hddserial matches the
' class's hddserial value, so that value must be set before these methods are called. Each method
' builds a MySqlCommand, binds its parameters and passes it to GetGenerico, whose DataTable it
' returns. GetConfig also copies the terminal row into Config, which other code reads afterwards.
Imports System
Imports System.Data
Imports System.Web
Imports System.Web.Security
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.WebControls.WebControl
Imports System.Security.Cryptography
Imports MySql.Data.MySqlClient

Partial Public Class clsDB

#Region "Artículos"
    ''' <summary>
    ''' Returns base articles for the terminal's restaurant. TipoArticulo 0 gives the full stock
    ''' listing over every type, and 1 to 6 read predefined views. Any other value gives the full
    ''' listing restricted to rows whose B.TipoArticulo equals that value. Every query path uses
    ''' ?hddserial, which is bound once after the Select.
    ''' </summary>
    Public Function GetArticulosBase(Optional TipoArticulo As Integer = 0) As DataTable
        Dim Command As MySqlCommand = Nothing

        ' Every branch, Case Else included, assigns Command, so it is never Nothing when
        ' parameters are added after the Select.
        Select Case TipoArticulo

            ' Stock rows are built for each restaurant warehouse plus a pseudo-warehouse with id 0
            ' that the UNION in AL adds. Stock recorded with idAlmacen 0 and minimums defined for
            ' idAlmacen 0 therefore pair with each other rather than with a real warehouse.
            ' Proveedor is the supplier of the article's purchase with the latest Fecha, or '< No
            ' asignado >' when there are no purchases. Stock total sums purchases and tpv_stock
            ' entries and shows kilos if that sum is nonzero, else litres, else units, else '0'.
            ' For example, three purchases of 2 units of a 1.5 kilo format show 9 kilos. In this
            ' branch the restaurant filter runs before grouping.
            Case 0 ' Todos los artículos independientemente del tipo
                ' For each warehouse, Status is NULL when there is no minimum or it is 0, and -1
                ' when current stock and minimum use different format types. It is 0 when stock is
                ' negative, or empty while a minimum exists; 2 when stock reaches the minimum; and
                ' 1 otherwise. Quantities are normalised first: Unitario counts stay as they are,
                ' Peso multiplies by Kilos and Volumen by Litros. So 8 purchased packs of a 0.5
                ' kilo format give 4, against a minimum of 10 kilos, and Status 1. The outer query
                ' keeps the lowest Status over all warehouses and forces 0 when the total is
                ' negative.
                Command = New MySqlCommand("/* Agrupamos para obtener el mínimo estado en cualquier almacén */
SELECT DISTINCT id, Descripcion, Familia, Impuesto, Proveedor, Status, `Stock total` FROM
(SELECT DISTINCT idRestaurante, id, Descripcion, Familia, Impuesto, Proveedor, CASE WHEN Total.StockTotal < 0 THEN 0 ELSE MIN(`Status`) END `Status`, Total.StockTotal `Stock total`
FROM
 (SELECT B.id, B.Descripcion, C.idRestaurante, C.Nombre Familia, CONCAT(CAST(I.Porcentaje AS CHAR), '%') Impuesto, COALESCE(P.Nombre, '< No asignado >') Proveedor,
  CASE WHEN StockMinimo IS NULL OR StockMinimo = 0 THEN NULL 
  ELSE
   CASE WHEN StockActual.Tipo <> StockMinimo.Tipo THEN -1 
   ELSE
    CASE WHEN StockActual < 0 OR ((StockActual IS NULL OR StockActual = 0) AND StockMinimo > 0) THEN 0 
    ELSE
     CASE WHEN StockActual >= StockMinimo THEN 2
     ELSE 1
     END
    END
   END
  END `Status`
  FROM tpv_articulos_base B
  INNER JOIN tpv_categorias C ON B.Familia = C.id
  INNER JOIN tpv_impuestos I ON B.Impuesto = I.id
  LEFT JOIN (SELECT C.idArticulo, P.Nombre FROM tpv_compras C INNER JOIN (SELECT MAX(Fecha) Fecha, idArticulo FROM tpv_compras GROUP BY idArticulo) Ultimas 
                                                                       ON C.Fecha = Ultimas.Fecha
                                                                      AND C.idArticulo = Ultimas.idArticulo
                                                               INNER JOIN tpv_proveedores P ON C.idProveedor = P.id
            ) P ON B.id = P.idArticulo
  LEFT JOIN (SELECT B.id idArticuloBase, AL.id idAlmacen, StockActual, idFormato, Tipo
             FROM tpv_articulos_base B
             INNER JOIN tpv_articulos_base_restaurantes ABR ON B.id = ABR.ArticuloBase
             INNER JOIN (SELECT DISTINCT 0 id, id_Restaurante FROM tpv_almacenes UNION ALL SELECT id, id_Restaurante FROM tpv_almacenes) AL ON ABR.Restaurante = AL.id_Restaurante
             LEFT JOIN (
SELECT idArticuloBase, idAlmacen, SUM(Calculado) StockActual, idFormato, Tipo FROM
(SELECT B.id idArticuloBase, C.Cantidad, C.idFormato, F.Tipo, F.Kilos, F.Litros, C.idAlmacen,
 CASE WHEN F.Tipo = 'Unitario' THEN C.Cantidad 
 ELSE
  CASE WHEN F.Tipo = 'Peso' THEN C.Cantidad * F.Kilos 
  ELSE
   CASE WHEN F.Tipo = 'Volumen' THEN C.Cantidad * F.Litros
   END
  END
 END Calculado
 FROM tpv_articulos_base B
 INNER JOIN tpv_compras C ON C.idArticulo = B.id
 INNER JOIN tpv_formatos F ON C.idFormato = F.id
 WHERE B.Borrado = 0
 
 UNION ALL
 
 SELECT S.idArticuloBase, S.Cantidad, S.idFormato, F.Tipo, F.Kilos, F.Litros, S.idAlmacen,
 CASE WHEN F.Tipo = 'Unitario' THEN S.Cantidad 
 ELSE
  CASE WHEN F.Tipo = 'Peso' THEN S.Cantidad * F.Kilos 
  ELSE
   CASE WHEN F.Tipo = 'Volumen' THEN S.Cantidad * F.Litros
   END
  END
 END Calculado
 FROM tpv_stock S
 INNER JOIN tpv_formatos F ON S.idFormato = F.id
 WHERE S.idArticuloBase > 0
 
) X
GROUP BY idArticuloBase, idAlmacen
             ) SUB ON B.id = SUB.idArticuloBase
                  AND AL.id = SUB.idAlmacen
            ) StockActual ON B.id = StockActual.idArticuloBase
  LEFT JOIN (SELECT DISTINCT AR.id idArticuloBase, SM.idAlmacen, CASE WHEN F.Tipo = 'Unitario' THEN SM.Stock ELSE CASE WHEN F.Tipo = 'Peso' THEN SM.Stock * F.Kilos ELSE CASE WHEN F.Tipo = 'Volumen' THEN SM.Stock * F.Litros END END END StockMinimo, SM.idFormato, F.Tipo
             FROM tpv_articulos_base AR
             INNER JOIN tpv_articulos_base_restaurantes ABR ON AR.id = ABR.ArticuloBase
             INNER JOIN tpv_restaurante R ON ABR.Restaurante = R.id
             INNER JOIN tpv_almacenes AL ON ABR.Restaurante = AL.id_Restaurante
             INNER JOIN tpv_stock_minimo SM ON (AL.id = SM.idAlmacen OR SM.idAlmacen = 0) AND AR.id = SM.idArticuloBase
             INNER JOIN tpv_formatos F ON SM.idFormato = F.id
             LEFT JOIN tpv_almacenes AL2 ON SM.idAlmacen = AL2.id) StockMinimo ON B.id = StockMinimo.idArticuloBase AND (StockActual.idAlmacen = StockMinimo.idAlmacen)
 WHERE B.Borrado = 0
 ORDER BY B.Descripcion) X
LEFT JOIN (SELECT idArticulo, CASE WHEN SUM(Kilos) <> 0 THEN CONCAT(CAST(ROUND(SUM(Kilos),2) AS CHAR), ' kilos') ELSE
                              CASE WHEN SUM(Litros) <> 0 THEN CONCAT(CAST(ROUND(SUM(Litros),2) AS CHAR), ' litros') ELSE
                              CASE WHEN SUM(Unidades) <> 0 THEN CONCAT(CAST(ROUND(SUM(Unidades),0) AS CHAR), ' unidades') ELSE '0' END END END StockTotal 
           FROM (
                 SELECT idArticulo, Cantidad Unidades, Cantidad * F.Kilos Kilos, Cantidad * F.Litros Litros 
                 FROM tpv_compras C
                 INNER JOIN tpv_formatos F ON C.idFormato = F.id
                 UNION ALL
                 SELECT idArticuloBase idArticulo, Cantidad Unidades, Cantidad * Kilos Kilos, Cantidad * Litros Litros 
                 FROM tpv_stock S
                 INNER JOIN tpv_formatos F ON S.idFormato = F.id
                ) XXX
           GROUP BY idArticulo
          ) Total ON id = Total.idArticulo
WHERE idRestaurante = (SELECT idRestaurante FROM tpv_tpvs WHERE hddserial = ?hddserial)
GROUP BY id
       , Descripcion
       , Familia
       , Impuesto
       , Proveedor) SQ
ORDER BY Descripcion;")
            ' Cases 1 to 6 take their columns from views. The joins to tpv_articulos_base and
            ' tpv_categorias only keep articles whose family belongs to the terminal's restaurant,
            ' and the results are sorted by description.
            Case 1 ' Directos
                Command = New MySqlCommand("SELECT VD.* FROM _vw_articulos_de_venta_directa VD INNER JOIN tpv_articulos_base B ON VD.id = B.id INNER JOIN tpv_categorias C ON B.Familia = C.id WHERE C.idRestaurante = (SELECT idRestaurante FROM tpv_tpvs WHERE hddserial = ?hddserial) ORDER BY VD.Descripcion;")
            Case 2 ' Consumo
                Command = New MySqlCommand("SELECT VC.* FROM _vw_articulos_de_consumo VC INNER JOIN tpv_articulos_base B ON VC.id = B.id INNER JOIN tpv_categorias C ON B.Familia = C.id WHERE C.idRestaurante = (SELECT idRestaurante FROM tpv_tpvs WHERE hddserial = ?hddserial) ORDER BY VC.Descripcion;")
            Case 3 ' Kits
                Command = New MySqlCommand("SELECT VC.* FROM _vw_kits VC INNER JOIN tpv_articulos_base B ON VC.id = B.id INNER JOIN tpv_categorias C ON B.Familia = C.id WHERE C.idRestaurante = (SELECT idRestaurante FROM tpv_tpvs WHERE hddserial = ?hddserial) ORDER BY VC.Descripcion;")
            Case 4 ' Kits con stock
                Command = New MySqlCommand("SELECT VC.* FROM _vw_kits_con_stock VC INNER JOIN tpv_articulos_base B ON VC.id = B.id INNER JOIN tpv_categorias C ON B.Familia = C.id WHERE C.idRestaurante = (SELECT idRestaurante FROM tpv_tpvs WHERE hddserial = ?hddserial) ORDER BY VC.Descripcion;")
            Case 5 ' Elaboraciones con stock
                Command = New MySqlCommand("SELECT VC.* FROM _vw_elaboraciones_con_stock VC INNER JOIN tpv_articulos_base B ON VC.id = B.id INNER JOIN tpv_categorias C ON B.Familia = C.id WHERE C.idRestaurante = (SELECT idRestaurante FROM tpv_tpvs WHERE hddserial = ?hddserial) ORDER BY VC.Descripcion;")
            Case 6 ' Menús
                Command = New MySqlCommand("SELECT VC.* FROM _vw_menus VC INNER JOIN tpv_articulos_base B ON VC.id = B.id INNER JOIN tpv_categorias C ON B.Familia = C.id WHERE C.idRestaurante = (SELECT idRestaurante FROM tpv_tpvs WHERE hddserial = ?hddserial) ORDER BY VC.Descripcion;")
            ' This is the same listing as case 0 with three differences. Base articles are limited
            ' to B.TipoArticulo = ?TipoArticulo, and the stock total ignores tpv_stock entries
            ' whose idArticuloFormato is not 0. The restaurant filter is also applied to the
            ' grouped result SQ instead of before grouping.
            Case Else

            Command = New MySqlCommand("/* Agrupamos para obtener el mínimo estado en cualquier almacén */
SELECT DISTINCT id, Descripcion, Familia, Impuesto, Proveedor, Status, `Stock total` FROM
(SELECT DISTINCT id, idRestaurante, Descripcion, Familia, Impuesto, Proveedor, CASE WHEN Total.StockTotal < 0 THEN 0 ELSE MIN(`Status`) END `Status`, Total.StockTotal `Stock total`
FROM
 (SELECT B.id, B.Descripcion, C.idRestaurante, C.Nombre Familia, CONCAT(CAST(I.Porcentaje AS CHAR), '%') Impuesto, COALESCE(P.Nombre, '< No asignado >') Proveedor,
  CASE WHEN StockMinimo IS NULL OR StockMinimo = 0 THEN NULL 
  ELSE
   CASE WHEN StockActual.Tipo <> StockMinimo.Tipo THEN -1 
   ELSE
    CASE WHEN StockActual < 0 OR ((StockActual IS NULL OR StockActual = 0) AND StockMinimo > 0) THEN 0 
    ELSE
     CASE WHEN StockActual >= StockMinimo THEN 2
     ELSE 1
     END
    END
   END
  END `Status`
  FROM tpv_articulos_base B
  INNER JOIN tpv_categorias C ON B.Familia = C.id
  INNER JOIN tpv_impuestos I ON B.Impuesto = I.id
  LEFT JOIN (SELECT C.idArticulo, P.Nombre FROM tpv_compras C INNER JOIN (SELECT MAX(Fecha) Fecha, idArticulo FROM tpv_compras GROUP BY idArticulo) Ultimas 
                                                                       ON C.Fecha = Ultimas.Fecha
                                                                      AND C.idArticulo = Ultimas.idArticulo
                                                               INNER JOIN tpv_proveedores P ON C.idProveedor = P.id
            ) P ON B.id = P.idArticulo
  LEFT JOIN (SELECT B.id idArticuloBase, AL.id idAlmacen, StockActual, idFormato, Tipo
             FROM tpv_articulos_base B
             INNER JOIN tpv_articulos_base_restaurantes ABR ON B.id = ABR.ArticuloBase
             INNER JOIN (SELECT DISTINCT 0 id, id_Restaurante FROM tpv_almacenes UNION ALL SELECT id, id_Restaurante FROM tpv_almacenes) AL ON ABR.Restaurante = AL.id_Restaurante
             LEFT JOIN (
SELECT idArticuloBase, idAlmacen, SUM(Calculado) StockActual, idFormato, Tipo FROM
(SELECT B.id idArticuloBase, C.Cantidad, C.idFormato, F.Tipo, F.Kilos, F.Litros, C.idAlmacen,
 CASE WHEN F.Tipo = 'Unitario' THEN C.Cantidad 
 ELSE
  CASE WHEN F.Tipo = 'Peso' THEN C.Cantidad * F.Kilos 
  ELSE
   CASE WHEN F.Tipo = 'Volumen' THEN C.Cantidad * F.Litros
   END
  END
 END Calculado
 FROM tpv_articulos_base B
 INNER JOIN tpv_compras C ON C.idArticulo = B.id
 INNER JOIN tpv_formatos F ON C.idFormato = F.id
 WHERE B.Borrado = 0
 
 UNION ALL
 
 SELECT S.idArticuloBase, S.Cantidad, S.idFormato, F.Tipo, F.Kilos, F.Litros, S.idAlmacen,
 CASE WHEN F.Tipo = 'Unitario' THEN S.Cantidad 
 ELSE
  CASE WHEN F.Tipo = 'Peso' THEN S.Cantidad * F.Kilos 
  ELSE
   CASE WHEN F.Tipo = 'Volumen' THEN S.Cantidad * F.Litros
   END
  END
 END Calculado
 FROM tpv_stock S
 INNER JOIN tpv_formatos F ON S.idFormato = F.id
 WHERE S.idArticuloBase > 0
 
) X
GROUP BY idArticuloBase, idAlmacen
             ) SUB ON B.id = SUB.idArticuloBase
                  AND AL.id = SUB.idAlmacen
            ) StockActual ON B.id = StockActual.idArticuloBase
  LEFT JOIN (SELECT DISTINCT AR.id idArticuloBase, SM.idAlmacen, CASE WHEN F.Tipo = 'Unitario' THEN SM.Stock ELSE CASE WHEN F.Tipo = 'Peso' THEN SM.Stock * F.Kilos ELSE CASE WHEN F.Tipo = 'Volumen' THEN SM.Stock * F.Litros END END END StockMinimo, SM.idFormato, F.Tipo
             FROM tpv_articulos_base AR
             INNER JOIN tpv_articulos_base_restaurantes ABR ON AR.id = ABR.ArticuloBase
             INNER JOIN tpv_restaurante R ON ABR.Restaurante = R.id
             INNER JOIN tpv_almacenes AL ON ABR.Restaurante = AL.id_Restaurante
             INNER JOIN tpv_stock_minimo SM ON (AL.id = SM.idAlmacen OR SM.idAlmacen = 0) AND AR.id = SM.idArticuloBase
             INNER JOIN tpv_formatos F ON SM.idFormato = F.id
             LEFT JOIN tpv_almacenes AL2 ON SM.idAlmacen = AL2.id) StockMinimo ON B.id = StockMinimo.idArticuloBase AND (StockActual.idAlmacen = StockMinimo.idAlmacen)
 WHERE B.Borrado = 0 
   AND B.TipoArticulo = ?TipoArticulo
 ORDER BY B.Descripcion) X
LEFT JOIN (SELECT idArticulo, CASE WHEN SUM(Kilos) <> 0 THEN CONCAT(CAST(ROUND(SUM(Kilos),2) AS CHAR), ' kilos') ELSE
                              CASE WHEN SUM(Litros) <> 0 THEN CONCAT(CAST(ROUND(SUM(Litros),2) AS CHAR), ' litros') ELSE
                              CASE WHEN SUM(Unidades) <> 0 THEN CONCAT(CAST(ROUND(SUM(Unidades),0) AS CHAR), ' unidades') ELSE '0' END END END StockTotal 
           FROM (
                 SELECT idArticulo, Cantidad Unidades, Cantidad * F.Kilos Kilos, Cantidad * F.Litros Litros 
                 FROM tpv_compras C
                 INNER JOIN tpv_formatos F ON C.idFormato = F.id
                 UNION ALL
                 SELECT idArticuloBase idArticulo, Cantidad Unidades, Cantidad * Kilos Kilos, Cantidad * Litros Litros 
                 FROM tpv_stock S
                 INNER JOIN tpv_formatos F ON S.idFormato = F.id
                 WHERE S.idArticuloFormato = 0
                ) XXX
           GROUP BY idArticulo
          ) Total ON id = Total.idArticulo
GROUP BY id
       , Descripcion
       , Familia
       , Impuesto
       , Proveedor) SQ
WHERE idRestaurante = (SELECT idRestaurante FROM tpv_tpvs WHERE hddserial = ?hddserial)
ORDER BY SQ.Descripcion;")
            ' Only this branch's SQL contains ?TipoArticulo, so the parameter is bound here and
            ' not for cases 0 to 6.
            Command.Parameters.AddWithValue("?TipoArticulo", TipoArticulo)

        End Select
        ' This is bound for every branch. If no tpv_tpvs row matches hddserial, the subquery
        ' yields NULL, the restaurant comparison is never true and the result is empty.
        Command.Parameters.AddWithValue("?hddserial", hddserial)
        Return GetGenerico(Command)
    End Function
    ''' <summary>
    ''' Reads the stock article view sorted by description, with no restaurant filter applied here.
    ''' </summary>
    Public Function GetArticulosParaStock() As DataTable
        Dim Command As MySqlCommand = Nothing


        Command = New MySqlCommand("SELECT * FROM _vw_articulosparastock ORDER BY Descripcion;")
        Return GetGenerico(Command)

    End Function
    ''' <summary>
    ''' Works like GetArticulosParaStock but reads the _contodos view, sorted first by its O column
    ''' and then by description.
    ''' </summary>
    Public Function GetArticulosParaStockConTodos() As DataTable
        Dim Command As MySqlCommand = Nothing


        Command = New MySqlCommand("SELECT * FROM _vw_articulosparastock_contodos ORDER BY O, Descripcion;")
        Return GetGenerico(Command)

    End Function
    ''' <summary>
    ''' Returns the tpv_articulos row with this id, or an empty table if there is none; the Borrado
    ''' flag is not checked.
    ''' </summary>
    Public Function GetArticulo(id As Integer) As DataTable
        Dim Command As New MySqlCommand("SELECT * FROM tpv_articulos WHERE id = ?id")
        Command.Parameters.AddWithValue("?id", id)
        Return GetGenerico(Command)
    End Function
    ''' <summary>
    ''' Returns the tpv_articulos_base row with this id whether or not it is marked Borrado.
    ''' </summary>
    Public Function GetArticuloBase(id As Integer) As DataTable
        Dim Command As New MySqlCommand("SELECT * FROM tpv_articulos_base WHERE id = ?id")
        Command.Parameters.AddWithValue("?id", id)
        Return GetGenerico(Command)
    End Function
#End Region

#Region "Configuración"
    ''' <summary>
    ''' Returns every terminal row in tpv_tpvs with no hddserial filter, unlike GetConfig.
    ''' </summary>
    Public Function GetSuperConfig() As DataTable
        Dim Command As New MySqlCommand("SELECT * FROM tpv_tpvs")
        Return GetGenerico(Command)
    End Function
    ''' <summary>
    ''' Loads this terminal's configuration: its tpv_tpvs row joined to its company (required by the
    ''' INNER JOIN) and its restaurant (optional through the LEFT JOIN), then copies the values into
    ''' Config.
    ''' </summary>
    Public Function GetConfig() As DataTable
        Dim Command As New MySqlCommand("SELECT C.*, E.AdminPass, E.Nombre NombreEmpresa, R.Nombre NombreRestaurante, E.ImpuestosIncluidos, R.Logotipo, R.Direccion DireccionRestaurante, R.CIF CIFRestaurante, CONCAT(R.CodigoPostal, ' ', R.Poblacion) DireccionRestaurante2, R.Provincia DireccionRestaurante3, R.ComentarioPie FROM tpv_tpvs C INNER JOIN tpv_empresa E ON C.id_empresa = E.id LEFT JOIN tpv_restaurante R ON C.idRestaurante = R.id WHERE C.hddserial = ?hddserial;")
        Command.Parameters.AddWithValue("?hddserial", hddserial)

        Dim DT As DataTable = GetGenerico(Command)

        ' Config is updated only when exactly one row matches. With no row, for example an unknown
        ' hddserial or a terminal with no matching tpv_empresa row, Config keeps its earlier
        ' values. The table is returned either way, so callers can test Rows.Count.
        If DT.Rows.Count = 1 Then
            Dim DR As DataRow = DT.Rows(0)

            ' Each field is copied only when its column is not NULL, so a NULL column leaves the
            ' value Config already had. CInt, CDec and CBool throw if a non-null value cannot be
            ' converted.
            If Not IsDBNull(DR("id_empresa")) Then Config.IdEmpresa = CInt(DR("id_empresa"))
            If Not IsDBNull(DR("idRestaurante")) Then Config.IdRestaurante = CInt(DR("idRestaurante"))
            If Not IsDBNull(DR("idAlmacen")) Then Config.IdAlmacen = CInt(DR("idAlmacen"))
            If Not IsDBNull(DR("TipoAcceso")) Then Config.TipoAcceso = CInt(DR("TipoAcceso"))
            If Not IsDBNull(DR("TiempoBloqueo")) Then Config.TiempoBloqueo = CInt(DR("TiempoBloqueo"))

            If Not IsDBNull(DR("DiferenciaHoraria")) Then Config.DiferenciaHoraria = CInt(DR("DiferenciaHoraria"))
            If Not IsDBNull(DR("FormatoHora")) Then Config.FormatoHora = CInt(DR("FormatoHora"))
            If Not IsDBNull(DR("Efectivo")) Then Config.Efectivo = CDec(DR("Efectivo"))

            If Not IsDBNull(DR("Activo")) Then Config.Activo = CBool(DR("Activo"))
            If Not IsDBNull(DR("ImpuestosIncluidos")) Then Config.ImpuestosIncluidos = CBool(DR("ImpuestosIncluidos"))

            If Not IsDBNull(DR("NombreTPV")) Then Config.NombreTPV = DR("NombreTPV").ToString()
            If Not IsDBNull(DR("hddserial")) Then Config.HDDSerial = DR("hddserial").ToString()
            If Not IsDBNull(DR("NombreEmpresa")) Then Config.NombreEmpresa = DR("NombreEmpresa").ToString()
            If Not IsDBNull(DR("NombreRestaurante")) Then Config.NombreRestaurante = DR("NombreRestaurante").ToString()
            If Not IsDBNull(DR("DireccionRestaurante")) Then Config.DireccionRestaurante = DR("DireccionRestaurante").ToString()
            ' DireccionRestaurante2 is the postal code and town joined by a space, so 12345 and
            ' Villa give "12345 Villa". CONCAT returns NULL when either part is NULL, and then
            ' this field is left unchanged.
            If Not IsDBNull(DR("DireccionRestaurante2")) Then Config.DireccionRestaurante2 = DR("DireccionRestaurante2").ToString()
            If Not IsDBNull(DR("DireccionRestaurante3")) Then Config.DireccionRestaurante3 = DR("DireccionRestaurante3").ToString()
            If Not IsDBNull(DR("CIFRestaurante")) Then Config.CIFRestaurante = DR("CIFRestaurante").ToString()
            ' AdminPass comes from the company row, not from the terminal row, so every terminal
            ' of the same company reads the same value.
            If Not IsDBNull(DR("AdminPass")) Then Config.AdminPass = DR("AdminPass").ToString()
            If Not IsDBNull(DR("Impresora")) Then Config.Impresora = DR("Impresora").ToString()
            If Not IsDBNull(DR("ImpresoraBarra")) Then Config.ImpresoraBarra = DR("ImpresoraBarra").ToString()
            If Not IsDBNull(DR("ImpresoraCocina")) Then Config.ImpresoraCocina = DR("ImpresoraCocina").ToString()
            ' The restaurant's ComentarioPie column is stored under a different name, PieDeTicket,
            ' in Config.
            If Not IsDBNull(DR("ComentarioPie")) Then Config.PieDeTicket = DR("ComentarioPie").ToString()
            ' Logotipo must hold binary data, because CType to Byte() throws otherwise;
            ' SetLogotipo receives the raw bytes.
            If Not IsDBNull(DR("Logotipo")) Then Config.SetLogotipo(CType(DR("Logotipo"), Byte()))
            ' Clearing DR only drops the local reference; DT still holds the row that is returned.
            DR = Nothing
        End If

        Return DT

    End Function
    ''' <summary>
    ''' Lists the non-deleted sales articles in tpv_articulos that belong to base article Articulo,
    ''' sorted by description.
    ''' </summary>
    Public Function GetArticulos(Articulo As Integer) As DataTable
        ' Ref pads the id with zeros to 10 characters, so id 42 gives 0000000042. EsKit is 1 when
        ' the article has at least one tpv_ingredientes_kit row, and EsMenu is 1 when it has at
        ' least one tpv_grupos_menu row. Through the LEFT JOINs and COALESCE, articles with no
        ' such rows get 0. FormatoID and RendimientoID keep the raw values, while Formato carries
        ' the format name and Rendimiento a percentage string such as 80%.
        Dim Command As New MySqlCommand("SELECT A.id, LPAD(CAST(A.id AS CHAR), 10, '0') Ref, A.Estocable, A.id_articulo, A.Referencia, A.Descripcion, A.DescripcionTPV, A.Unidades, A.Formato FormatoID, F.Formato, A.Tarifa1, A.Tarifa2, A.Tarifa3, A.Tarifa4, A.Rendimiento RendimientoID, A.EnKit, A.EnTPV, CONCAT(CAST(A.Rendimiento AS CHAR), '%') Rendimiento, A.Foto, CASE WHEN COALESCE(Kit.Ingredientes, 0) > 0 THEN 1 ELSE 0 END EsKit, CASE WHEN COALESCE(Menu.GruposMenu, 0) > 0 THEN 1 ELSE 0 END EsMenu FROM tpv_articulos A INNER JOIN tpv_formatos F ON A.Formato = F.id LEFT JOIN (SELECT idArticulo Articulo, COUNT(*) Ingredientes FROM tpv_ingredientes_kit GROUP BY idArticulo) Kit ON A.id = Kit.Articulo LEFT JOIN (SELECT id_articulo Articulo, COUNT(*) GruposMenu FROM tpv_grupos_menu GROUP BY id_articulo) Menu ON A.id = Menu.Articulo WHERE A.id_articulo = ?Articulo AND A.Borrado = 0 ORDER BY A.Descripcion;")
        Command.Parameters.AddWithValue("?Articulo", Articulo)
        Return GetGenerico(Command)
    End Function
    ''' <summary>
    ''' Lists sales articles whose base article is linked to the given restaurant through
    ''' tpv_articulos_base_restaurantes, together with the base article's family name. Both the
    ''' sales and base articles must be non-deleted, and DISTINCT collapses repeats produced by the
    ''' joins.
    ''' </summary>
    Public Function GetArticulosFinales(Restaurante As Integer) As DataTable
        Dim Command As New MySqlCommand("SELECT DISTINCT A.id, A.Descripcion, C.Nombre Familia FROM tpv_articulos A INNER JOIN tpv_articulos_base B ON A.id_articulo = B.id  INNER JOIN tpv_categorias C ON B.Familia = C.id INNER JOIN tpv_articulos_base_restaurantes R ON B.id = R.ArticuloBase WHERE R.Restaurante = ?Restaurante AND B.Borrado = 0 AND A.Borrado = 0 ORDER BY A.Descripcion;")
        Command.Parameters.AddWithValue("?Restaurante", Restaurante)
        Return GetGenerico(Command)
    End Function
#End Region

End Class
