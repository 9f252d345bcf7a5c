''' <summary>
''' Configuration menu in which each button opens one settings form through NewForm, passing only
''' the form kind, plus a company id for the company button. The id is read from the configuration
''' table. When the form loads, each handled button is checked against its own permission.
''' </summary>
Public Class frmConfiguracion

    Private Sub btConfig1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFechaHora.Click
        Dim fd As Form
        ' Only the form kind varies between handlers; the other arguments are the same neutral
        ' defaults in each.
        fd = NewForm(Me, Formulario.frmFechaHora, 0, 0, 0, Nothing, Nothing, "", "", Nothing, Decimal.Zero, False, 1, 0, False, "", "")
    End Sub

    Private Sub btConfig2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btImpuestos.Click
        Dim fd As Form
        fd = NewForm(Me, Formulario.frmImpuestos, 0, 0, 0, Nothing, Nothing, "", "", Nothing, Decimal.Zero, False, 1, 0, False, "", "")
    End Sub

    Private Sub btConfig3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFormasPago.Click
        Dim fd As Form
        fd = NewForm(Me, Formulario.frmFormasPago, 0, 0, 0, Nothing, Nothing, "", "", Nothing, Decimal.Zero, False, 1, 0, False, "", "")
    End Sub

    Private Sub btConfig4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEmpresa.Click
        Dim id As Integer
        Dim fd As Form
        Dim dt As DataTable
        dt = db.GetConfig

        ' With no configuration row the click does nothing; otherwise the first row's id_empresa
        ' picks the company to open.
        If dt.Rows.Count > 0 Then
            id = CType(dt.Rows(0)("id_empresa"), Integer)
            fd = NewForm(Me, Formulario.frmEmpresa, id, 0, 0, Nothing, Nothing, "", "", Nothing, Decimal.Zero, False, 1, 0, False, "", "")
        End If

    End Sub


    Private Sub btConfig5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim fd As frmSeguridad

        fd = New frmSeguridad()
        fd.ShowDialog()

    End Sub

    Private Sub frmConfiguracion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Only the company button is checked with two extra permissions, Zonas and Planos; the
		' others pass empty strings.
		CompruebaPermisosBoton(Permisos.Empresa, Me.btEmpresa, Permisos.Zonas, Permisos.Planos)
		CompruebaPermisosBoton(Permisos.FechaHora, Me.btFechaHora, "", "")
		CompruebaPermisosBoton(Permisos.FormasPago, Me.btFormasPago, "", "")
		CompruebaPermisosBoton(Permisos.Impuestos, Me.btImpuestos, "", "")
    End Sub

End Class
