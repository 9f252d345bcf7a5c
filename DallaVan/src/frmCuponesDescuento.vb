''' <summary>
''' Lets the user pick a restaurant and manage its discount coupons in a grid. Load binds the
''' restaurant list, and each later selection change reloads the grid through CargaCupones. Create,
''' edit and double-click pass the restaurant id and a coupon id to modGlobal.NewForm, then reload
''' the grid once that call returns. Delete asks for confirmation, calls db.DeleteCupon and reloads.
''' </summary>
Public Class frmCuponesDescuento

    ''' <summary>
    ''' Stays False while Load binds the combo, so the SelectedIndexChanged events raised by setting
    ''' DataSource and SelectedIndex do not reload coupons before setup finishes.
    ''' </summary>
    Dim cargado As Boolean = False

    Private Sub btCrearPromocion_Click(sender As Object, e As EventArgs) Handles btCrearPromocion.Click

        If cboRestaurantes.SelectedIndex > -1 Then
            ' Passes coupon id 0 here, where the edit paths pass the selected row's "id".
            Dim frm As Form = modGlobal.NewForm(Me, modGlobal.Formulario.frmCuponDescuento, CInt(cboRestaurantes.SelectedValue), 0, 0, Nothing, Nothing, "", "", Nothing, Decimal.Zero, False, 1, 0, False, "", "")
            CargaCupones()
        Else
            MessageBox.Show("Debe seleccionar un restaurante", "El Tenedor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub

    Private Sub frmCuponesDescuento_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim dtRestaurantes As DataTable = modGlobal.db.GetRestaurantes()
        Me.cboRestaurantes.DataSource = dtRestaurantes
        Me.cboRestaurantes.DisplayMember = "Nombre"
        Me.cboRestaurantes.ValueMember = "id"
        ' With no restaurant selected, the grid stays empty until the user picks one.
        Me.cboRestaurantes.SelectedIndex = -1
        cargado = True

    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click

        ' Needs exactly one selected row, since the coupon id is read from SelectedRows(0).
        If dgvCupones.SelectedRows.Count = 1 Then

            Dim frm As Form = modGlobal.NewForm(Me, modGlobal.Formulario.frmCuponDescuento, CInt(cboRestaurantes.SelectedValue), CInt(dgvCupones.SelectedRows(0).Cells("id").Value), 0, Nothing, Nothing, "", "", Nothing, Decimal.Zero, False, 1, 0, False, "", "")
            CargaCupones()

        Else
            MessageBox.Show("Seleccione un cupón", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub dgvCupones_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvCupones.CellMouseDoubleClick

        ' Unlike the edit button, this does nothing without a message when the selection is not
        ' exactly one row.
        If dgvCupones.SelectedRows.Count = 1 Then

            Dim frm As Form = modGlobal.NewForm(Me, modGlobal.Formulario.frmCuponDescuento, CInt(cboRestaurantes.SelectedValue), CInt(dgvCupones.SelectedRows(0).Cells("id").Value), 0, Nothing, Nothing, "", "", Nothing, Decimal.Zero, False, 1, 0, False, "", "")
            CargaCupones()


        End If
    End Sub

    Private Sub btnBorrar_Click(sender As Object, e As EventArgs) Handles btnBorrar.Click

        If dgvCupones.SelectedRows.Count = 1 Then

            ' Deletes only when the user answers Yes.
            If MessageBox.Show(String.Format("¿Seguro que quieres eliminar ""{0}""?", dgvCupones.SelectedRows(0).Cells("Descripcion").Value), "Eliminar", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                db.DeleteCupon(CInt(dgvCupones.SelectedRows(0).Cells("id").Value))
                CargaCupones()
            End If

        Else
            MessageBox.Show("Seleccione un cupón", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub CargaCupones()

        ' With SelectedIndex at -1, SelectedValue is Nothing and fails the Integer test, so the
        ' grid is left as it was.
        If cboRestaurantes.Items.Count > 0 AndAlso TypeOf cboRestaurantes.SelectedValue Is Integer AndAlso CInt(cboRestaurantes.SelectedValue) > -1 Then
            Dim dtCupon As DataTable = db.GetCupones(CInt(cboRestaurantes.SelectedValue))
            dgvCupones.DataSource = dtCupon
            ' Columns are looked up by name, so each name must exist in the table from GetCupones,
            ' or setting Visible throws.
            dgvCupones.Columns("id").Visible = False
            dgvCupones.Columns("id_restaurante").Visible = False
            dgvCupones.Columns("Lunes").Visible = False
            dgvCupones.Columns("Martes").Visible = False
            dgvCupones.Columns("Miercoles").Visible = False
            dgvCupones.Columns("Jueves").Visible = False
            dgvCupones.Columns("Viernes").Visible = False
            dgvCupones.Columns("Sabado").Visible = False
            dgvCupones.Columns("Domingo").Visible = False
            dgvCupones.Columns("SerieDesde").Visible = False
            dgvCupones.Columns("SerieHasta").Visible = False
            ' Leaves no row selected, so edit and delete need an explicit pick after each reload.
            dgvCupones.ClearSelection()
        End If

    End Sub

    Private Sub cboRestaurantes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboRestaurantes.SelectedIndexChanged
        If cargado Then
            CargaCupones()
        End If
    End Sub
End Class
