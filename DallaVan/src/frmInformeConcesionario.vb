''' <summary>
''' General Mibelor report over every member: the chosen list (assigned, available, cancelled,
''' consumed) between two dates, the consumed ones also by zone, with the total of Valor;
''' printable and savable.
''' </summary>
Public Class frmInformeConcesionario
    Dim dv As DataView = Nothing

    Public Sub New()

        ' Esta llamada es exigida por el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        cboZonas.DataSource = db.GetZonasConRestauranteTPV
        cboZonas.DisplayMember = "Nombre"
        cboZonas.ValueMember = "id"
        dtDesde.Value = New Date(2017, 1, 1)
        dtHasta.Value = Date.Today
        cboLista.Items.AddRange({"Asignados", "Disponibles", "Anulados", "Consumidos"})

    End Sub

    ' Las columnas se ocultan una vez creada la tabla: en Mono no antes.
    Private Sub frmInformeConcesionario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cboLista.SelectedIndex = 0
    End Sub

    Private Sub cboLista_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboLista.SelectedIndexChanged
        Select Case cboLista.SelectedIndex
            Case 0 : dv = db.GetMibelorAsignados(0).DefaultView
            Case 1 : dv = db.GetMibelorDisponibles(0).DefaultView
            Case 2 : dv = db.GetMibelorAnulados(0).DefaultView
            Case Else : dv = db.GetMibelorConsumidos(0).DefaultView
        End Select
        dgvMibelor.DataSource = dv
        ' Sólo los consumidos tienen zona.
        cboZonas.Enabled = dv.Table.Columns.Contains("idZona")
        If cboZonas.Enabled Then dgvMibelor.Columns("idZona").Visible = False
        Filtrar()
    End Sub

    Private Sub Filtrar() Handles dtDesde.ValueChanged, dtHasta.ValueChanged, cboZonas.SelectedIndexChanged
        If dv Is Nothing Then Exit Sub
        Dim filtro As String = String.Format("Fecha >= #{0}# AND Fecha <= #{1}#", dtDesde.Value.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture), dtHasta.Value.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture))
        If cboZonas.Enabled AndAlso CInt(cboZonas.SelectedValue) > 0 Then filtro &= " AND idZona = " & CInt(cboZonas.SelectedValue)
        dv.RowFilter = filtro

        Dim total As Decimal = 0
        For Each r As DataRowView In dv
            total += CDec(r("Valor"))
        Next
        lbTotal.Text = String.Format("Total: {0}€", FormatNumber(total, 2))
    End Sub

    Private Sub btImprimir_Click(sender As Object, e As EventArgs) Handles btImprimir.Click
        PrintGrid(dgvMibelor, wb, "Informe general de Mibelor - " & cboLista.Text, String.Format("<h3>{0}</h3>", lbTotal.Text))
    End Sub

    Private Sub btGuardar_Click(sender As Object, e As EventArgs) Handles btGuardar.Click
        SaveGrid(dgvMibelor, wb, "Informe general de Mibelor - " & cboLista.Text, String.Empty, String.Format("<h3>{0}</h3>", lbTotal.Text))
    End Sub

    Private Sub wb_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted
        If Not wb.DocumentTitle Is Nothing AndAlso wb.DocumentTitle = "Tabla" Then
            wb.ShowPrintPreviewDialog()
        End If
    End Sub
End Class
