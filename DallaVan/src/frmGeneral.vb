''' <summary>
''' Main menu form. Each button click passes Me and one Formulario value to NewForm, along with the
''' same trailing default arguments, so a new menu entry means copying that call and changing only
''' the Formulario member. On Load, each menu button is passed to CompruebaPermisosBoton with its
''' own Permisos key, which decides how users reach each target form. The TPV menu button is gated
''' by the logged-in user's ID instead of a permission. The backup button opens no form; it only
''' reports that the option is unavailable.
''' </summary>
Public Class frmGeneral

#Region "Botones Configuración"
    Private Sub btConfig1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btConfiguracion.Click
        ' The arguments after the Formulario value are the same defaults that every handler here
        ' uses, except BotonAzul1_Click. Change them only for a target form that needs different
        ' ones.
        NewForm(Me,
                Formulario.frmConfiguracion, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    Private Sub btConfig2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btUsuarios.Click
        NewForm(Me,
                Formulario.frmUsuarios, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    Private Sub btConfig3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btArticulos.Click
        NewForm(Me,
                Formulario.frmArticulos, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    Private Sub btConfig14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btProveedores.Click
        NewForm(Me,
                Formulario.frmProveedores, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    Private Sub btConfig11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCompras.Click
        NewForm(Me,
                Formulario.frmCompras, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    Private Sub btConfig12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAlmacenes.Click
        NewForm(Me,
                Formulario.frmAlmacenes, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub
#End Region

    Private Sub btStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btStockGeneral.Click
        NewForm(Me,
                Formulario.frmStock2, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    Private Sub btConfig25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPedidos.Click
        NewForm(Me,
                Formulario.frmPedidosPendientes, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    Private Sub btGaleria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btGaleria.Click
        NewForm(Me,
                Formulario.frmGaleria, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub


    Private Sub btCategorias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCategorias.Click
        NewForm(Me,
                Formulario.frmCategorias, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    Private Sub btConfig13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClientes.Click
        NewForm(Me,
                Formulario.frmClientes, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    Private Sub BotonAzul1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Unlike the other handlers, this call passes 9 and 9 instead of 0 and 0 as the first two
        ' numeric arguments after the Formulario value.
        NewForm(Me,
                Formulario.frmZona, 9, 9, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    Private Sub btConfig9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInformesEstadisticas.Click
        NewForm(Me,
                Formulario.frmInformes, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    Private Sub btConfig8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCopiasSeguridad.Click
        ' Shows an error-styled message and returns without opening any form. The button is still
        ' passed through the permission check in Load like the rest.
        MessageBox.Show("Opción actualmente no disponible", "No disponible", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub


    Private Sub frmGeneral_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Each call pairs a Permisos key with the button it governs. The last two arguments are
        ' empty strings, except where an extra key is supplied, as for Clientes and Usuarios
        ' below.
        CompruebaPermisosBoton(Permisos.Almacenes, btAlmacenes, "", "")
        CompruebaPermisosBoton(Permisos.Articulos, btArticulos, "", "")
        CompruebaPermisosBoton(Permisos.Categorias, btCategorias, "", "")
        ' Supplies Permisos.ClientesGestion as the extra argument. This is one of only two calls
        ' here that fill it.
        CompruebaPermisosBoton(Permisos.Clientes, btClientes, Permisos.ClientesGestion, "")
        CompruebaPermisosBoton(Permisos.Compras, btCompras, "", "")
        CompruebaPermisosBoton(Permisos.CopiasDeSeguridad, btCopiasSeguridad, "", "")
        CompruebaPermisosBoton(Permisos.GaleriaImagenes, btGaleria, "", "")
        CompruebaPermisosBoton(Permisos.InformesEstadisticas, btInformesEstadisticas, "", "")
        CompruebaPermisosBoton(Permisos.Pedidos, btPedidos, "", "")
        CompruebaPermisosBoton(Permisos.Proveedores, btProveedores, "", "")
        CompruebaPermisosBoton(Permisos.StockGeneral, btStockGeneral, "", "")
        ' The second call with an extra key, here Permisos.UsuariosLimitado, for the Usuarios
        ' button.
        CompruebaPermisosBoton(Permisos.Usuarios, btUsuarios, Permisos.UsuariosLimitado, "")
        CompruebaPermisosBoton(Permisos.Ventas, btVentas, "", "")
        CompruebaPermisosBoton(Permisos.Mibelor, btMibelor, "", "")

        'FIN

        If UsuarioLogueado.ID = 6666 Then
            ' The TPV button is shown only for the single user ID compared above. Both branches
            ' set Visible explicitly, so the state is reassigned on every load.
            btMenuTPV.Visible = True
        Else
            btMenuTPV.Visible = False
        End If
    End Sub


    Private Sub btMenuTPV_Click(sender As System.Object, e As System.EventArgs) Handles btMenuTPV.Click
        ' Opens frmMenuGeneral, which is reachable from this form only through the ID-gated button
        ' configured in Load.
        NewForm(Me,
               Formulario.frmMenuGeneral, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    Private Sub btMibelor_Click(sender As System.Object, e As System.EventArgs) Handles btMibelor.Click
        ' The Mibelor button opens frmSocios, even though its visibility check in Load uses
        ' Permisos.Mibelor.
        NewForm(Me,
                Formulario.frmSocios, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    Private Sub btVentas_Click(sender As System.Object, e As System.EventArgs) Handles btVentas.Click
        NewForm(Me,
                Formulario.frmVentas, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub
End Class
