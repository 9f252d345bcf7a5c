''' <summary>
''' Lists an article's ingredients for choosing one: its base ingredients for idQuita when idSuma is
''' 0, otherwise the optional ones for idSuma. The chosen id comes back to the caller through Tag.
''' </summary>
Public Class frmIngredientes


    Public Sub New(ByVal idSuma As Integer, ByVal idQuita As Integer)

        ' Llamada necesaria por el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Dim dt As DataTable
        If idSuma = 0 Then
            dt = db.GetIngredientesBaseArticulo(idQuita)
        Else
            dt = db.GetIngredientesOpcionalesArticulo(idSuma)
        End If

        Me.lstIngredientes.DataSource = dt
        Me.lstIngredientes.ValueMember = "id"
        Me.lstIngredientes.DisplayMember = "Descripcion"
        ' Starts with nothing selected, so Aceptar does nothing until the user picks an item.
        Me.lstIngredientes.ClearSelected()

    End Sub


    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        If Me.lstIngredientes.SelectedItem IsNot Nothing Then
            ' Tag holds the chosen "id" value; if the form closes any other way, Tag is never set.
            Me.Tag = CInt(Me.lstIngredientes.SelectedValue)
            Me.Close()
        End If

    End Sub

End Class
