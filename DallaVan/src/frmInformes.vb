''' <summary>
''' Acts as a menu of report buttons: each click handler opens one report form by calling NewForm
''' with this form, a Formulario value and otherwise fixed default arguments. The returned form is
''' stored only in a local variable. On load, five of the buttons are passed to
''' CompruebaPermisosBoton with the statistics-report permission, while the pending-tickets button
''' is not checked there.
''' </summary>
Public Class frmInformes

    ''' <summary>
    ''' Although the handler is named for a dealer report, it handles btInformeCanon and opens
    ''' frmInformeCanon.
    ''' </summary>
    Private Sub btInformeConcesionario_Click(sender As System.Object, e As System.EventArgs) Handles btInformeCanon.Click
        Dim f = NewForm(Me, Formulario.frmInformeCanon, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    Private Sub btMibelorPorSocio_Click(sender As System.Object, e As System.EventArgs) Handles btMibelorPorSocio.Click
        Dim f = NewForm(Me, Formulario.frmInformeSocios, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub
    Private Sub frmGeneral_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' All five buttons use the same InformesEstadisticas permission with empty extra string
        ' arguments.
        CompruebaPermisosBoton(Permisos.InformesEstadisticas, btInformeCanon, "", "")
        CompruebaPermisosBoton(Permisos.InformesEstadisticas, btMibelorPorSocio, "", "")
        CompruebaPermisosBoton(Permisos.InformesEstadisticas, btInformeMibelor, "", "")
        CompruebaPermisosBoton(Permisos.InformesEstadisticas, btX, "", "")
        CompruebaPermisosBoton(Permisos.InformesEstadisticas, btZ, "", "")
    End Sub

    ''' <summary>
    ''' Despite the handler name, this button opens frmInformeConcesionario.
    ''' </summary>
    Private Sub btInformeMibelor_Click(sender As System.Object, e As System.EventArgs) Handles btInformeMibelor.Click
        Dim f = NewForm(Me, Formulario.frmInformeConcesionario, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    Private Sub btX_Click(sender As System.Object, e As System.EventArgs) Handles btX.Click
        ' X and Z open the same frmInformeXZ form, and only the third argument differs: InformeX
        ' here, InformeZ below.
        Dim f As Form = NewForm(Me, Formulario.frmInformeXZ, Enumeradores.InformeXZ.InformeX, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    Private Sub btZ_Click(sender As System.Object, e As System.EventArgs) Handles btZ.Click
        Dim f As Form = NewForm(Me, Formulario.frmInformeXZ, Enumeradores.InformeXZ.InformeZ, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    Private Sub btTicketsPendientes_Click(sender As System.Object, e As System.EventArgs) Handles btTicketsPendientes.Click
        Dim f = NewForm(Me, Formulario.frmTicketsPendientes, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

End Class
