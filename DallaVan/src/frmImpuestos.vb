' Manages a grid of taxes and an editor for a single tax. CargaImpuestos refills the grid and the
' included-taxes checkbox when the form loads and after each successful save or confirmed delete.
' Selecting a single row copies its name and percentage into the text boxes, and btnCrear then
' passes them to db.UpdateImpuesto with that row's id. With no single row selected, btnCrear
' passes them to db.InsertImpuesto instead, so clearing the selection is what switches a save to
' an insert.
Imports System.Windows.Forms

Public Class frmImpuestos

    Private Sub frmImpuestos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargaImpuestos()
    End Sub

    Private Sub btnCrear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrear.Click
        ' And evaluates both sides, so the name and the percentage must both be non-empty before
        ' anything is saved.
        If Not String.IsNullOrEmpty(txtNombreImpuesto.Text) And Not String.IsNullOrEmpty(txtPorcentaje.Text) Then
            ' A percent sign is stripped before both the numeric check and CDec, so "21%" and "21"
            ' are both saved as 21.
            If IsNumeric(txtPorcentaje.Text.Replace("%", String.Empty)) Then
                If dgvImpuestos.SelectedRows.Count = 1 Then
                    db.UpdateImpuesto(CInt(dgvImpuestos.SelectedRows(0).Cells("id").Value), txtNombreImpuesto.Text, CDec(txtPorcentaje.Text.Replace("%", String.Empty)))
                Else
                    db.InsertImpuesto(txtNombreImpuesto.Text, CDec(txtPorcentaje.Text.Replace("%", String.Empty)))
                End If
                ' The included-taxes flag is sent on every successful save, even when only a tax
                ' row was edited.
                db.UpdateImpuestoGeneral(chkImpuestosIncluidos.Checked)
                MessageBox.Show("Cambios guardados correctamente", "Guardado correcto", MessageBoxButtons.OK, MessageBoxIcon.Information)

                txtNombreImpuesto.Clear()
                txtPorcentaje.Clear()

                CargaImpuestos()
            Else
                MessageBox.Show("El porcentaje tiene que ser numérico, con o sin decimales", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("El nombre y el porcentaje son obligatorios", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub CargaImpuestos()
        Dim dt As DataTable = db.GetImpuestos
        dgvImpuestos.DataSource = dt
        ' Both columns must exist in the returned table, or Columns(...) yields Nothing and
        ' setting Visible throws; the hidden id cell is still read for updates and deletes.
        dgvImpuestos.Columns("id").Visible = False
        dgvImpuestos.Columns("idEmpresa").Visible = False

        Dim dtGeneral As DataTable = db.GetImpuestosIncluidos()
        ' The checkbox is only set when exactly one row comes back; otherwise it keeps its
        ' previous state.
        If dtGeneral.Rows.Count = 1 Then
            chkImpuestosIncluidos.Checked = CBool(dtGeneral.Rows(0)("ImpuestosIncluidos"))
        End If
    End Sub

    Private Sub btnBorrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrar.Click
        If dgvImpuestos.SelectedRows.Count = 1 Then
            ' The prompt quotes the selected row's name and percentage, e.g. "IVA" (21%).
            If MessageBox.Show(String.Format("¿Seguro que deseas eliminar el impuesto ""{0}"" ({1}%)?", dgvImpuestos.SelectedRows(0).Cells("NombreImpuesto").Value, dgvImpuestos.SelectedRows(0).Cells("Porcentaje").Value), "Confirmación", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                db.DeleteImpuesto(CInt(dgvImpuestos.SelectedRows(0).Cells("id").Value))
                CargaImpuestos()
            End If
        Else
            MessageBox.Show("Debes seleccionar un impuesto", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub dgvImpuestos_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvImpuestos.SelectionChanged
        If dgvImpuestos.SelectedRows.Count = 1 Then
            ' A DBNull cell becomes an empty string here, but a cell whose Value is Nothing would
            ' throw.
            txtNombreImpuesto.Text = dgvImpuestos.SelectedRows(0).Cells("NombreImpuesto").Value.ToString()
            txtPorcentaje.Text = dgvImpuestos.SelectedRows(0).Cells("Porcentaje").Value.ToString()
        Else
            txtNombreImpuesto.Clear()
            txtPorcentaje.Clear()
        End If
    End Sub

    Private Sub btnuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnuevo.Click
        ' With nothing selected, SelectionChanged clears the text boxes and the next save inserts
        ' a new tax.
        dgvImpuestos.ClearSelection()
    End Sub
End Class
