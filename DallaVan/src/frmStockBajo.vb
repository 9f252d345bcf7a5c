''' <summary>
''' Windows form that lists stock below its minimum, letting the user narrow it by warehouse and
''' family and print it. Start fills the warehouse combo, sets the cargado flag, then loads the
''' low-stock table into a DataView bound to the grid and fills the family combo from the grid rows.
''' Combo changes rewrite the view's RowFilter. Printing builds an HTML report from the visible grid
''' rows into a WebBrowser control, whose completion event opens the print preview. Two of the click
''' handlers open related forms through NewForm and then rerun Start.
''' </summary>
Public Class frmStockBajo

#Disable Warning IDE0044 ' Add readonly modifier
    Dim _idArticulo As Integer
    Dim _idArticuloFormato As Integer
    Dim _idAlmacen As Integer
    ''' <summary>
    ''' Stays False until Start has filled the warehouse combo, so selection changes raised while
    ''' the combo is being bound are ignored.
    ''' </summary>
    Dim cargado As Boolean = False
    Dim Unidades As Integer = 0
    Dim Volumen As Decimal = 0
    Dim Peso As Decimal = 0
    Dim dt As DataTable = Nothing
    ''' <summary>
    ''' The grid binds to this default view of dt, so a new RowFilter hides rows without another
    ''' database call.
    ''' </summary>
    Dim dv As DataView = Nothing
    Dim cambioFechaManual As Boolean = False
    Dim Movimiento As String = ""
