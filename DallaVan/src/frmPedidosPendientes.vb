''' <summary>
''' Each button handler calls NewForm with this form, one Formulario value and the same fixed
''' trailing arguments, so the handlers differ only in that value.
''' </summary>
Public Class frmPedidosPendientes

    Private Sub btVentaDirecta_Click(sender As System.Object, e As System.EventArgs) Handles btVentaDirecta.Click
        ' The literal values after the Formulario argument repeat unchanged in all five handlers
        ' here, so changing one call's values makes that button behave unlike its siblings.
        NewForm(Me, Formulario.frmPedidosPendientesVentaDirecta, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    Private Sub btElaboraciones_Click(sender As System.Object, e As System.EventArgs) Handles btElaboraciones.Click
        NewForm(Me, Formulario.frmPedidosPendientesElaboraciones, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    Private Sub btKitStock_Click(sender As System.Object, e As System.EventArgs) Handles btKitStock.Click
        NewForm(Me, Formulario.frmPedidosPendientesKitStock, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    Private Sub btConsumo_Click(sender As System.Object, e As System.EventArgs) Handles btConsumo.Click
        NewForm(Me, Formulario.frmPedidosPendientesConsumo, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    Private Sub btHistorial_Click(sender As System.Object, e As System.EventArgs) Handles btHistorial.Click
        ' Unlike the four other handlers, this one passes Formulario.frmPedidos rather than a
        ' frmPedidosPendientes value.
        NewForm(Me, Formulario.frmPedidos, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub
End Class
