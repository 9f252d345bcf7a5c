''' <summary>
''' Mibelor history of one member: its balance and available points, and the chosen list of its
''' points (assigned, available, expired, cancelled, consumed), printable and savable.
''' </summary>
Public Class frmSocioHistorialInforme
    Private _idCliente As Integer
    Private _nombre As String

    Public Sub New(ByVal idCliente As Integer, ByVal Nombre As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _idCliente = idCliente
        _nombre = Nombre
        Dim socio As DataTable = db.GetSocio(idCliente)
        If socio.Rows.Count = 1 Then
            lbResumen.Text = String.Format("Saldo: {0}€    Mibelor disponibles: {1}", FormatNumber(socio.Rows(0)("Saldo"), 2), socio.Rows(0)("Mibelor"))
        End If
        cboLista.Items.AddRange({"Asignados", "Disponibles", "Caducados", "Anulados", "Consumidos"})

    End Sub

    ' Las columnas se ocultan una vez creada la tabla: en Mono no antes.
    Private Sub frmSocioHistorialInforme_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cboLista.SelectedIndex = 0
    End Sub

    Private Sub cboLista_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboLista.SelectedIndexChanged
        Select Case cboLista.SelectedIndex
            Case 0 : dgvMibelor.DataSource = db.GetMibelorAsignados(_idCliente)
            Case 1 : dgvMibelor.DataSource = db.GetMibelorDisponibles(_idCliente)
            Case 2 : dgvMibelor.DataSource = db.GetMibelorCaducados(_idCliente)
            Case 3 : dgvMibelor.DataSource = db.GetMibelorAnulados(_idCliente)
            Case 4 : dgvMibelor.DataSource = db.GetMibelorConsumidos(_idCliente)
        End Select
        If dgvMibelor.Columns.Contains("idZona") Then dgvMibelor.Columns("idZona").Visible = False
    End Sub

    Private Sub btImprimir_Click(sender As Object, e As EventArgs) Handles btImprimir.Click
        PrintGrid(dgvMibelor, wb, String.Format("{0} - Mibelor {1}", _nombre, cboLista.Text), String.Format("<h3>{0}</h3>", lbResumen.Text))
    End Sub

    Private Sub btGuardar_Click(sender As Object, e As EventArgs) Handles btGuardar.Click
        SaveGrid(dgvMibelor, wb, String.Format("{0} - Mibelor {1}", _nombre, cboLista.Text), String.Empty, String.Format("<h3>{0}</h3>", lbResumen.Text))
    End Sub

    Private Sub wb_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted
        If Not wb.DocumentTitle Is Nothing AndAlso wb.DocumentTitle = "Tabla" Then
            wb.ShowPrintPreviewDialog()
        End If
    End Sub
End Class
