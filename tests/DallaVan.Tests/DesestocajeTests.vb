Imports DallaVan
Imports Xunit

''' <summary>
''' Stock booked when a kit is sold: each ingredient by its article type (clsDB UpdateStock and
''' InsertDesestocajeKit with the Articulo.TipoArticulo names).
''' </summary>
Public Class DesestocajeTests

    <Fact>
    Public Sub KitVendidoDescuentaSuElaboracionYSuArticuloDeVentaDirecta()
        Entorno.Prepara()
        ' The 8-character suffix keeps the descriptions unique across repeated runs on the same
        ' database.
        Dim n As String = Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim base As String = "INSERT INTO tpv_articulos_base (idEmpresa, Descripcion, Familia, Impuesto, TipoArticulo) VALUES (?p0, ?p1, 0, 0, ?p2)"
        Dim formato As String = "INSERT INTO tpv_articulos (id_articulo, Descripcion, Formato) VALUES (?p0, ?p1, 1)"
        ' The inner Inserta returns the base article id, and the outer one returns the new
        ' tpv_articulos row id, so salsa is a format id.
        Dim salsa As Integer = Inserta(formato, Inserta(base, Config.IdEmpresa, "Salsa " & n, Articulo.TipoArticulo.Elaboracion), "Salsa " & n)
        ' Pan gets only a base row, so it is referenced by its base id.
        Dim pan As Integer = Inserta(base, Config.IdEmpresa, "Pan " & n, Articulo.TipoArticulo.VentaDirecta)
        Dim kit As Integer = Inserta(formato, Inserta(base, Config.IdEmpresa, "Bocadillo " & n, Articulo.TipoArticulo.Kit), "Bocadillo " & n)
        ' The elaboration ingredient is linked by idIngredienteFormato with quantity 2; the
        ' direct-sale one in the next row is linked by idIngrediente with quantity 3.
        Inserta("INSERT INTO tpv_ingredientes_kit (idArticulo, idIngredienteFormato, Cantidad, idFormato, idTipoIngrediente) VALUES (?p0, ?p1, 2, 1, 1)", kit, salsa)
        Inserta("INSERT INTO tpv_ingredientes_kit (idArticulo, idIngrediente, Cantidad, idFormato, idTipoIngrediente) VALUES (?p0, ?p1, 3, 1, 1)", kit, pan)
        ' A random order-line id keeps the later sums to rows booked by this call only.
        Dim linea As Integer = New Random().Next(100000000, 2000000000)

        db.UpdateStock(Articulo.TipoArticulo.Kit, kit, 1, 0, linea)

        ' One kit sold gives 1 × 2 = -2 against the salsa format and 1 × 3 = -3 against the pan
        ' base article.
        Assert.Equal(-2D, CDec(Valor("SELECT SUM(Cantidad) FROM tpv_stock WHERE idLineaPedido = ?p0 AND idArticuloFormato = ?p1", linea, salsa)))
        Assert.Equal(-3D, CDec(Valor("SELECT SUM(Cantidad) FROM tpv_stock WHERE idLineaPedido = ?p0 AND idArticuloBase = ?p1", linea, pan)))
    End Sub
End Class
