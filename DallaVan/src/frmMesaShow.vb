''' <summary>
''' Lets the user choose a table from a zone's floor plan. The constructor stores the requested zone
''' id, fills the zone combo from the database and selects the matching zone, which raises the
''' selection handler that loads that zone's active plan into the Zona control. Clicking a table in
''' state 0 or 3 asks for confirmation and, on yes, stores its guid in Tag and closes the form.
''' </summary>
Public Class frmMesaShow

    Private WithEvents Mesa As Global.Mesa.Mesa = Nothing
    Private WithEvents Muro As Global.Mesa.Mesa = Nothing
    Private WithEvents Taburete As Global.Mesa.Mesa = Nothing
    Private plano As DataTable = Nothing
    Private _idZona As Integer = 0

    Public Sub New(ByVal idZona As Object)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada al InitializeComponent().
        CargaCabecera(Cabecera, "TPV")
        ' This must be set before CargaZonas, which compares each zone's id against it to choose
        ' the initial selection.
        _idZona = CInt(idZona)

        CargaZonas()

    End Sub

    Private Sub CargaZonas()

        Dim lstZonas As DataTable = db.GetZonasTPV()
        cboZonas.Items.Clear()

        Dim idPlano As Integer
        For Each row As DataRow In lstZonas.Rows

            ' A zone with no active plan gets -1 as its plan id.
            idPlano = -1
            If Not IsDBNull(row("idPlanoActivo")) Then idPlano = CInt(row("idPlanoActivo"))

            cboZonas.Items.Add(New objZona(CInt(row("id")), _
                row("Nombre").ToString, _
                row("NombrePlanoActivo").ToString, _
                idPlano, CInt(row("Comensales")), CInt(row("idTarifa")), CBool(row("Canon"))))
        Next

        If cboZonas.Items.Count > 0 Then
            Dim Zona As objZona

            For Each Zona In cboZonas.Items
                If Zona.id = _idZona Then
                    ' Setting SelectedItem raises SelectedIndexChanged, which loads the plan; if
                    ' no id matches, nothing is selected and no plan loads.
                    cboZonas.SelectedItem = Zona
                    Exit For
                End If
            Next

        End If

    End Sub

    Private Sub cboZonas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboZonas.SelectedIndexChanged

        If cboZonas.SelectedItem IsNot Nothing Then

            ' This local Zona shadows the control, so the plan control is reached through Me.Zona
            ' below.
            Dim Zona As objZona = CType(cboZonas.SelectedItem, objZona)
            lbZonaTarifa.Text = String.Format("Zona: {0}    Plano: {1}", Zona.Nombre, Zona.NombrePlano)
            lbInfoExtra.Text = String.Format("Tarifa: {0}    Comensales: {1}    Franja Horaria: (desactivado para esta versión)", Zona.Tarifa, Zona.Comensales)

            plano = db.GetDetallePlano(Zona.PlanoActivo)
            ' Aforo is set from the zone's diner count before the plan is loaded.
            Me.Zona.Aforo = Zona.Comensales
            Me.Zona.LoadPlano(plano, True, True, True)

            Zona = Nothing

        End If

    End Sub

    Private Sub Zona_ClickEnMesa(ByVal guid As String, ByVal Numero As Integer, ByVal Comensales As Integer, ByVal Estado As Global.Mesa.Mesa.EstadoMesa) Handles Zona.ClickEnMesa

        '0=Libre, 3=Anular
        If Estado = 0 Or Estado = 3 Then
            If MessageBox.Show(String.Format("Mesa número {0}", Numero), "Confirmar mesa", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' The chosen table's guid is left in Tag as the form's result.
                Me.Tag = guid
                Me.Close()
            End If
        Else
            MessageBox.Show("Esta mesa no está disponible en este momento", "Mesa no disponible", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

End Class
