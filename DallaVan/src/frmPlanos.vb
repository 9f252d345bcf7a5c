''' <summary>
''' Edits the floor plans of one zone: it lists the zone's plans in a combo box, shows the selected
''' plan's elements in the Zona panel, lets the user add tables, walls and stools, and writes the
''' plan back to the database. CargaCombo refills the list and selects the plan whose id matches
''' _idPlano, or the first plan if none matches. Selecting a plan loads its details and enables the
''' editing controls. The shared nuevo flag and _idPlano then decide whether a save inserts a new
''' plan or updates the selected one.
''' </summary>
Public Class frmPlanos
    Dim _idZona As Integer
    Dim _idPlano As Integer
    ''' <summary>
    ''' True means the next save inserts a new plan. It becomes true when nothing is selected or
    ''' btnNuevo is used, and false once a plan is selected.
    ''' </summary>
    Dim nuevo As Boolean = False


    ''' <summary>
    ''' idPlano defaults to 0. When no listed plan has that id, CargaCombo selects the first plan
    ''' instead.
    ''' </summary>
    Public Sub New(idZona As Integer, Optional ByVal idPlano As Integer = 0)

        MyBase.New()
        InitializeComponent()
        _idZona = idZona
        _idPlano = idPlano
    End Sub

    Private Sub frmPlanos_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Yes runs Guardar and then lets the form close, No closes without saving, and Cancel sets
        ' e.Cancel so the form stays open.
        Dim res = MessageBox.Show("¿Desea guardar los cambios?", "Guardar cambios...", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        Select Case res

            Case Windows.Forms.DialogResult.Yes
                Guardar()

            Case Windows.Forms.DialogResult.Cancel
                e.Cancel = True

        End Select


    End Sub

    Private Sub frmPlanos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CargaCombo()


    End Sub

    Private Sub CargaCombo()
        ' Puts the form into a no-plan state before refilling the list. The editing buttons come
        ' back only when a selection raises cboPlanos_SelectedIndexChanged.
        Dim Activo As Boolean = False


        '------Eliminando posibles plano a añadir elementos
        btMesa.Enabled = False
        btMuro.Enabled = False
        btTaburete.Enabled = False
        txtPersonas.Enabled = False
        nuevo = True
        btnNuevo.Visible = False
        btnBorrar.Visible = False
        '-------------------------------------------------------

        Dim dt As DataTable = db.GetPlanos(_idZona)
        cboPlanos.Items.Clear()
        txtComensales.Clear()
        txtPersonas.Text = "4"
        txtPlano.Clear()

        For Each dr As DataRow In dt.Rows
            Activo = False
            ' A plan is marked active when its id equals the row's idPlanoActivo. A null there
            ' leaves the plan inactive.
            If Not IsDBNull(dr("idPlanoActivo")) AndAlso CInt(dr("id")) = CInt(dr("idPlanoActivo")) Then Activo = True
            cboPlanos.Items.Add(New objPlano(CInt(dr("id")), dr("Nombre").ToString, CInt(dr("Comensales")), Activo, dr("NombreZona").ToString))
        Next
        ' Reselects the plan given to the constructor or last saved, stopping at the first plan
        ' with that id.
        For Each Plano As objPlano In cboPlanos.Items
            If Plano.id = _idPlano Then
                cboPlanos.SelectedItem = Plano
                Exit For
            End If
        Next

        ' With an empty list nothing is selected, so the editing controls stay disabled.
        If cboPlanos.SelectedItem Is Nothing AndAlso cboPlanos.Items.Count > 0 Then
            cboPlanos.SelectedIndex = 0
        End If

    End Sub

    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        ' Clearing the selection raises SelectedIndexChanged, which sets nuevo and disables the
        ' element buttons. A new plan is therefore named and saved empty, and it can be edited
        ' once CargaCombo reselects it.
        cboPlanos.SelectedIndex = -1
        txtPlano.Clear()
        txtComensales.Clear()
        Zona.Controls.Clear()
        nuevo = True
    End Sub

    Private Sub btnBorrar_Click(sender As Object, e As EventArgs) Handles btnBorrar.Click
        ' AndAlso short-circuits, so the confirmation only appears when a plan is selected. After
        ' the delete, _idPlano still holds the removed id, so CargaCombo falls back to the first
        ' remaining plan.
        If Not cboPlanos.SelectedItem Is Nothing AndAlso MessageBox.Show(String.Format("¿Confirma el borrado del plano ""{0}""?", cboPlanos.Text), "Borrar", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            db.DeletePlano(DirectCast(cboPlanos.SelectedItem, objPlano).id)
            CargaCombo()

        End If

    End Sub

    Private Sub cboPlanos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPlanos.SelectedIndexChanged
        If Not cboPlanos.SelectedItem Is Nothing Then
            ' Later saves and reloads target this id.
            _idPlano = DirectCast(cboPlanos.SelectedItem, objPlano).id
            nuevo = False
            btMesa.Enabled = True
            btMuro.Enabled = True
            btTaburete.Enabled = True
            txtPersonas.Enabled = True
            btnBorrar.Visible = True
            btnNuevo.Visible = True

            txtPlano.Text = DirectCast(cboPlanos.SelectedItem, objPlano).Nombre
            Dim d As DataTable = db.GetDetallePlano(DirectCast(cboPlanos.SelectedItem, objPlano).id)
            Zona.LoadPlano(d, False, False, False)
            txtComensales.Text = DirectCast(cboPlanos.SelectedItem, objPlano).Comensales
            Zona.Aforo = DirectCast(cboPlanos.SelectedItem, objPlano).Comensales
            ' Shows the panel's diner count against the plan's capacity, for example "6 de 20".
            lbOcupacion.Text = String.Format("{0} de {1}", Zona.Comensales, Zona.Aforo)
            chkActivo.Enabled = True
            If DirectCast(cboPlanos.SelectedItem, objPlano).Activo Then
                chkActivo.Checked = True
            Else
                chkActivo.Checked = False
            End If
        Else
            chkActivo.Enabled = False
            chkActivo.Checked = False
            btMesa.Enabled = False
            btMuro.Enabled = False
            btTaburete.Enabled = False
            txtPersonas.Enabled = False
            nuevo = True
            btnBorrar.Visible = False
            btnNuevo.Visible = False
        End If
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        Guardar()

    End Sub

    Private Sub Guardar()
        Dim Com As Integer = 0
        ' Com stays 0 for empty, non-numeric or negative text. For example, "12" gives 12, "abc"
        ' gives 0, and "3.7" is rounded by CInt to 4.
        If Not String.IsNullOrEmpty(txtComensales.Text) AndAlso IsNumeric(txtComensales.Text) AndAlso CInt(txtComensales.Text) > -1 Then
            Com = CInt(txtComensales.Text)
        End If
        GuardarPlano(_idZona, txtPlano.Text, Com, nuevo, chkActivo.Checked, Zona, _idPlano)
        ' An empty name means GuardarPlano only showed its error and wrote nothing, so there is
        ' nothing to reload.
        If String.IsNullOrEmpty(txtPlano.Text) Then Exit Sub
        ' CargaCombo reselects by _idPlano, which GuardarPlano sets to the new id after an insert,
        ' so the plan just saved stays selected.
        CargaCombo()
        If cboPlanos.SelectedItem IsNot Nothing Then
            Dim d As DataTable = db.GetDetallePlano(DirectCast(cboPlanos.SelectedItem, objPlano).id)
            Zona.LoadPlano(d, False, False, False)
        End If
    End Sub
    ''' <summary>
    ''' Needs a non-empty name and a capacity of 0 or more; otherwise it only shows an error. An
    ''' insert stores the returned id in _idPlano and marks the plan active only when Activo is set.
    ''' An update passes Activo to UpdatePlano.
    ''' </summary>
    Public Sub GuardarPlano(idZona As Integer, NombrePlano As String, _Comensales As Integer, Nuevo As Boolean, Activo As Boolean, Zona As MisControles.PanelContenedor, Optional idPlano As Integer = -1)
        If Not String.IsNullOrEmpty(NombrePlano) AndAlso _Comensales > -1 Then
            If Nuevo Then
                idPlano = db.InsertPlano(idZona, NombrePlano, _Comensales)
                _idPlano = idPlano
                If Activo Then db.UpdatePlanoActivo(idZona, idPlano)
            Else
                db.UpdatePlano(idPlano, NombrePlano, _Comensales, Activo)
            End If

            ' Every stored detail row is deleted and rewritten from the panel, so the saved plan
            ' always matches what is on screen. Only Mesa controls are written; any
            ' other control in Zona is not kept.
            db.DeleteDetallesPlano(idPlano)
            For Each obCtrl As Control In Zona.Controls
                If TypeOf obCtrl Is Global.Mesa.Mesa Then
                    Dim mesa As Global.Mesa.Mesa = CType(obCtrl, Global.Mesa.Mesa)
                    Dim numero As Integer = mesa.Numero
                    Dim comensales As Integer = mesa.Comensales
                    Dim colorFuente As Integer = mesa.Color.ToArgb
                    ' Encodes the element kind as follows: -1 for ELEMENTO, 1 for other types, 2
                    ' for square shapes and 3 for stools. The TABURETE test runs last, so a square
                    ' stool is stored as 3.
                    Dim Orientacion As Integer = -1
                    If mesa.Tipo <> Global.Mesa.Mesa.TipoElemento.ELEMENTO Then
                        Orientacion = 1
                        If mesa.Forma = Global.Mesa.Mesa.FormaElemento.CUADRADA Then Orientacion = 2
                        If mesa.Tipo = Global.Mesa.Mesa.TipoElemento.TABURETE Then Orientacion = 3
                    End If
                    Dim color As Integer = mesa.BackColor.ToArgb
                    Dim ejeX As Integer = mesa.Izquierda
                    Dim ejeY As Integer = mesa.Arriba
                    Dim ancho As Integer = mesa.Ancho
                    Dim alto As Integer = mesa.Alto
                    ' Each row stores the panel's current size along with the element's position
                    ' and size.
                    Dim altoZona As Integer = Zona.Height
                    Dim anchoZona As Integer = Zona.Width
                    Dim GUID As String = mesa.GUID
                    Dim Estado As Global.Mesa.Mesa.EstadoMesa = mesa.Estado
                    db.InsertDetallesPlano(idPlano, numero, comensales, colorFuente, Orientacion, color, ejeX, ejeY, ancho, alto, altoZona, anchoZona, GUID, Estado)
                End If
            Next
            MessageBox.Show("Guardado finalizado", "Guardado finalizado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("El nombre del plano es obligatorio, así como el número de comensales del plano", "Nombre obligatorio", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub
    Private Sub btMuro_Click(sender As Object, e As EventArgs) Handles btMuro.Click
        Zona.AddMuro()

    End Sub

    Private Sub btTaburete_Click(sender As Object, e As EventArgs) Handles btTaburete.Click
        Zona.AddTaburete()
    End Sub

    Private Sub btMesa_Click(sender As Object, e As EventArgs) Handles btMesa.Click
        ' IsNumeric accepts decimals, which CInt rounds to even. For example, "4.5" adds a table
        ' for 4.
        If Not String.IsNullOrEmpty(txtPersonas.Text) AndAlso IsNumeric(txtPersonas.Text) Then
            Zona.AddMesa(CInt(txtPersonas.Text))
        Else
            MessageBox.Show("Debe indicar cuántas personas se podrán sentar en esta mesa", "Indique comensales", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub BotonAzul1_Click(sender As Object, e As EventArgs) Handles BotonAzul1.Click
        MessageBox.Show("Opción no disponible en esta versión", "Opción no disponible", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Keeps the occupancy label in step whenever the panel reports a change to its capacity or
    ''' diner count.
    ''' </summary>
    Private Sub Zona_AforoModificado() Handles Zona.AforoModificado
        lbOcupacion.Text = String.Format("{0} de {1}", Zona.Comensales, Zona.Aforo)
    End Sub
End Class
