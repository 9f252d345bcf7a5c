''' <summary>
''' Lists the payers of a split ticket in a grid, colours each row by whether its Pagado value is
''' "No", and lets the user charge one unpaid payer at a time. The grid is filled in the constructor
''' and refilled after each charge, so row colours and the charge button follow the latest data.
''' Once no unpaid row is left, the split ticket and its table get new states, and both this form
''' and its owner close.
''' </summary>
Public Class frmCuentaDividida

    Private _idTicket As Integer

    Public Sub New(idTicket As Integer)
        InitializeComponent()
        Me._idTicket = idTicket
        GetPagadores()
    End Sub

    Private Sub GetPagadores()
        dgvPagadores.DataSource = Nothing
        Dim dt As DataTable = db.GetPagadores(_idTicket)
        dgvPagadores.DataSource = dt
        ' The id column is hidden but stays bound, because the charge handler reads the payer's
        ' ticket id from it.
        dgvPagadores.Columns("id").Visible = False
        dgvPagadores.Columns("Cliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        dgvPagadores.Columns("Impuestos").Visible = False
        dgvPagadores.Columns("Canon").Visible = False
        dgvPagadores.Columns("Importe").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgvPagadores.Columns("Pagado").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
    End Sub

#Region "Eventos"

    Private Sub dgvPagadores_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles dgvPagadores.RowPostPaint
        ' Any value other than "No" paints green, so a row is red only while its payer still owes.
        If dgvPagadores.Rows(e.RowIndex).Cells("Pagado").Value.ToString = "No" Then
            dgvPagadores.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.FromArgb(217, 83, 79)
        Else
            dgvPagadores.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.FromArgb(92, 184, 92)
        End If
        dgvPagadores.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.White
    End Sub

    Private Sub dgvPagadores_SelectionChanged(sender As Object, e As EventArgs) Handles dgvPagadores.SelectionChanged
        ' The charge button shows only for a single selected unpaid row.
        If dgvPagadores.SelectedRows.Count = 1 AndAlso dgvPagadores.SelectedRows(0).Cells("Pagado").Value.ToString = "No" Then
            btCobrar.Visible = True
        Else
            btCobrar.Visible = False
        End If
    End Sub

    Private Sub btCobrar_Click(sender As Object, e As EventArgs) Handles btCobrar.Click
        If dgvPagadores.SelectedRows.Count = 1 Then
            Dim idticket As Integer = CInt(dgvPagadores.SelectedRows(0).Cells("id").Value)
            Dim dt As DataTable = db.GetTicket(String.Empty, idticket)
            If dt.Rows.Count = 1 Then
                Dim t As New Ticket(dt.Rows(0), 1, 1, 1D)
                Dim fMesas As Form = NewForm(Me, Formulario.frmCuenta, 0, t.NumeroMesa, 0, Nothing, t, "", "", Nothing, t.Importe, False, 1, 0, False, "", "")
                ' The payers are reloaded after frmCuenta, and the flag stays True only if no row
                ' still reads "No".
                GetPagadores()
                Dim algunoPorPagar As Boolean = True
                For Each r As DataGridViewRow In dgvPagadores.Rows
                    If r.Cells("Pagado").Value.ToString = "No" Then
                        algunoPorPagar = False
                        Exit For
                    End If
                Next
                If algunoPorPagar Then
                    db.UpdateEstadoTicket(t.idTicketDividido, 0)
                    db.UpdateEstadoMesa(t.Mesa, 3)
                    ' With evaluates Owner once, so .Close closes the original owner even though
                    ' this form is first re-owned to that owner's owner.
                    With Owner
                        Dim o As Form = Owner.Owner
                        Owner = Nothing
                        Owner = o
                        .Close()
                    End With
                    Me.Close()
                End If
            End If
        End If

    End Sub

    Private Sub frmCuentaDividida_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Clearing the selection raises SelectionChanged with nothing selected, which hides the
        ' charge button until a row is picked.
        dgvPagadores.ClearSelection()
    End Sub

#End Region

End Class
