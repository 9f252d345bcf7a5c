''' <summary>
''' Form that preselects the first combo box entry on load and closes itself when accepted.
''' </summary>
Public Class frmSeguridad

    Private Sub frmSeguridad_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Throws if Combo1 holds no items when the form loads.
        Combo1.SelectedIndex = 0

    End Sub

    Private Sub btnAceptar_Click(sender As System.Object, e As System.EventArgs) Handles btnAceptar.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
