''' <summary>
''' Offers three buttons; each hides and closes this form, calls AbrirCajon, then calls NewForm with
''' this form's owner, a different Formulario value and otherwise identical arguments.
''' </summary>
Public Class frmAbrirCajon

    Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()
        ' Must follow InitializeComponent, because CabeceraTPV1 is created there.
        CargaCabecera(CabeceraTPV1, "")

        ' Inicializaciones. Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' The three click handlers differ only in the Formulario value passed to NewForm.
    ''' </summary>
    Private Sub btCambio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCambio.Click
        Me.Hide()
        Me.Close()
        AbrirCajon()
        NewForm(Me.Owner, Formulario.frmCambio, 0, 0, 0, Nothing, Nothing, "", "", Nothing, Decimal.Zero, False, 1, 0, False, "", "")
    End Sub

    Private Sub btProveedores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btProveedores.Click
        Me.Hide()
        Me.Close()
        AbrirCajon()
        NewForm(Me.Owner, Formulario.frmPagoProveedor, 0, 0, 0, Nothing, Nothing, "", "", Nothing, Decimal.Zero, False, 1, 0, False, "", "")
    End Sub

    Private Sub btOtros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOtros.Click
        Me.Hide()
        Me.Close()
        AbrirCajon()
        NewForm(Me.Owner, Formulario.frmOtroMotivo, 0, 0, 0, Nothing, Nothing, "", "", Nothing, Decimal.Zero, False, 1, 0, False, "", "")
    End Sub
End Class
