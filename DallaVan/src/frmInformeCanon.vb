''' <summary>
''' Shows a canon report for a date range and a zone in a grid, and totals its Canon and Comensales
''' columns into two text boxes. The constructor fills the zone list and sets both dates, then sets
''' Cargado and loads once. After that, changing either date or the zone reloads the report. Print
''' and save both hand the grid and a totals header to helpers together with the embedded browser.
''' </summary>
Public Class frmInformeCanon
    Dim MinDate As String = "2017-01-01"
    Dim Cargado As Boolean = False

    Public Sub New()

        ' Esta llamada es exigida por el diseñador.
        Me.InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        LoadZonas()

        ' Setting the pickers fires ValueChanged, but LoadInforme returns at once while Cargado is
        ' still False.
        Me.dtFrom.Value = MinDate
        Me.dtTo.Value = DateTime.Now.ToString("yyyy-MM-dd")

        ' Only from here on do change events reload, so the first load uses the final zone and
        ' dates instead of running once per initial assignment.
        Cargado = True

        LoadInforme()
    End Sub

    Private Sub LoadZonas()
        Dim dt As DataTable = db.GetZonasConRestauranteTPV
        Me.cboZonas.DataSource = dt
        Me.cboZonas.DisplayMember = "Nombre"
    End Sub

    Private Sub LoadInforme()
        If Not Cargado Then Exit Sub

        Dim idZona As Integer = 0
        ' Any zone id not above zero is passed to GetInformeCanon as 0.
        If CType(Me.cboZonas.SelectedItem, DataRowView)("id") > 0 Then
            idZona = CType(Me.cboZonas.SelectedItem, DataRowView)("id")
        End If

        ' Whole days, whatever the time of day in the pickers: from the start of Desde to the end
        ' of Hasta.
        Dim dt As DataTable = db.GetInformeCanon(Me.dtFrom.Value.ToString("yyyy-MM-dd"), Me.dtTo.Value.ToString("yyyy-MM-dd 23:59:59"), idZona)

        Me.dgvCanon.DataSource = dt

        Dim totalCanon As Decimal = 0
        Dim totalComensales As Integer = 0
        ' Totals are summed from the bound grid rows, so they match what is shown; Canon values
        ' 10.5 and 4.25 give 14.75, formatted with two decimals and a trailing €.
        For Each r As DataGridViewRow In Me.dgvCanon.Rows
            totalCanon += CDec(r.Cells("Canon").Value)
            totalComensales += CInt(r.Cells("Comensales").Value)
        Next
        Me.txtCanon.Text = String.Format("{0}€", FormatNumber(totalCanon, 2))
        Me.txtComensales.Text = totalComensales
    End Sub

    Private Sub btImprimir_Click(sender As Object, e As EventArgs) Handles btImprimir.Click
        PrintGrid(Me.dgvCanon, Me.wb, "Informe Canon", String.Format("<h3>Comensales: {0}</h3> <h3>Canon: {1}</h3>", Me.txtComensales.Text, Me.txtCanon.Text))
    End Sub

    Private Sub wb_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted
        ' The preview dialog opens only for a loaded document titled "Tabla", not for any other
        ' page the browser finishes.
        If wb.DocumentTitle = "Tabla" Then wb.ShowPrintPreviewDialog()
    End Sub

    Private Sub BotonAzul1_Click(sender As Object, e As EventArgs) Handles BotonAzul1.Click
        SaveGrid(Me.dgvCanon, Me.wb, "Informe Canon", String.Empty, String.Format("<h3>Comensales: {0}</h3> <h3>Canon: {1}</h3>", Me.txtComensales.Text, Me.txtCanon.Text))
    End Sub

    Private Sub dtFrom_ValueChanged(sender As Object, e As EventArgs) Handles dtFrom.ValueChanged
        LoadInforme()
    End Sub

    Private Sub dtTo_ValueChanged(sender As Object, e As EventArgs) Handles dtTo.ValueChanged
        LoadInforme()
    End Sub

    Private Sub cboZonas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboZonas.SelectedIndexChanged
        LoadInforme()
    End Sub
End Class
