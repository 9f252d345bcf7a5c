Public Class frmPagadores
    Public Sub New()
        MyBase.New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        cboPagadores.Items.Clear()
        For i As Integer = 2 To 50
            cboPagadores.Items.Add(i)
        Next
        ' Index 0 preselects 2.
        cboPagadores.SelectedIndex = 0
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        ' Tag returns the chosen count; DropDownList keeps Text one of the numbers.
        Me.Tag = CInt(cboPagadores.Text)
        Me.Close()
    End Sub
End Class
