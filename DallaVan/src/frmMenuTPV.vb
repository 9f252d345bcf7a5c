''' <summary>
''' Shows the zones the current user can reach in a combo, draws the selected zone's active floor
''' plan in the Zona panel, and reacts to the panel's table events. The constructor runs CargaZonas,
''' and selecting a zone stores idZonaActiva and calls LoadPlano, which fetches the plan rows and
''' passes them to Zona. Clicks, transfers, tables marked available and save requests from Zona are
''' written through db, and most of them are followed by LoadPlano so the drawing matches the stored
''' state. LoadPlano sets _tarifa, which a table click then passes to NewForm. The Original* fields
''' are captured in Load and Resize so the combo can return to its place after its drop-down closes.
''' </summary>
Public Class frmMenuTPV

    Private WithEvents Mesa As Global.Mesa.Mesa = Nothing
    Private WithEvents Muro As Global.Mesa.Mesa = Nothing
    Private WithEvents Taburete As Global.Mesa.Mesa = Nothing
    Dim plano As DataTable = Nothing
    ''' <summary>
    ''' Starts at 1 and is overwritten by LoadPlano with the selected zone's Tarifa; it is the rate
    ''' passed to NewForm when a table is clicked.
    ''' </summary>
    Private _tarifa As Integer = 1 'Tarifa por defecto

    ''' <summary>
    ''' Combo position and width recorded in Load and Resize; DropDownClosed restores them after
    ''' DropDown has stretched the combo over the plan panel.
    ''' </summary>
    Private OriginalLeft, OriginalTop, OriginalWidth As Integer

    Public Sub New()

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        CargaCabecera(Cabecera, "TPV")

        ' Runs before Load, so the combo is filled and a zone is selected, which draws its plan,
        ' before the form is first shown.
        CargaZonas()

    End Sub

#Region " Carga plano "
    ''' <summary>
    ''' Rebuilds the combo with one objZona per row of db.GetZonasTPV, then reselects the zone
    ''' matching idZonaActiva so a reload keeps the user's zone.
    ''' </summary>
    Private Sub CargaZonas()

        Dim oZonas As DataTable = db.GetZonasTPV
        Dim iPlano As Integer

        cboZonas.Items.Clear()
        For Each dr As DataRow In oZonas.Rows
            ' A null active plan is stored as -1, so btPlanos later treats the zone as having no
            ' plan (-1 is not greater than 0).
            iPlano = -1
            If Not IsDBNull(dr.Item("idPlanoActivo")) Then iPlano = dr.Item("idPlanoActivo")
            cboZonas.Items.Add(New objZona(dr.Item("id"), dr.Item("Nombre").ToString, dr.Item("NombrePlanoActivo").ToString, iPlano, dr.Item("Comensales"), dr.Item("idTarifa"), dr.Item("Canon")))
        Next

        If cboZonas.Items.Count > 0 Then
            'Cargamos zona activa
            Dim o As objZona
            ' An idZonaActiva of 0 means no zone chosen yet, so the first zone is taken; otherwise
            ' the zone is matched by id, and if no id matches, the loop selects nothing.
            If idZonaActiva = 0 Then
                cboZonas.SelectedIndex = 0

            Else
                For Each o In cboZonas.Items
                    If o.id = idZonaActiva Then
                        cboZonas.SelectedItem = o
                        Exit For
                    End If
                Next
            End If
        Else
            ' With no rows the user is told to check permissions and the form is closed.
            MessageBox.Show("El usuario actual no tiene acceso a ninguna zona de este restaurante, o este TPV no tiene asignada ninguna zona", "Compruebe permisos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
        End If

    End Sub

    Private Sub btComandas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btComandas.Click
        Dim f As Form = NewForm(Me, Formulario.frmComandas)
    End Sub

    Private Sub cboZonas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboZonas.SelectedIndexChanged

        ' With no selection, idZonaActiva keeps its old value, and LoadPlano does nothing because
        ' it makes the same check.
        If Not cboZonas.SelectedItem Is Nothing Then idZonaActiva = CType(cboZonas.SelectedItem, objZona).id
        LoadPlano()

    End Sub

    Private Sub cboZonas_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboZonas.DropDown
        ' While the list is open, the combo is moved to the top of the Zona panel at the panel's
        ' width, matching the DropDownWidth set in Load and Resize.
        With cboZonas
            .Left = Zona.Left
            .Width = Zona.Width
            .Top = 0
        End With
    End Sub

    Private Sub cboZonas_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboZonas.DropDownClosed
        With cboZonas
            .Left = Me.OriginalLeft
            .Width = Me.OriginalWidth
            .Top = Me.OriginalTop
        End With
    End Sub

    ''' <summary>
    ''' Reads the selected objZona, fills the two info labels, fetches the detail rows of its active
    ''' plan and hands them to Zona after setting Aforo to the zone's diners; it also refreshes
    ''' _tarifa.
    ''' </summary>
    Private Sub LoadPlano()
        If Not cboZonas.SelectedItem Is Nothing Then
            Dim o As objZona = cboZonas.SelectedItem
            lbZonaTarifa.Text = String.Format("Zona: {0}    Plano: {1}", o.Nombre, o.NombrePlano)
            lbInfoExtra.Text = String.Format("Tarifa: {0}    Comensales: {1}    Franja Horaria: (desactivado para esta versión)", o.Tarifa, o.Comensales)
            plano = db.GetDetallePlano(o.PlanoActivo)
            Zona.Aforo = o.Comensales
            Zona.LoadPlano(plano, , True, True)
            _tarifa = o.Tarifa
            o = Nothing
        End If
    End Sub


