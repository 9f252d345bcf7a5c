''' <summary>
''' Pago a un proveedor con dinero del cajón. Se apunta en la sesión abierta de este TPV, y
''' frmCerrarSesion lo resta del efectivo esperado.
''' </summary>
Public Class frmPagoProveedor

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CargaCabecera(Cabecera, "")

        cboProveedor.DataSource = db.GetProveedores()
        cboProveedor.DisplayMember = "Nombre"
        cboProveedor.ValueMember = "id"

    End Sub

    Private Sub btGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btGuardar.Click

        If Not cboProveedor.IsValid Then
            MessageBox.Show("Debe seleccionar un proveedor", "Proveedor obligatorio", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        'Si el importe está vacío, no es un número o no es positivo
        If Not txtImporte.IsValid OrElse CDec(txtImporte.Text) <= 0 Then
            MessageBox.Show("Debe introducir un importe mayor que cero", "Importe incorrecto", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        db.InsertPagoProveedor(CInt(cboProveedor.SelectedValue), txtNumero.Text, txtComentarios.Text, Math.Round(CDec(txtImporte.Text), 2))
        MessageBox.Show("Pago registrado", "Pago registrado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()

    End Sub

End Class
