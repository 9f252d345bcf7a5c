' Windows form that creates or edits one zone of a restaurant, covering its name, rate, canon
' flag, assigned TPVs and a preview of its active plan. The constructor stores the ids and calls
' LoadCombos, which fills the lists and, for an existing zone, reads its row from db. Saving
' inserts or updates through db. After the first insert, the new id is kept and LoadCombos runs
' again. The Load handler then enables the controls according to the user's Zonas and Planos
' permissions.
Imports MisControles
Imports System.Data

Public Class frmZona
    Private _idRestaurante As Integer = 0
    ''' <summary>
    ''' A value of 0 means the zone has not been saved yet. btnGuardar_Click replaces it with the id
    ''' returned by InsertZona.
    ''' </summary>
    Private _idZona As Integer = 0
    Private Cargado As Boolean = False
    ''' <summary>
    ''' Holds the zone's idPlanoActivo, or 0 when there is none. btPlanos_Click uses it to choose
    ''' which NewForm call to make.
    ''' </summary>
    Private _plano As Integer = 0

    Private dt3 As DataTable = Nothing

    Public Sub New(ByVal idRestaurante As Integer, Optional idZona As Integer = 0)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Añada cualquier inicialización después de la llamada a InitializeComponent().
        _idRestaurante = idRestaurante
        _idZona = idZona
        ' For a new zone, the plan controls stay hidden until btnGuardar_Click has inserted it.
        If idZona = 0 Then
            lbPlanos.Visible = False
            btPlanos.Visible = False
            Zona.Visible = False
        End If
        LoadCombos()
    End Sub

    Private Sub LoadCombos()
        Dim dt As DataTable = db.GetTPVs(False, _idRestaurante, _idZona)
        ' The list is cleared first so that the later reloads from saving and from btPlanos_Click
        ' do not duplicate items.
        chkTPVs.Items.Clear()
        For Each row As DataRow In dt.Rows
            ' Each TPV is shown as "system name (name)". It is checked when its idZona value is
            ' non-empty; for example, a DBNull idZona gives "" and the item stays unchecked.
            chkTPVs.Items.Add(New ComboItem(CInt(row("idTPV")), String.Format("{0} ({1})", row("Nombre de sistema"), row("Nombre")), ""), IIf(row("idZona").ToString = "", False, True))
        Next
        chkTPVs.Refresh()
        Dim dtTarifas As DataTable = db.GetTarifas
        cboTarifas.DataSource = dtTarifas
        cboTarifas.DisplayMember = "Tarifa"
        cboTarifas.ValueMember = "id"

        If _idZona > 0 Then
            dt3 = db.GetZona(_idZona)
            ' If GetZona does not return exactly one row, the fields keep their current contents.
            If dt3.Rows.Count = 1 Then
                With dt3.Rows(0)
                    txtNombre.Text = .Item("Nombre").ToString
                    lbComensales.Text = .Item("Comensales").ToString
                    cboTarifas.SelectedValue = .Item("idTarifa").ToString
                    lbPlano.Text = .Item("Plano activo").ToString
                    chkCanon.Checked = CBool(.Item("Canon"))
                    ' A null idPlanoActivo sets _plano to 0, and the preview then shows no plan.
                    _plano = 0
                    If Not IsDBNull(.Item("idPlanoActivo")) Then _plano = CInt(.Item("idPlanoActivo"))
                    If _plano > 0 Then
                        Dim dtPlano As DataTable = db.GetDetallePlano(_plano)
                        Zona.LoadPlano(dtPlano, False, True)
                    Else
                        Zona.LoadPlano(New DataTable(), False, True)
                    End If

                End With
            End If

            ' These checks only enable controls and never disable them, so a reload cannot undo
            ' what frmZona_Load allowed.
            If CompruebaPermisos(Permisos.Zonas) Then
                txtNombre.Enabled = True
            End If

            If CompruebaPermisos(Permisos.Zonas) OrElse CompruebaPermisos(Permisos.Planos) Then
                cboTarifas.Enabled = True
            End If
        End If
        Cargado = True

    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        ' When the name is invalid, nothing is saved and no message is shown.
        If txtNombre.IsValid Then
            Dim selectedTPVs As New List(Of ComboItem)
            For Each i As ComboItem In chkTPVs.CheckedItems
                selectedTPVs.Add(i)
            Next
            If _idZona = 0 Then
                ' InsertZona's result becomes _idZona, so every later save goes through UpdateZona
                ' instead.
                _idZona = db.InsertZona(_idRestaurante, txtNombre.Text, CInt(cboTarifas.SelectedValue), selectedTPVs, chkCanon.Checked)
                lbPlanos.Visible = True
                btPlanos.Visible = True
                Zona.Visible = True
                ' The reload uses the new id to show the saved row, its checked TPVs and the plan
                ' preview.
                Cargado = False
                LoadCombos()

            Else
                db.UpdateZona(_idZona, _idRestaurante, txtNombre.Text, CInt(cboTarifas.SelectedValue), selectedTPVs, chkCanon.Checked)
            End If
            MessageBox.Show("La zona se ha editado correctamente", "Edición finalizada", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

        End If
    End Sub

    Private Sub btPlanos_Click(sender As Object, e As EventArgs) Handles btPlanos.Click
        Dim otherform As Form
        If _plano > 0 Then
            otherform = NewForm(Me, Formulario.frmPlanos, _idZona, _plano)
        Else
            otherform = NewForm(Me, Formulario.frmPlanos, _idZona)
        End If
        LoadCombos()
    End Sub

    Private Sub frmZona_Load(sender As Object, e As EventArgs) Handles Me.Load
        CompruebaPermisosBoton(Permisos.Planos, btPlanos)

        ' Zonas enables every control. Planos alone enables only the plans button, the rate combo
        ' and saving. With neither permission, all of them are disabled.
        If CompruebaPermisos(Permisos.Zonas) Then
            chkCanon.Enabled = True
            chkTPVs.Enabled = True
            btPlanos.Enabled = True
            txtNombre.Enabled = True
            cboTarifas.Enabled = True
            btnGuardar.Enabled = True
        Else
            If CompruebaPermisos(Permisos.Planos) Then
                chkCanon.Enabled = False
                chkTPVs.Enabled = False
                btPlanos.Enabled = True
                txtNombre.Enabled = False
                cboTarifas.Enabled = True
                btnGuardar.Enabled = True
            Else
                chkCanon.Enabled = False
                chkTPVs.Enabled = False
                btPlanos.Enabled = False
                txtNombre.Enabled = False
                cboTarifas.Enabled = False
                btnGuardar.Enabled = False
            End If

        End If
    End Sub
End Class
