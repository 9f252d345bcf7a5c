''' <summary>
''' Lists the active users of this terminal (and the two administrators). Choosing one asks for
''' the password; when it is right, that user is logged in and the screen closes.
''' </summary>
Public Class frmLogin

    Public Sub New(ByVal idTPV As Integer)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        lstUsuarios.Items.Add(New ComboItem(6666, "Administrador"))
        lstUsuarios.Items.Add(New ComboItem(9999, "Superadministrador"))
        For Each dr As DataRow In db.GetUsuariosConPermisos(idTPV).Rows
            If CBool(db.GetUsuario(CInt(dr("id"))).Rows(0)("Activo")) Then lstUsuarios.Items.Add(New ComboItem(CInt(dr("id")), dr("Nombre").ToString, dr("Password").ToString))
        Next
    End Sub

    Private Sub lstUsuarios_Click(sender As Object, e As EventArgs) Handles lstUsuarios.Click
        If lstUsuarios.SelectedItem Is Nothing Then Exit Sub
        Dim u As New Usuario(CType(lstUsuarios.SelectedItem, ComboItem).id)
        lstUsuarios.ClearSelected()
        If NewForm(Me, Formulario.frmPassword, Objeto:=u).Tag IsNot Nothing Then
            UsuarioLogueado = u
            Me.Close()
        End If
    End Sub
End Class