#End Region

    ''' <summary>
    ''' The form is hidden and closed before NewForm is called, and the new form gets this form's
    ''' Owner rather than this form.
    ''' </summary>
    Private Sub btTPVTicket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTPVTicket.Click
        Me.Hide()
        Me.Close()
        Dim f As Form = NewForm(Me.Owner, Formulario.frmMenuTickets)
    End Sub

    Private Sub btMesaDisponible_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMesaDisponible.Click
        Zona.MesaDisponible()
    End Sub

    Private Sub btVerReservas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btVerReservas.Click
        MessageBox.Show("El módulo de reservas no está activado", "Módulo de reservas", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub btDesbloquear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDesbloquear.Click
        MessageBox.Show("El módulo de reservas no está activado", "Módulo de reservas", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub btTraspasarMesa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTraspasarMesa.Click
        Zona.Traspaso()
    End Sub

    Private Sub btUnirMesas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btUnirMesas.Click
        Zona.Unir()
    End Sub

    Private Sub btDividirMesa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDividirMesa.Click
        Zona.Dividir()
    End Sub

    ''' <summary>
    ''' Validates, writes the plan header (insert or update), deletes all its detail rows, then
    ''' inserts one row per Mesa control in the given panel. An empty name or diners below 0 stops
    ''' the save; 0 diners is accepted.
    ''' </summary>
    Public Sub GuardarPlano(ByVal idZona As Integer, ByVal NombrePlano As String, ByVal _Comensales As Integer, ByVal Nuevo As Boolean, ByVal Activo As Boolean, ByVal Zona As MisControles.PanelContenedor, Optional ByVal idPlano As Integer = -1)

        'Comprobaciones previas
        If String.IsNullOrEmpty(NombrePlano) OrElse _Comensales <= -1 Then
            MessageBox.Show("El nombre del plano es obligatorio, así como el número de comensales del plano", _
                            "Nombre obligatorio", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        'Guardamos cabecera
        If Nuevo Then
            ' A new plan takes the id returned by InsertPlano, so the details below attach to it;
            ' an update uses the idPlano given by the caller.
            idPlano = db.InsertPlano(idZona, NombrePlano, _Comensales)
        Else
            db.UpdatePlano(idPlano, NombrePlano, _Comensales, Activo)
        End If
        'Borramos primero los registros existentes
        db.DeleteDetallesPlano(idPlano)

        'Guardamos detalles
        Dim _Color As Color
        Dim _ColorDestino As Color
        Dim _Top As Integer, _Left As Integer, _Altura As Integer, _Ancho As Integer
        Dim _AlturaZona As Integer, _AnchoZona As Integer
        Dim _Numero As Integer
        Dim _Tipo As Integer
        Dim _ColorArgb As Integer, _ColorDestinoArgb As Integer
        Dim Mesa As Global.Mesa.Mesa
        Dim GUID As String
        Dim EstadoMesa As Global.Mesa.Mesa.EstadoMesa
        Dim _Comensal As Integer
        For Each ctl As Control In Zona.Controls

            ' Controls of any other type in the panel are skipped and not saved.
            If TypeOf ctl Is Global.Mesa.Mesa Then
                Mesa = CType(ctl, Global.Mesa.Mesa)

                _Numero = Mesa.Numero
                _Comensal = Mesa.Comensales
                _Color = Mesa.Color
                _ColorArgb = _Color.ToArgb
                ' Element code: -1 for a plain table, otherwise 1, set to 2 if square, then to 3
                ' if Taburete. A square stool goes 1, then 2, then 3.
                _Tipo = -1
                If Not Mesa.Tipo = Global.Mesa.Mesa.TipoElemento.Mesa Then
                    _Tipo = 1
                    If Mesa.Forma = Global.Mesa.Mesa.FormaElemento.Cuadrada Then _Tipo = 2
                    If Mesa.Tipo = Global.Mesa.Mesa.TipoElemento.Taburete Then _Tipo = 3
                End If

                ' The control's BackColor is saved as a second colour next to Mesa.Color.
                _ColorDestino = ctl.BackColor
                _ColorDestinoArgb = _ColorDestino.ToArgb
                _Left = Mesa.Izquierda
                _Top = Mesa.Arriba
                _Ancho = Mesa.Ancho
                _Altura = Mesa.Alto
                ' The panel's current size is stored in every row together with the element's
                ' position and size.
                _AlturaZona = Zona.Height
                _AnchoZona = Zona.Width
                GUID = Mesa.GUID
                EstadoMesa = Mesa.Estado

                db.InsertDetallesPlano(idPlano, _Numero, _Comensal, _ColorArgb, _Tipo, _ColorDestinoArgb, _Left, _Top, _Ancho, _Altura, _AlturaZona, _AnchoZona, GUID, EstadoMesa)
                Mesa = Nothing
            End If
        Next
        MessageBox.Show("Guardado finalizado", "Guardado finalizado", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

#Region "Click en la mesa"

    Private Sub Zona_ClickEnMesa(ByVal guid As String, ByVal Numero As Integer, ByVal Comensales As Integer, ByVal Estado As Global.Mesa.Mesa.EstadoMesa) Handles Zona.ClickEnMesa

        ' A table that is not blocked opens the order form with the zone, table, diners, guid,
        ' _tarifa, Canon and zone text, and the plan is reloaded after NewForm returns. A blocked
        ' table can only be set to available, and only with the PasarMesasDisponible permission
        ' and a Yes answer.
        If Not Estado = Global.Mesa.Mesa.EstadoMesa.Bloqueada Then
            Dim f As Form = NewForm(Me, Formulario.frmSistemaTPV, CType(cboZonas.SelectedItem, objZona).id, Numero, Comensales, , , , guid, , , False, _tarifa, , CType(cboZonas.SelectedItem, objZona).Canon, , cboZonas.Text)
            LoadPlano()
        Else
            If CompruebaPermisos(Permisos.PasarMesasDisponible, False) Then
                If MessageBox.Show("¿Desea pasar esta mesa a disponible?", "Pasar mesa a disponible", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    PasaDisponible(guid)
                End If
            End If
        End If

    End Sub

    Private Sub Zona_MesaMarcadaComoDisponible(ByVal Mesa As String) Handles Zona.MesaMarcadaComoDisponible
        PasaDisponible(Mesa)
    End Sub

    ''' <summary>
    ''' Writes state 0 for the table and redraws the plan so the new state shows.
    ''' </summary>
    Private Sub PasaDisponible(ByVal Mesa As Object)
        db.UpdateEstadoMesa(Mesa, 0)
        LoadPlano()
    End Sub

    Private Sub Zona_MesaTraspasada(ByVal origen As String, ByVal destino As String, ByVal estado As Integer) Handles Zona.MesaTraspasada
        ' Only the database is updated here; no reload follows this event.
        db.UpdateMesaTraspaso(origen, destino, estado)
    End Sub

    Private Sub Zona_SaveAndReload() Handles Zona.SaveAndReload
        ' Saves the panel over the zone's active plan as an update (Nuevo False, Activo True),
        ' then reloads it.
        GuardarPlano(CType(cboZonas.SelectedItem, objZona).id, CType(cboZonas.SelectedItem, objZona).NombrePlano, CType(cboZonas.SelectedItem, objZona).Comensales, False, True, Zona, CType(cboZonas.SelectedItem, objZona).PlanoActivo)
        plano = db.GetDetallePlano(CType(cboZonas.SelectedItem, objZona).PlanoActivo)
        LoadPlano()
    End Sub

#End Region

    Private Sub frmMenuTPV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Each button is paired with the permission it needs through CompruebaPermisosBoton.
        CompruebaPermisosBoton(Permisos.TPVTickets, btTPVTicket)
        CompruebaPermisosBoton(Permisos.HistorialComandas, btComandas)
        CompruebaPermisosBoton(Permisos.DesbloquearMesas, btDesbloquear)
        CompruebaPermisosBoton(Permisos.DividirMesas, btDividirMesa)
        CompruebaPermisosBoton(Permisos.PasarMesasDisponible, btMesaDisponible)
        CompruebaPermisosBoton(Permisos.TraspasarMesas, btTraspasarMesa)
        CompruebaPermisosBoton(Permisos.UnirMesas, btUnirMesas)
        CompruebaPermisosBoton(Permisos.Planos, btPlanos)

        ' The drop-down sizes are applied only when positive, and the combo's current place is
        ' then recorded for DropDownClosed.
        If Me.Height > 0 Then cboZonas.DropDownHeight = Me.Height
        If Zona.Width > 0 Then cboZonas.DropDownWidth = Zona.Width

        OriginalLeft = cboZonas.Left
        OriginalWidth = cboZonas.Width
        OriginalTop = cboZonas.Top

    End Sub

    Private Sub frmMenuTPV_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' Repeats the Load sizing so the drop-down and the recorded place follow the new layout.
        If Me.Height > 0 Then cboZonas.DropDownHeight = Me.Height
        If Zona.Width > 0 Then cboZonas.DropDownWidth = Zona.Width

        OriginalLeft = cboZonas.Left
        OriginalWidth = cboZonas.Width
        OriginalTop = cboZonas.Top

    End Sub

    Private Sub btPlanos_Click(sender As Object, e As EventArgs) Handles btPlanos.Click
        If Not cboZonas.SelectedItem Is Nothing Then
            Dim f As Form
            ' The plan id is passed only when the zone has an active plan above 0; a zone whose
            ' plan was stored as -1 opens the plans form with the zone id alone.
            If CType(cboZonas.SelectedItem, objZona).PlanoActivo > 0 Then
                f = NewForm(Me, Formulario.frmPlanos, CType(cboZonas.SelectedItem, objZona).id, CType(cboZonas.SelectedItem, objZona).PlanoActivo)
            Else
                f = NewForm(Me, Formulario.frmPlanos, CType(cboZonas.SelectedItem, objZona).id)
            End If
            ' Zones are reloaded after the plans form is used, since the active plan may have
            ' changed; CargaZonas reselects the zone through idZonaActiva.
            CargaZonas()
            LoadPlano()
        End If
    End Sub

    Private Sub btFranjaHoraria_Click(sender As Object, e As EventArgs) Handles btFranjaHoraria.Click
        MessageBox.Show("Opción no disponible en esta versión", "Opcion no habilitada", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

End Class
