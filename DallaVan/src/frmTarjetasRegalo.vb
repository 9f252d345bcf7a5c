''' <summary>
''' Lets the user pick a restaurant and manage that restaurant's gift cards in a grid. Loading binds
''' the restaurant list and leaves nothing selected, and each later selection change refills the
''' grid through CargaTarjetas. Create, edit and double-click open the gift-card form through
''' NewForm with the restaurant id and, for edits, the selected card's id, while delete removes the
''' card through db after confirmation. Each of these actions then calls CargaTarjetas to reload the
''' grid.
''' </summary>
Public Class frmTarjetasRegalo
    ''' <summary>
    ''' Stays False while Load binds the combo, so the SelectedIndexChanged events raised by binding
    ''' and by the reset to -1 don't load the grid.
    ''' </summary>
    Dim Cargado As Boolean = False

    Private Sub btCrearPromocion_Click(sender As Object, e As EventArgs) Handles btCrear.Click
        If cboRestaurantes.SelectedIndex > -1 Then
            ' Passes 0 where editing passes the selected card's id, and the grid is reloaded as
            ' soon as NewForm returns.
            Dim f As Form = NewForm(Me, Formulario.frmTarjetaRegalo, CInt(cboRestaurantes.SelectedValue), 0, 0, Nothing, Nothing, "", "", Nothing, Decimal.Zero, False, 1, 0, False, "", "")
            CargaTarjetas()
        Else
            MessageBox.Show("Debe seleccionar un restaurante", "El Tenedor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub frmTarjetasRegalo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dt As DataTable = db.GetRestaurantes()
        cboRestaurantes.DataSource = dt
        cboRestaurantes.DisplayMember = "Nombre"
        cboRestaurantes.ValueMember = "id"
        cboRestaurantes.SelectedIndex = -1
        Cargado = True
    End Sub

    Private Sub cboRestaurantes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboRestaurantes.SelectedIndexChanged
        If Cargado Then
            CargaTarjetas()
        End If
    End Sub
    Private Sub CargaTarjetas()
        ' SelectedValue must be an Integer before it is used as a restaurant id, because with no
        ' selection it is not one.
        If cboRestaurantes.Items.Count > 0 AndAlso TypeOf (cboRestaurantes.SelectedValue) Is Integer AndAlso CInt(cboRestaurantes.SelectedValue) > -1 Then
            Dim dt As DataTable = db.GetTarjetas(CInt(cboRestaurantes.SelectedValue))
            ' Each column hidden below must exist in the table GetTarjetas returns, or
            ' Columns(name) yields Nothing and setting Visible throws.
            dgvTarjetas.DataSource = dt
            dgvTarjetas.Columns("id").Visible = False
            dgvTarjetas.Columns("id_restaurante").Visible = False
            dgvTarjetas.Columns("Notas").Visible = False
            dgvTarjetas.Columns("Lunes").Visible = False
            dgvTarjetas.Columns("Martes").Visible = False
            dgvTarjetas.Columns("Miercoles").Visible = False
            dgvTarjetas.Columns("Jueves").Visible = False
            dgvTarjetas.Columns("Viernes").Visible = False
            dgvTarjetas.Columns("Sabado").Visible = False
            dgvTarjetas.Columns("Domingo").Visible = False
            dgvTarjetas.Columns("SerieDesde").Visible = False
            dgvTarjetas.Columns("SerieHasta").Visible = False
            ' Leaves no row selected after a reload, so edit and delete need a fresh pick.
            dgvTarjetas.ClearSelection()
        End If
    End Sub

    Private Sub dgvTarjetas_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvTarjetas.CellMouseDoubleClick
        ' Acts only when exactly one row is selected and, unlike btEditar, shows no message
        ' otherwise.
        If dgvTarjetas.SelectedRows.Count = 1 Then
            Dim f As Form = NewForm(Me, Formulario.frmTarjetaRegalo, CInt(cboRestaurantes.SelectedValue), CInt(dgvTarjetas.SelectedRows(0).Cells("id").Value), 0, Nothing, Nothing, "", "", Nothing, Decimal.Zero, False, 1, 0, False, "", "")
            CargaTarjetas()
        End If
    End Sub

    Private Sub btEditar_Click(sender As Object, e As EventArgs) Handles btEditar.Click
        If dgvTarjetas.SelectedRows.Count = 1 Then
            Dim f As Form = NewForm(Me, Formulario.frmTarjetaRegalo, CInt(cboRestaurantes.SelectedValue), CInt(dgvTarjetas.SelectedRows(0).Cells("id").Value), 0, Nothing, Nothing, "", "", Nothing, Decimal.Zero, False, 1, 0, False, "", "")
            CargaTarjetas()
        Else
            MessageBox.Show("Seleccione una tarjeta", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btBorrar_Click(sender As Object, e As EventArgs) Handles btBorrar.Click
        If dgvTarjetas.SelectedRows.Count = 1 Then
            ' Shows the card's Nombre in the prompt, and only Yes deletes the card by its hidden
            ' id and reloads the grid.
            If MessageBox.Show(String.Format("¿Seguro que quieres eliminar ""{0}""?", dgvTarjetas.SelectedRows(0).Cells("Nombre").Value), "Eliminar", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                db.DeleteTarjeta(CInt(dgvTarjetas.SelectedRows(0).Cells("id").Value))
                CargaTarjetas()
            End If
        Else
            MessageBox.Show("Seleccione un cupón", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
