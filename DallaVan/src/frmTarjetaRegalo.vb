''' <summary>
''' Edits a gift-card promotion for a restaurant. The constructor fills the serial-number combos
''' and, for an existing promotion, its article grid. The Load event then copies the stored record
''' into the controls. Changing either serial bound recomputes the number of cards issued and, from
''' the grid's hidden tariff columns, a maximum cost. Saving inserts or updates through db, and an
''' insert keeps the returned id so later saves update and articles can be linked to it.
''' </summary>
Public Class frmTarjetaRegalo

    Private _idPromocion As Integer
    Private _restaurante As Integer
    ''' <summary>
    ''' Gates the serial combo handler. It is False while the combos are being filled or a stored
    ''' start value is set, so no count, cost or range warning is produced during loading.
    ''' </summary>
    Private cargado As Boolean = False

    Public Sub New(Restaurante As Integer, Optional ByVal idPromocion As Integer = 0)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _idPromocion = idPromocion
        _restaurante = Restaurante

        LoadCombos()

        ' Articles are tied to the promotion id, so adding them stays disabled until a promotion
        ' exists; a new promotion enables it after its first save.
        If idPromocion > 0 Then
            LoadArticulos()
            btAdd.Enabled = True
        Else
            btAdd.Enabled = False
        End If

    End Sub

    Private Sub frmTarjetaRegalo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If _idPromocion <> 0 Then
            ActualizarDatos()
        End If
    End Sub

    Private Sub LoadCombos()
        ' Items run from 0 to 10000 in order, so a combo's SelectedIndex equals the serial number
        ' it shows, and the rest of the form uses the index as the value.
        For i As Integer = 0 To 10000
            cboSerieDesde.Items.Add(i)
            cboSerieHasta.Items.Add(i)
        Next
        cboSerieDesde.SelectedIndex = 0
        cboSerieHasta.SelectedIndex = 0
        txtEmitidas.Text = 0
        txtCanjeadas.Text = 0
        txtCosteMaximo.Text = "0€"
        txtCosteActual.Text = "0€"
        cargado = True
    End Sub

    Private Sub ActualizarDatos()
        Dim dt As DataTable
        dt = db.GetTarjeta(_idPromocion)

        If dt.Rows.Count = 1 Then
            Dim dr As DataRow = dt.Rows(0)
            txtNombre.Text = dr("Nombre").ToString
            txtNotas.Text = dr("Notas").ToString
            dtDesde.Value = dr("Desde").ToString
            dtHasta.Value = dr("Hasta").ToString

            ' Only the start combo is set with the handler muted; setting the end combo afterwards
            ' runs the handler once with both stored bounds in place.
            cargado = False
            If String.IsNullOrEmpty(dr("SerieDesde").ToString) Then
                cboSerieDesde.SelectedIndex = 0
            Else
                cboSerieDesde.SelectedIndex = dr("SerieDesde").ToString
            End If
            cargado = True

            If String.IsNullOrEmpty(dr("SerieHasta").ToString) Then
                cboSerieHasta.SelectedIndex = 0
            Else
                cboSerieHasta.SelectedIndex = dr("SerieHasta").ToString
            End If

            chkLunes.Checked = CInt(dr("Lunes")) <> 0
            chkMartes.Checked = CInt(dr("Martes")) <> 0
            chkMiercoles.Checked = CInt(dr("Miercoles")) <> 0
            chkJueves.Checked = CInt(dr("Jueves")) <> 0
            chkViernes.Checked = CInt(dr("Viernes")) <> 0
            chkSabado.Checked = CInt(dr("Sabado")) <> 0
            chkDomingo.Checked = CInt(dr("Domingo")) <> 0

            dr = Nothing
        End If
    End Sub

    Private Sub btGuardar_Click(sender As Object, e As EventArgs) Handles btGuardar.Click
        If txtNombre.IsValid Then
            GuardaDatos()
        Else
            MessageBox.Show("Es obligatorio darle un nombre a la tarjeta", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub GuardaDatos()
        Dim desde As String = String.Empty
        Dim hasta As String = String.Empty
        ' Dates go to db as invariant yyyy-MM-dd text, regardless of the user's regional settings.
        desde = dtDesde.Value.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture)
        hasta = dtHasta.Value.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture)

        If _idPromocion <> 0 Then
            db.UpdateTarjeta(_idPromocion, txtNombre.Text, txtNotas.Text, desde, hasta, chkLunes.Checked, chkMartes.Checked, chkMiercoles.Checked, chkJueves.Checked, chkViernes.Checked, chkSabado.Checked, chkDomingo.Checked, cboSerieDesde.SelectedIndex, cboSerieHasta.SelectedIndex)
        Else
            ' Keeping the returned id turns later saves into updates and lets articles be linked,
            ' which is why the add button is enabled here.
            _idPromocion = db.InsertTarjeta(_restaurante, txtNombre.Text, txtNotas.Text, desde, hasta, chkLunes.Checked, chkMartes.Checked, chkMiercoles.Checked, chkJueves.Checked, chkViernes.Checked, chkSabado.Checked, chkDomingo.Checked, cboSerieDesde.SelectedIndex, cboSerieHasta.SelectedIndex)
            btAdd.Enabled = True
        End If

        MessageBox.Show("Los datos han sido actualizados correctamente", "LanreTec", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub cboSerieDesde_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboSerieDesde.SelectedIndexChanged, cboSerieHasta.SelectedIndexChanged
        If cargado = True Then
            ' Example: start 5 and end 14 give 14 - 5 + 1 = 10 issued cards. A start above the end
            ' only shows a warning and leaves the previous figures in place.
            If cboSerieDesde.SelectedIndex <= cboSerieHasta.SelectedIndex Then
                txtEmitidas.Text = (cboSerieHasta.SelectedIndex - cboSerieDesde.SelectedIndex) + 1
                txtCanjeadas.Text = 0

                CalcularCoste()

            Else
                MessageBox.Show("El valor de DESDE debe ser inferior o igual al de HASTA", "LanreTec", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sums each of the four tariff columns over all grid rows, takes the largest sum and
    ''' multiplies it by the issued count; the result is never below zero, because the maximum
    ''' starts at 0. Example: articles priced 2 and 3 in Tarifa1 and 4 and 3 in Tarifa2 give sums 5
    ''' and 7, so 10 cards cost 70€. Non-numeric cells are skipped, and with an empty grid the shown
    ''' cost is left unchanged.
    ''' </summary>
    Private Sub CalcularCoste()
        Dim CosteMaximo As Decimal = 0
        Dim Tarifa1, Tarifa2, Tarifa3, Tarifa4 As Decimal
        Tarifa1 = 0
        Tarifa2 = 0
        Tarifa3 = 0
        Tarifa4 = 0

        CosteMaximo = 0
        If dgvArticulos.RowCount > 0 Then
            For Each dr As DataGridViewRow In dgvArticulos.Rows
                If IsNumeric(dr.Cells("Tarifa1").Value) Then Tarifa1 += CDec(dr.Cells("Tarifa1").Value)
                If IsNumeric(dr.Cells("Tarifa2").Value) Then Tarifa2 += CDec(dr.Cells("Tarifa2").Value)
                If IsNumeric(dr.Cells("Tarifa3").Value) Then Tarifa3 += CDec(dr.Cells("Tarifa3").Value)
                If IsNumeric(dr.Cells("Tarifa4").Value) Then Tarifa4 += CDec(dr.Cells("Tarifa4").Value)
            Next

            If Tarifa1 > CosteMaximo Then CosteMaximo = Tarifa1
            If Tarifa2 > CosteMaximo Then CosteMaximo = Tarifa2
            If Tarifa3 > CosteMaximo Then CosteMaximo = Tarifa3
            If Tarifa4 > CosteMaximo Then CosteMaximo = Tarifa4

            txtCosteMaximo.Text = String.Format("{0}€", CosteMaximo * CInt(txtEmitidas.Text))
        End If
    End Sub

    Private Sub btAdd_Click(sender As Object, e As EventArgs) Handles btAdd.Click
        Dim frm As Form
        frm = NewForm(Me, Formulario.frmArticulosShow, _restaurante, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
        ' The article picker returns its choice through Tag; anything other than an Integer,
        ' including Nothing, adds no article.
        If frm.Tag IsNot Nothing AndAlso TypeOf frm.Tag Is Integer Then
            AddArticulo(frm.Tag)
            LoadArticulos()
            CalcularCoste()
        End If
        ' The picker is disposed only after its Tag has been read.
        frm.Dispose()
    End Sub

    Private Sub AddArticulo(idArticulo As Integer)
        db.InsertArticuloPromocion(idArticulo, _idPromocion)

    End Sub

    Private Sub DeleteArticulo(idArticulo As Integer)
        db.DeleteArticuloPromocion(idArticulo, _idPromocion)

    End Sub

    Private Sub LoadArticulos()
        Dim dt As DataTable

        dt = db.GetArticulosPromocion(_idPromocion)
        dgvArticulos.DataSource = dt
        ' The id and tariff columns are hidden rather than removed, because CalcularCoste and
        ' btQuitar_Click read them by name.
        dgvArticulos.Columns("id").Visible = False
        dgvArticulos.Columns("idArticulo").Visible = False
        dgvArticulos.Columns("Tarifa1").Visible = False
        dgvArticulos.Columns("Tarifa2").Visible = False
        dgvArticulos.Columns("Tarifa3").Visible = False
        dgvArticulos.Columns("Tarifa4").Visible = False
        dgvArticulos.ClearSelection()
    End Sub

    Private Sub btQuitar_Click(sender As Object, e As EventArgs) Handles btQuitar.Click
        ' Removal needs exactly one selected row. The link is deleted by its article id, and then
        ' the grid and the cost are refreshed.
        If dgvArticulos.SelectedRows.Count = 1 Then
            DeleteArticulo(dgvArticulos.SelectedRows(0).Cells("idArticulo").Value)
            LoadArticulos()
            CalcularCoste()
        End If
    End Sub
End Class
