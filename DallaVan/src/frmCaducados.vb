''' <summary>
''' Shows a grid of elaborations that have expired or are close to expiry, lets the user filter it
''' by warehouse and family, and prints the filtered list. The constructor calls Start, which fills
''' the warehouse combo, sets cargado, and then calls LoadStock. LoadStock binds db.GetCaducados
''' through a DataView and builds the family combo from the grid rows. Both combos share one handler
''' that rewrites the view's RowFilter. Printing turns the visible rows into an HTML page in wb, and
''' wb_DocumentCompleted opens the print preview once that page has loaded.
''' </summary>
Public Class frmCaducados

    Dim _idArticulo As Integer
    Dim _idArticuloFormato As Integer
    Dim _idAlmacen As Integer
    Dim cargado As Boolean = False
    Dim Unidades As Integer = 0
    Dim Volumen As Decimal = 0
    Dim Peso As Decimal = 0
    Dim dt As DataTable = Nothing
    Dim dv As DataView = Nothing
    Dim cambioFechaManual As Boolean = False
    Dim Movimiento As String = ""

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _idAlmacen = 0
        ' Start reads and binds controls, so it must run after InitializeComponent.
        Start()

    End Sub

    Private Sub Start()

        LoadAlmacenes()
        ' The filter handler and the print heading treat -1, or no selected item, as "all
        ' warehouses".
        cboAlmacen.SelectedValue = -1

        ' Set only after the warehouse combo is bound, because binding it raises
        ' SelectedIndexChanged while dv is still Nothing and RowFilter would fail. Set before
        ' LoadStock, which assigns dv before it touches the family combo.
        cargado = True

        LoadStock()

    End Sub
    Private Sub LoadStock()

        ' Unbinding first makes the grid drop its old columns before the new view is attached.
        dgvStock.DataSource = Nothing
        dt = db.GetCaducados()
        ' Binding the DefaultView lets the combos filter rows through RowFilter without querying
        ' again.
        dv = dt.DefaultView
        dgvStock.DataSource = dv
        dgvStock.Columns("Diff").Visible = False
        dgvStock.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        dgvStock.Columns("Observaciones").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        dgvStock.Columns("Cantidad").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgvStock.Columns("Familia").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgvStock.Columns("Almacen").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgvStock.Columns("Elaboracion").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgvStock.Columns("Caducidad").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        ' lst keeps the family list free of duplicates. For example, rows with Postres, Salsas,
        ' Postres give the items "", Postres, Salsas. The blank item means "all families" and
        ' sorts first.
        Dim lst As New List(Of String)
        cboFamilia.Items.Clear()
        cboFamilia.Items.Add("")
        For Each r As DataGridViewRow In dgvStock.Rows
            If Not lst.Contains(r.Cells("Familia").Value.ToString) Then
                lst.Add(r.Cells("Familia").Value.ToString)
                cboFamilia.Items.Add(r.Cells("Familia").Value.ToString)
            End If
        Next
        cboFamilia.Sorted = True

    End Sub
    Private Sub LoadAlmacenes()
        cboAlmacen.DataSource = Nothing
        Dim dt As DataTable = db.GetAlmacenes(True, False)
        cboAlmacen.DataSource = dt

        cboAlmacen.DisplayMember = "Nombre"
        cboAlmacen.ValueMember = "id"

        cboAlmacen.SelectedValue = -1

    End Sub
    Private Sub cboAlmacen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAlmacen.SelectedIndexChanged, cboFamilia.SelectedIndexChanged

        If cargado Then
            ' A True value means that combo adds no condition to the filter.
            Dim almacen As Boolean = If(cboAlmacen.SelectedItem Is Nothing OrElse cboAlmacen.SelectedValue = -1, True, False)
            Dim familia As Boolean = If(cboFamilia.SelectedItem Is Nothing OrElse cboFamilia.Text = String.Empty, True, False)

            ' Matches the combo display text against the Almacen and Familia name columns, not the
            ' warehouse id. Single quotes are doubled for the RowFilter syntax, so O'Neil becomes
            ' 'O''Neil'.
            If almacen And familia Then
                dv.RowFilter = String.Empty
            ElseIf cboAlmacen.SelectedItem Is Nothing OrElse cboAlmacen.SelectedValue = -1 Then
                dv.RowFilter = String.Format("Familia = '{0}'", cboFamilia.Text.Replace("'", "''"))
            ElseIf cboFamilia.SelectedItem Is Nothing OrElse cboFamilia.Text = String.Empty Then
                dv.RowFilter = String.Format("Almacen = '{0}'", cboAlmacen.Text.Replace("'", "''"))
            Else
                dv.RowFilter = String.Format("Almacen = '{0}' AND Familia = '{1}'", cboAlmacen.Text.Replace("'", "''"), cboFamilia.Text.Replace("'", "''"))
            End If

        End If

    End Sub
    ''' <summary>
    ''' Builds a standalone HTML report from the grid rows as they are currently filtered. The
    ''' heading follows the same four cases as the filter handler.
    ''' </summary>
    Private Sub btImprimir_Click(sender As System.Object, e As System.EventArgs) Handles btImprimir.Click

        Dim s As String = String.Empty
        s = "<!DOCTYPE HTML>"
        s += "<html>"
        s += "<head>"
        s += "<meta charset=""utf-8"">"
        s += "<title>Tabla</title>"
        s += "<style type=""text/css"">"
        s += "body, html  { height: 100%; font-family: sans-serif; font-size:10px; }"
        s += "html, body, table, tr, td { margin: 0; padding: 0; border: 0; outline: 0; font-size: 100%; vertical-align: baseline; }"
        s += "table { border-spacing: 0; border-collapse: collapse; color:#323232; background:#DADADA; border-left:#323232 1px solid; min-width:100%; width:100%; }"
        s += "table td { white-space:nowrap; padding:3px; border-bottom: 1px solid #323232; border-right: 1px solid #323232; }"
        s += "table th { white-space:nowrap; padding:3px; border-bottom: 2px solid #323232; border-right: 2px solid #323232; }"
        s += "</style>"
        s += "</head>"
        s += "<body>"
        ' Uses non-short-circuit And. Both sides only read combo state, so the result is the same
        ' as with AndAlso.
        If (cboAlmacen.SelectedItem Is Nothing OrElse cboAlmacen.SelectedValue = -1) And (cboFamilia.SelectedItem Is Nothing OrElse cboFamilia.Text = String.Empty) Then
            s += "<h2>Elaboraciones caducadas o próximas a caducar en todos los almacenes / Todas las familias</h2>"
        ElseIf cboAlmacen.SelectedItem Is Nothing OrElse cboAlmacen.SelectedValue = -1 Then
            s += String.Format("<h2>Elaboraciones caducadas o próximas a caducar en todos los almacenes / Familia '{0}'</h2>", System.Net.WebUtility.HtmlEncode(cboFamilia.Text))
        ElseIf cboFamilia.SelectedItem Is Nothing OrElse cboFamilia.Text = String.Empty Then
            s += String.Format("<h2>Elaboraciones caducadas o próximas a caducar en el almacén '{0}' / Todas las familias</h2>", System.Net.WebUtility.HtmlEncode(cboAlmacen.Text))
        Else
            s += String.Format("<h2>Elaboraciones caducadas o próximas a caducar en el almacén '{0}' / Familia '{1}'</h2>", System.Net.WebUtility.HtmlEncode(cboAlmacen.Text), System.Net.WebUtility.HtmlEncode(cboFamilia.Text))
        End If
        s += "<table><thead><tr><th>Artículo</th><th>Familia</th><th>Almacén</th><th>Cantidad</th><th>Elaboración</th><th>Caducidad</th></tr></thead><tbody>"

        For Each r As DataGridViewRow In dgvStock.Rows
            ' Text columns are HTML-encoded. Cantidad and the two dates go through String.Format's
            ' default formatting without encoding.
            s += String.Format("<tr><td>{0}</td><td>{1}</td><td>{2}</td><td>{3}</td><td>{4}</td><td>{5}</td></tr>", _
                                    System.Net.WebUtility.HtmlEncode(Convert.ToString(r.Cells("Descripcion").Value)), System.Net.WebUtility.HtmlEncode(Convert.ToString(r.Cells("Familia").Value)), System.Net.WebUtility.HtmlEncode(Convert.ToString(r.Cells("Almacen").Value)), _
                                        r.Cells("Cantidad").Value, r.Cells("Elaboracion").Value, r.Cells("Caducidad").Value)
        Next

        s += "</tbody></table>"
        s += "</body>"
        s += "</html>"
        ' Setting DocumentText loads the page asynchronously, so printing waits for
        ' DocumentCompleted.
        wb.DocumentText = s

    End Sub
    Private Sub wb_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted

        ' The title check limits the preview to the generated report, whose head sets the title
        ' "Tabla".
        If wb.DocumentTitle IsNot Nothing AndAlso wb.DocumentTitle = "Tabla" Then wb.ShowPrintPreviewDialog()

    End Sub

End Class
