''' <summary>
''' Edits one discount coupon for a restaurant: a percentage or a euro amount, a date range, the
''' weekdays it applies to and a serial-number range. The constructor fills the combos and sets the
''' cargado flag. Load then reads the stored coupon through db when an id was given. Changing either
''' serial combo recomputes the issued count and maximum cost, but only while cargado is True.
''' Saving validates the description and the discount type, then inserts or updates through db and
''' keeps the returned id.
''' </summary>
Public Class frmCuponDescuento

#Region "Declarations"

    Private _id As Integer
    Private _restaurante As Integer
    Private cargado As Boolean = False

#End Region


#Region "Constructors"

    ''' <summary>
    ''' An id of 0 means a new coupon; Restaurante is only passed on to the insert.
    ''' </summary>
    Public Sub New(ByVal Restaurante As Integer, Optional ByVal id As Integer = 0)
        InitializeComponent()
        _id = id
        _restaurante = Restaurante
        LoadCombos()
    End Sub

#End Region


#Region "Form Events"

    ''' <summary>
    ''' Existing data is loaded only when editing, after the combos already hold their items.
    ''' </summary>
    Private Sub frmCuponDescuento_Load(sender As Object, e As EventArgs) Handles Me.Load
        If _id <> 0 Then
            ActualizarDatos()
        End If
    End Sub

