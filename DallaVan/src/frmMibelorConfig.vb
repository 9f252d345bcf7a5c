''' <summary>
''' Form for editing the settings of each member type and the fee values, both read from and written
''' through db. Each grid is filled from a DataTable. Selecting a single row copies its values into
''' text boxes. The save buttons write the edited text back for the selected row's id and then
''' rebind the grid. The constructor loads both grids only after InitializeComponent, because the
''' grids and text boxes must exist first.
''' </summary>
Public Class frmMibelorConfig

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        LoadTipos()
        LoadCanon()
        ' Both grids get the same 9 pt font and zero padding for normal, alternating and header
        ' cells, so their rows look alike.
        Me.dgvTiposSocio.DefaultCellStyle.Font = New Font("Segoe UI", 9)
        Me.dgvTiposSocio.DefaultCellStyle.Padding = New Padding(0, 0, 0, 0)
        Me.dgvTiposSocio.AlternatingRowsDefaultCellStyle.Font = New Font("Segoe UI", 9)
        Me.dgvTiposSocio.AlternatingRowsDefaultCellStyle.Padding = New Padding(0, 0, 0, 0)
        Me.dgvTiposSocio.ColumnHeadersDefaultCellStyle.Font = New Font("Segoe UI", 9)
        Me.dgvTiposSocio.ColumnHeadersDefaultCellStyle.Padding = New Padding(0, 0, 0, 0)

        Me.dgvCanon.DefaultCellStyle.Font = New Font("Segoe UI", 9)
        Me.dgvCanon.DefaultCellStyle.Padding = New Padding(0, 0, 0, 0)
        Me.dgvCanon.AlternatingRowsDefaultCellStyle.Font = New Font("Segoe UI", 9)
        Me.dgvCanon.AlternatingRowsDefaultCellStyle.Padding = New Padding(0, 0, 0, 0)
        Me.dgvCanon.ColumnHeadersDefaultCellStyle.Font = New Font("Segoe UI", 9)
        Me.dgvCanon.ColumnHeadersDefaultCellStyle.Padding = New Padding(0, 0, 0, 0)

    End Sub

#Region "Load()..."
    Private Sub LoadTipos()
        ' Unbinding first makes the grid release the previous table before the fresh one is bound.
        Me.dgvTiposSocio.DataSource = Nothing
        Dim dtt As DataTable = db.GetTiposSocio
        Me.dgvTiposSocio.DataSource = dtt
        ' The table must contain an "id" column, or this indexer finds nothing and the call fails;
        ' the column is hidden but stays readable for saving.
        Me.dgvTiposSocio.Columns("id").Visible = False
    End Sub
    Private Sub LoadCanon()
        Me.dgvCanon.DataSource = Nothing
        Dim dtt As DataTable = db.GetCanon
        Me.dgvCanon.DataSource = dtt
        Me.dgvCanon.Columns("id").Visible = False
    End Sub
#End Region

#Region "SelectionChanged..."
    Private Sub dgvTiposSocio_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgvTiposSocio.SelectionChanged
        ' With zero or several rows selected, the text boxes keep their earlier contents; a DBNull
        ' cell becomes an empty string through ToString.
        If Me.dgvTiposSocio.SelectedRows.Count = 1 Then
            Dim r As DataGridViewRow = Me.dgvTiposSocio.SelectedRows(0)
            Me.txtAsignacion.Text = r.Cells("Asignacion").Value.ToString
            Me.txtCaducidad.Text = r.Cells("Caducidad").Value.ToString
            Me.txtValor.Text = r.Cells("Valor").Value.ToString
            r = Nothing
        End If
    End Sub
    Private Sub dgvCanon_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgvCanon.SelectionChanged
        If Me.dgvCanon.SelectedRows.Count = 1 Then
            Dim r As DataGridViewRow = Me.dgvCanon.SelectedRows(0)
            Me.txtValorCanon.Text = r.Cells("Canon").Value.ToString
            r = Nothing
        End If
    End Sub
#End Region

#Region "btGuardar..."
    Private Sub btGuardar_Click(sender As System.Object, e As System.EventArgs) Handles btGuardar.Click
        ' Without exactly one selected row the click does nothing and shows no message.
        If Me.dgvTiposSocio.SelectedRows.Count = 1 Then
            If Me.txtAsignacion.IsValid AndAlso Me.txtCaducidad.IsValid AndAlso Me.txtValor.IsValid Then

                Dim id As Integer = Me.dgvTiposSocio.SelectedRows(0).Cells("id").Value
                ' Each field is written by its own call, so a failure partway leaves the earlier
                ' fields already updated.
                db.UpdateAsignacion(id, CInt(Me.txtAsignacion.Text))
                db.UpdateCaducidad(id, CInt(Me.txtCaducidad.Text))
                db.UpdateValor(id, CDec(Me.txtValor.Text))
                ' Rebinding shows the values as stored, not as typed.
                LoadTipos()

            Else
                MessageBox.Show("Los datos no son correctos, por favor revíselos", "Datos incorrectos", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    Private Sub btGuardarCanon_Click(sender As System.Object, e As System.EventArgs) Handles btGuardarCanon.Click
        If Me.dgvCanon.SelectedRows.Count = 1 Then
            If Me.txtValorCanon.IsValid Then
                ' The id comes from the hidden column that LoadCanon keeps in the grid.
                Dim id As Integer = Me.dgvCanon.SelectedRows(0).Cells("id").Value
                ' The fee uses CDec like the value, so it keeps its decimals.
                db.UpdateCanon(id, CDec(Me.txtValorCanon.Text))
                LoadCanon()
            Else
                MessageBox.Show("Los datos no son correctos, por favor revíselos", "Datos incorrectos", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
#End Region


End Class