#Enable Warning IDE0044 ' Add readonly modifier

    Public Sub New()

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _idAlmacen = 0

        Start()

    End Sub

    Private Sub Start()

        LoadAlmacenes()
        ' A value of -1 leaves no warehouse selected, which the filter and print code treat as all
        ' warehouses.
        cboAlmacen.SelectedValue = -1
        cargado = True
        LoadStock()

    End Sub

    Private Sub LoadStock()

        ' Unbinding first drops the old view before the new table is attached.
        dgvStock.DataSource = Nothing
        dt = db.GetStockBajos()
        dv = dt.DefaultView
        dgvStock.DataSource = dv

        ' Columns are looked up by name, so these names must exist in the table GetStockBajos
        ' returns.
        dgvStock.Columns("idArticuloBase").Visible = False
        dgvStock.Columns("idArticuloFormato").Visible = False
        dgvStock.Columns("idFamilia").Visible = False

        dgvStock.Columns("Stock Actual").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgvStock.Columns("Stock Mínimo").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgvStock.Columns("Familia").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgvStock.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        dgvStock.Columns("Almacen").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        ' The empty first item means all families. The list removes duplicates, so rows Bebidas,
        ' Lácteos, Bebidas give the items "", Bebidas and Lácteos. Sorting keeps the empty item
        ' first. The grid is read right after binding to a fresh view, when no filter is applied,
        ' so every family present is listed.
        Dim Familias As New List(Of String)
        cboFamilia.Items.Clear()
        cboFamilia.Items.Add("")
        For Each r As DataGridViewRow In dgvStock.Rows
            If Not Familias.Contains(r.Cells("Familia").Value.ToString()) Then
                Familias.Add(r.Cells("Familia").Value.ToString())
                cboFamilia.Items.Add(r.Cells("Familia").Value.ToString())
            End If
        Next
        cboFamilia.Sorted = True

    End Sub

    Private Sub LoadAlmacenes()

        cboAlmacen.DataSource = Nothing
        Dim dtAlmacenes As DataTable = db.GetAlmacenes(True, False)
        cboAlmacen.DataSource = dtAlmacenes
        cboAlmacen.DisplayMember = "Nombre"
        ' Display text is the warehouse name, and the filter matches on that name rather than on
        ' the id.
        cboAlmacen.ValueMember = "id"
        cboAlmacen.SelectedValue = -1

    End Sub

    Private Sub btnAlmacenes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Start then reloads both warehouses and stock, so changes made in the opened form appear
        ' in this list.
        Dim f As Form = NewForm(Me, Formulario.frmAlmacenes, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
        Start()

    End Sub

    Private Sub btnNuevoArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim f As Form = NewForm(Me, Formulario.frmArticulo, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
        Start()

    End Sub

    ''' <summary>
    ''' Handles both combos and picks one of four filters, depending on whether a warehouse, a
    ''' family, both or neither is chosen. Single quotes are doubled for DataView expression syntax,
    ''' so a family O'Neil gives Familia = 'O''Neil'.
    ''' </summary>
    Private Sub cboAlmacen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAlmacen.SelectedIndexChanged, cboFamilia.SelectedIndexChanged

        If Not cargado Then
            Return
        End If

        If ((cboAlmacen.SelectedItem Is Nothing OrElse cboAlmacen.SelectedValue = -1) And (cboFamilia.SelectedItem Is Nothing OrElse cboFamilia.Text = String.Empty)) Then
            dv.RowFilter = String.Empty
        ElseIf (cboAlmacen.SelectedItem Is Nothing OrElse cboAlmacen.SelectedValue = -1) Then
            dv.RowFilter = String.Format("Familia = '{0}'", cboFamilia.Text.Replace("'", "''"))
        ElseIf (cboFamilia.SelectedItem Is Nothing OrElse cboFamilia.Text = String.Empty) Then
            dv.RowFilter = String.Format("Almacen = '{0}'", cboAlmacen.Text.Replace("'", "''"))
        Else
            dv.RowFilter = String.Format("Almacen = '{0}' AND Familia = '{1}'", cboAlmacen.Text.Replace("'", "''"), cboFamilia.Text.Replace("'", "''"))
        End If

    End Sub

    ''' <summary>
    ''' The title Tabla marks this page as the report, and the completion handler looks for it.
    ''' </summary>
    Private Sub btImprimir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btImprimir.Click

        Dim html As String = String.Empty

        html = "<!DOCTYPE HTML>"
        html += "<html>"
        html += "<head>"
        html += "<meta charset=""utf-8"">"
        html += "<title>Tabla</title>"

        html += "<style type=""text/css"">"

        html += "body, html  { height: 100%; font-family: sans-serif; font-size:10px; }"

        html += "html, body, table, tr, td { margin: 0; padding: 0; border: 0; outline: 0; font-size: 100%; vertical-align: baseline; }"

        ' border collapse does not work with @page printing
        ' See this http://stackoverflow.com/questions/38018074/cannot-print-the-border-of-the-table
        html += "table { border-spacing: 0; border-collapse: collapse; color:#323232; background:#DADADA; border-left:#323232 1px solid; min-width:100%; width:100%; }"

        html += "table td { white-space:nowrap; padding:3px; border-bottom: 1px solid #323232; border-right: 1px solid #323232; }"

        html += "table th { white-space:nowrap; padding:3px; border-bottom: 2px solid #323232; border-right: 2px solid #323232; }"

        html += "</style>"

        html += "</head>"
        html += "<body>"

        ' The heading repeats the four filter cases, so the printout states the filter it shows.
        If ((cboAlmacen.SelectedItem Is Nothing OrElse cboAlmacen.SelectedValue = -1) And (cboFamilia.SelectedItem Is Nothing OrElse cboFamilia.Text = String.Empty)) Then
            html += "<h2>Stocks bajo mínimos en todos los almacenes / Todas las familias</h2>"
        ElseIf (cboAlmacen.SelectedItem Is Nothing OrElse cboAlmacen.SelectedValue = -1) Then
            html += String.Format("<h2>Stocks bajo mínimos en todos los almacenes / Familia '{0}'</h2>", System.Net.WebUtility.HtmlEncode(cboFamilia.Text))
        ElseIf (cboFamilia.SelectedItem Is Nothing OrElse cboFamilia.Text = String.Empty) Then
            html += String.Format("<h2>Stocks bajo mínimos en el almacén '{0}' / Todas las familias</h2>", System.Net.WebUtility.HtmlEncode(cboAlmacen.Text))
        Else
            html += String.Format("<h2>Stocks bajo mínimos en el almacén '{0}' / Familia '{1}'</h2>", System.Net.WebUtility.HtmlEncode(cboAlmacen.Text), System.Net.WebUtility.HtmlEncode(cboFamilia.Text))
        End If

        html += "<table><thead><tr><th>Artículo</th><th>Familia</th><th>Almacén</th><th>Stock actual</th><th>Stock mínimo</th></tr></thead><tbody>"

        ' Grid rows reflect the current RowFilter, so only the rows on screen are printed. Text
        ' cells are HTML-encoded, and the stock values are inserted as they are.
        For Each r As DataGridViewRow In dgvStock.Rows
            html += String.Format("<tr><td>{0}</td><td>{1}</td><td>{2}</td><td>{3}</td><td>{4}</td></tr>", System.Net.WebUtility.HtmlEncode(Convert.ToString(r.Cells("Descripcion").Value)), System.Net.WebUtility.HtmlEncode(Convert.ToString(r.Cells("Familia").Value)), System.Net.WebUtility.HtmlEncode(Convert.ToString(r.Cells("Almacen").Value)), r.Cells("Stock Actual").Value, r.Cells("Stock Mínimo").Value)
        Next

        html += "</tbody></table>"

        html += "</body>"
        html += "</html>"

        ' The page loads asynchronously, so printing waits for DocumentCompleted.
        wb.DocumentText = html

    End Sub

    Private Sub wb_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted

        ' Checking the title means only the generated report opens the preview, not any other
        ' document the control loads.
        If wb.DocumentTitle IsNot Nothing AndAlso wb.DocumentTitle = "Tabla" Then
            wb.ShowPrintPreviewDialog()
        End If

    End Sub

    Private Sub btCaducidad_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btCaducidad.Click

        ' No reload follows, since expiry data is not part of this list.
        Dim f As Form = NewForm(Me, Formulario.frmCaducados, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")

    End Sub

End Class
