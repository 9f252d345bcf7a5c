''' <summary>
''' Dialog for entering grams: on load and on focus the text box's text is selected, and Accept
''' closes the form only when txtGramos.IsValid() passes, leaving the entered text in Tag for the
''' caller.
''' </summary>
Public Class frmPesar

    Private Sub frmPesar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtGramos.Focus()

    End Sub

    Private Sub frmPesar_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Centres the panel horizontally, e.g. form width 800 and panel width 300 give Left 250.
        pnContenedor.Left = (Me.Width / 2) - (pnContenedor.Width / 2)

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If txtGramos.IsValid() Then
            ' Tag is set only on this path, so closing the form any other way leaves Tag
            ' unchanged.
            Me.Tag = txtGramos.Text
            Me.Close()
        End If

    End Sub

    Private Sub txtGramos_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGramos.GotFocus
        txtGramos.SelectAll()
    End Sub

End Class
