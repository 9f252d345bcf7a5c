''' <summary>
''' Dialog that asks for a euro discount and hands it back through the form's Tag, set only when the
''' text box validates on Accept. On load and on focus the box's contents are selected so typing
''' replaces them.
''' </summary>
Public Class frmDescuentoEuros

    Private Sub frmDescuentoEuros_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtDescuentoEuros.Focus()

    End Sub

    Private Sub Me_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        ' Keeps the panel centred horizontally; for example, a form width of 800 and a panel width
        ' of 300 give Left 250.
        pnContenedor.Left = CInt((Me.Width / 2) - (pnContenedor.Width / 2))

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        If txtDescuentoEuros.IsValid Then
            ' If validation fails, the form stays open and Tag is left unchanged.
            Me.Tag = txtDescuentoEuros.Text
            Me.Close()
        End If


    End Sub

    Private Sub txtDescuentoEuros_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescuentoEuros.GotFocus

        txtDescuentoEuros.SelectAll()

    End Sub
End Class