#End Region

    Private Sub LoadCombos()
        ' Item i is shown as "i%", so the percentage value equals its list index, from 0 to 100.
        For i = 0 To 100
            cboPorcentaje.Items.Add(New ListBoxItem(i, String.Format("{0}%", i)))
        Next
        cboPorcentaje.DisplayMember = "Description"
        cboPorcentaje.ValueMember = "Value"
        cboPorcentaje.SelectedIndex = 0

        ' The serial number equals the item's index, which is why the save passes SelectedIndex as
        ' the serial value.
        For i = 0 To 10000
            cboSerieDesde.Items.Add(i)
            cboSerieHasta.Items.Add(i)
        Next
        cboSerieDesde.SelectedIndex = -1
        cboSerieHasta.SelectedIndex = -1

        txtEmitidos.Text = 0
        txtCanjeados.Text = 0
        txtCosteMaximo.Text = "0€"
        txtCosteActual.Text = "0€"

        ' Until this point the serial handler ignores selection changes, so filling the combos
        ' computes no totals.
        cargado = True
    End Sub

    Private Sub ActualizarDatos()
        Dim dt As DataTable = db.GetCupon(_id)
        ' Only a single matching row fills the form; otherwise the controls keep their defaults.
        If dt.Rows.Count = 1 Then
            Dim dr As DataRow = dt.Rows(0)
            With dr
                txtNota.Text = .Item("Descripcion").ToString
                txtEuros.Text = .Item("DescuentoEuros").ToString
                ' FindString returns the first item whose text starts with the stored value, e.g.
                ' "5" matches "5%" at index 5.
                cboPorcentaje.SelectedIndex = cboPorcentaje.FindString(.Item("DescuentoPorcentaje").ToString)
                dtDesde.Value = .Item("Desde").ToString
                dtHasta.Value = .Item("Hasta").ToString

                ' Clearing cargado lets SerieDesde be set without a recalculation; the
                ' recalculation then runs once when SerieHasta is set below.
                cargado = False
                If String.IsNullOrEmpty(.Item("SerieDesde").ToString) Then
                    cboSerieDesde.SelectedIndex = 0
                Else
                    cboSerieDesde.SelectedIndex = .Item("SerieDesde").ToString
                End If
                cargado = True

                If String.IsNullOrEmpty(.Item("SerieHasta").ToString) Then
                    cboSerieHasta.SelectedIndex = 0
                Else
                    cboSerieHasta.SelectedIndex = .Item("SerieHasta").ToString
                End If

                ' Weekday flags are stored as numbers; any nonzero value checks the box.
                chkLunes.Checked = CInt(.Item("Lunes")) <> 0
                chkMartes.Checked = CInt(.Item("Martes")) <> 0
                chkMiercoles.Checked = CInt(.Item("Miercoles")) <> 0
                chkJueves.Checked = CInt(.Item("Jueves")) <> 0
                chkViernes.Checked = CInt(.Item("Viernes")) <> 0
                chkSabado.Checked = CInt(.Item("Sabado")) <> 0
                chkDomingo.Checked = CInt(.Item("Domingo")) <> 0
            End With
        End If
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        If txtNota.IsValid Then
            ' Rejects a coupon with no discount: the percentage is 0% and the euro box is empty or
            ' zero.
            If CType(cboPorcentaje.SelectedItem, ListBoxItem).Value = 0 AndAlso (txtEuros.TextLength = 0 OrElse CType(txtEuros.Text, Decimal) = 0) Then
                MessageBox.Show("Es obligatorio seleccionar un tipo de descuento", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ElseIf txtEuros.IsValid Then
                ' Rejects one that gives both a percentage and a euro amount.
                If CType(cboPorcentaje.SelectedItem, ListBoxItem).Value > 0 AndAlso txtEuros.TextLength > 0 AndAlso CType(txtEuros.Text, Decimal) > 0 Then
                    MessageBox.Show("Debe elegir un tipo de descuento, porcentual o en euros, pero no ambos a la vez", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                GuardaDatos()
            Else
                MessageBox.Show("El descuento en euros debe ser numérico", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Es obligatorio describir el descuento", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub GuardaDatos()
        Dim desde As String = String.Empty
        Dim hasta As String = String.Empty

        ' Invariant culture with yyyy-MM-dd keeps the date text independent of the machine's
        ' regional settings.
        desde = dtDesde.Value.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
        hasta = dtHasta.Value.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)

        If _id <> 0 Then
            db.UpdateCupon(_id, txtNota.Text, CType(cboPorcentaje.SelectedItem, ListBoxItem).Value.ToString, txtEuros.Text,
                                    desde, hasta, chkLunes.Checked, chkMartes.Checked, chkMiercoles.Checked, chkJueves.Checked,
                                    chkViernes.Checked, chkSabado.Checked, chkDomingo.Checked, cboSerieDesde.SelectedIndex, cboSerieHasta.SelectedIndex)
        Else
            ' Keeping the new id makes a second save update this coupon instead of inserting
            ' another.
            _id = db.InsertCupon(_restaurante, txtNota.Text, CType(cboPorcentaje.SelectedItem, ListBoxItem).Value.ToString, txtEuros.Text,
                                    desde, hasta, chkLunes.Checked, chkMartes.Checked, chkMiercoles.Checked, chkJueves.Checked,
                                    chkViernes.Checked, chkSabado.Checked, chkDomingo.Checked, cboSerieDesde.SelectedIndex, cboSerieHasta.SelectedIndex)
        End If
        MessageBox.Show("Los datos han sido actualizados correctamente", "LanreTec", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub cboSerieDesde_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboSerieDesde.SelectedIndexChanged, cboSerieHasta.SelectedIndexChanged
        If cargado Then
            ' Example: Desde 5 and Hasta 12 give 12 - 5 + 1 = 8 issued, and with 2.5 euros the
            ' maximum cost is 8 × 2.5 = 20. The redeemed count is reset to 0.
            If cboSerieDesde.SelectedIndex <= cboSerieHasta.SelectedIndex Then
                txtEmitidos.Text = cboSerieHasta.SelectedIndex - cboSerieDesde.SelectedIndex + 1
                txtCanjeados.Text = 0
                If Not String.IsNullOrEmpty(txtEuros.Text) AndAlso IsNumeric(txtEuros.Text) Then
                    txtCosteMaximo.Text = txtEmitidos.Text * txtEuros.Text
                Else
                    txtCosteMaximo.Text = String.Empty
                End If
            Else
                ' When Desde is above Hasta, the totals keep their previous values.
                MessageBox.Show("El valor de DESDE debe ser inferior o igual al de HASTA", "LanreTec", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub
End Class
