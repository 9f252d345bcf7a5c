''' <summary>
''' Serves as the general menu screen: each button either opens another form through NewForm, with
''' this form as the first argument, or shows a fixed "under construction" message. On load,
''' CompruebaPermisosBoton is run for each permission-guarded button. The X, Z and cash-drawer
''' buttons first need SesionAbierta to succeed, and X and Z pass pSesion, as it stands after that
''' call, on to frmX. Z also runs CompruebaSesionCerrable, which checks table states zone by zone
''' before calling NewForm, and then reloads the header.
''' </summary>
Public Class frmMenuGeneral

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        CargaCabecera(Me.Cabecera, "General")

    End Sub

    Private Sub btAbrirSesion_Click(sender As Object, e As EventArgs) Handles btAbrirSesion.Click
        Dim nf As Form = NewForm(Me, Formulario.frmAbrirSesion, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    ''' <summary>
    ''' One handler serves all five sales and reservation buttons, so any of them shows the same
    ''' error box and opens nothing.
    ''' </summary>
    Private Sub EnConstruccionClick(sender As Object, e As EventArgs) Handles btVentasEncargo.Click, btVentasLocal.Click, btReservas.Click, btVentasOnline.Click, btVentasTelefono.Click
        MessageBox.Show("Opción no disponible por el momento", "En construcción", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub btCerrarSesion_Click(sender As Object, e As EventArgs)
        Dim nf As Form = NewForm(Me, Formulario.frmCerrarSesion, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    Private Sub btX_Click(sender As Object, e As EventArgs) Handles btX.Click
        Dim pSesion As String = ""

        ' pSesion starts empty and is passed to SesionAbierta; whatever it holds afterwards is
        ' what goes to frmX.
        If SesionAbierta(pSesion) Then
            Dim nf As System.Windows.Forms.Form = NewForm(Me, Formulario.frmX, 0, 0, 0, Nothing, Nothing, pSesion, "", Nothing, 0D, False, 1, 0, False, "", "")
        Else
            MessageBox.Show("No puede ejecutar esta acción porque no hay ninguna sesión abierta", "No hay sesiones", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btZ_Click(sender As Object, e As EventArgs) Handles btZ.Click
        Dim pSesion As String = ""

        If SesionAbierta(pSesion) Then
            'Antes de cerrar la sesión, comprueba si existen tickets no finalizados
            If CompruebaSesionCerrable() Then
                ' Same target form as the X button, but with 1 instead of 0 as the third argument;
                ' only reached when a session is open and no zone blocks the close.
                Dim nf As Form = NewForm(Me, Formulario.frmX, 1, 0, 0, Nothing, Nothing, pSesion, "", Nothing, 0D, False, 1, 0, False, "", "")
                ' Reloads the header with the same arguments as the constructor, once the call on
                ' the line above returns.
                CargaCabecera(Me.Cabecera, "General")
            End If
        Else
            MessageBox.Show("No puede ejecutar esta acción porque no hay ninguna sesión abierta", "No hay sesiones", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Returns True unless some zone has an unfinished table and no TPV with an open session; an
    ''' empty zone list returns True. Only the first blocking zone is reported.
    ''' </summary>
    Private Function CompruebaSesionCerrable() As Boolean
        Dim sesionCerrable As Boolean = True
        Dim dtZonas As DataTable

        'Comprobará que no haya ninguna mesa en ninguna zona que esté en los estados Ocupada,  Cobrada o Impresa (ticket no finalizado)
        dtZonas = db.GetMisZonas()

        For Each rZona As DataRow In dtZonas.Rows
            Dim dtEstados As DataTable = db.GetEstadosMesa(CInt(rZona!Zona))

            For Each rEstado As DataRow In dtEstados.Rows
                ' A table state counts as unfinished when it is neither Libre nor Bloqueada.
                If CInt(rEstado!Estado) <> EstadosMesa.Libre And CInt(rEstado!Estado) <> EstadosMesa.Bloqueada Then
                    'Hay mesas no libres ni bloqueadas; si no hay más tpvs de la zona con sesiones abiertas no podemos cerrar sesión
                    Dim dtTPVs As DataTable = db.GetTPVsZonaConSesionAbierta(CInt(rZona!Zona))

                    ' Example: zone 3 has a row in a state other than Libre or Bloqueada, and
                    ' GetTPVsZonaConSesionAbierta(3) returns no rows, so the message names zone 3
                    ' and the result becomes False.
                    If dtTPVs.Rows.Count = 0 Then
                        ' {1} is vbCrLf, so the upper-cased zone name appears between two blank
                        ' lines.
                        MessageBox.Show(String.Format("No puede cerrar sesión porque hay tickets no finalizados en la zona{1}{1}{0}{1}{1}y no hay más TPVs encargados de esa zona que tengan sesiones abiertas en este momento", _
                                                      rZona!NombreZona.ToString.ToUpper, vbCrLf), "Mesas no finalizadas", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        sesionCerrable = False
                        Exit For
                    End If
                End If

                If sesionCerrable = False Then Exit For
            Next

            If sesionCerrable = False Then Exit For
        Next

        Return sesionCerrable
    End Function

    Private Sub btConfiguracion_Click(sender As Object, e As EventArgs) Handles btConfiguracion.Click
        Dim nf As Form = NewForm(Me, Formulario.frmGeneral, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    ''' <summary>
    ''' The same permission check is repeated for each guarded button, each time with two empty
    ''' strings.
    ''' </summary>
    Private Sub frmMenuGeneral_Load(sender As Object, e As EventArgs) Handles Me.Load
        CompruebaPermisosBoton(Permisos.AbrirSesion, Me.btAbrirSesion, "", "")
        CompruebaPermisosBoton(Permisos.Reservas, Me.btReservas, "", "")
        CompruebaPermisosBoton(Permisos.VentasEncargo, Me.btVentasEncargo, "", "")
        CompruebaPermisosBoton(Permisos.VentasLocal, Me.btVentasLocal, "", "")
        CompruebaPermisosBoton(Permisos.VentasOnline, Me.btVentasOnline, "", "")
        CompruebaPermisosBoton(Permisos.VentasTelefono, Me.btVentasTelefono, "", "")
        CompruebaPermisosBoton(Permisos.X, Me.btX, "", "")
        CompruebaPermisosBoton(Permisos.Z, Me.btZ, "", "")
        CompruebaPermisosBoton(Permisos.AbrirCajon, Me.btAbrirCajon, "", "")
        CompruebaPermisosBoton(Permisos.CobrarTicketPendiente, Me.btTicketsPendientes, "", "")
        CompruebaPermisosBoton(Permisos.HistorialComandas, Me.btComandas, "", "")
    End Sub

    Private Sub btAbrirCajon_Click(sender As Object, e As EventArgs) Handles btAbrirCajon.Click
        Dim pSesion As String = ""

        If SesionAbierta(pSesion) Then
            ' Permissions are checked again at click time, with True as the second argument, on
            ' top of the check made at load.
            If CompruebaPermisos(Permisos.AbrirCajon, True) Then
                Dim nf As Form = NewForm(Me, Formulario.frmAbrirCajon, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
            End If
        Else
            MessageBox.Show("No puede ejecutar esta acción porque no hay ninguna sesión abierta", "No hay sesiones", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btTicketsPendientes_Click(sender As Object, e As EventArgs) Handles btTicketsPendientes.Click
        Dim nf As Form = NewForm(Me, Formulario.frmTicketsPendientes, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    Private Sub btComandas_Click(sender As Object, e As EventArgs) Handles btComandas.Click
        Dim nf As Form = NewForm(Me, Formulario.frmComandas, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub
End Class
