''' <summary>
''' Form that lists stock rows from db.GetStock2 in a grid and narrows them with a DataView row
''' filter built from the warehouse, article, family and type combo boxes and a low-stock checkbox.
''' Start fills the combos first, sets cargado, and only then loads the stock, so selection events
''' raised while the combos are bound cannot reach Filter before dv and the grid columns exist.
''' Filter rebuilds the whole filter string on every change rather than adding to the previous one.
''' The print, save and email buttons pass the grid to modGlobal helpers, and print preview opens
''' once the browser control finishes a document titled "Tabla". An on-screen keyboard is collapsed
''' on load and restored only while the email box has focus, with Panel1 resized to match.
''' </summary>
Public Class frmStock2
    Private _idArticulo As Integer
    Private _idArticuloFormato As Integer
    Private _idAlmacen As Integer
    Private _idTipoArticulo As Integer

    ''' <summary>
    ''' Stays False until the combos are filled, so the change handlers skip Filter while the form
    ''' is being built.
    ''' </summary>
    Private cargado As Boolean = False

    Dim Unidades As Integer = 0
    Dim Volumen As Decimal = 0D
    Dim Peso As Decimal = 0D

    Dim dt As DataTable = Nothing
    Dim dt2 As DataTable = Nothing

    Dim dv As DataView = Nothing
    Dim dv2 As DataView = Nothing

    ''' <summary>
    ''' When True, Fecha_ValueChanged skips Filter.
    ''' </summary>
    Dim cambioFechaManual As Boolean = False

    Dim Movimiento As String = ""
    Dim Multiplicador As Integer = 1

    Sub New()
        InitializeComponent()
        Start()
    End Sub

    Private Sub Start()
        LoadAlmacenes()
        LoadArticulos()
        LoadTipos()
        LoadFamilias()
        cargado = True
        LoadStock()
    End Sub

    ''' <summary>
    ''' One handler serves all four combos. Focus goes back to the grid so the user keeps working on
    ''' the rows.
    ''' </summary>
    Private Sub SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboArticulos.SelectedIndexChanged, cboAlmacen.SelectedIndexChanged, cboTipos.SelectedIndexChanged, cboFamilias.SelectedIndexChanged
        If cargado Then
            Filter()
            dgvStock.Focus()
        End If
    End Sub

    Private Sub LoadStock()
        ' The grid is detached first so its columns are rebuilt from the new view. Every column
        ' name below must exist in the GetStock2 result, or the lookup returns Nothing and setting
        ' Visible throws.
        dgvStock.DataSource = Nothing

        dt = db.GetStock2()
        dv = dt.DefaultView

        dgvStock.DataSource = dv

        dgvStock.DefaultCellStyle.Font = New Font("Segoe UI", 9)
        dgvStock.AlternatingRowsDefaultCellStyle.Font = New Font("Segoe UI", 9)
        dgvStock.ColumnHeadersDefaultCellStyle.Font = New Font("Segoe UI", 9)

        dgvStock.Columns("idArticuloBase").Visible = False
        dgvStock.Columns("idArticuloFormato").Visible = False
        dgvStock.Columns("TipoArticulo").Visible = False
        dgvStock.Columns("Cantidad").Visible = False
        dgvStock.Columns("Formato").Visible = False
        dgvStock.Columns("idFamilia").Visible = False
        dgvStock.Columns("idAlmacen").Visible = False
        dgvStock.Columns("idEmpresa").Visible = False
        dgvStock.Columns("idFormato").Visible = False
        dgvStock.Columns("Stock Minimo").Visible = False
        dgvStock.Columns("StockMinimo").Visible = False

        ' Only visible columns size to their content. The "Artículo" column then fills whatever
        ' width is left.
        For Each column As DataGridViewColumn In dgvStock.Columns
            If column.Visible Then
                column.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            End If
        Next
        dgvStock.Columns("Artículo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    Private Sub LoadArticulos()
        cboArticulos.Items.Clear()

        ' Each row becomes an ArticuloEstocable, with a DBNull photo passed as Nothing. Selecting
        ' index 0 needs at least one row, and it raises SelectedIndexChanged, which is ignored
        ' because cargado is still False.
        Dim dt As DataTable = db.GetArticulosParaStockConTodos()

        For Each row As DataRow In dt.Rows
            Dim foto() As Byte = Nothing
            If Not IsDBNull(row("Foto")) Then foto = CType(row("Foto"), Byte())
            cboArticulos.Items.Add(New ArticuloEstocable(CInt(row("id")), CInt(row("idFormato")), row("Descripcion").ToString(), row("Clasificacion").ToString(), foto))
        Next
        cboArticulos.SelectedIndex = 0
    End Sub

    Private Sub LoadAlmacenes()
        cboAlmacen.DataSource = Nothing
        Dim dt As DataTable = db.GetAlmacenes(True, False)

        cboAlmacen.DataSource = dt
        cboAlmacen.DisplayMember = "Nombre"
        cboAlmacen.ValueMember = "id"
    End Sub

    Private Sub LoadTipos()
        cboTipos.DataSource = Nothing
        Dim dt As DataTable = db.GetTiposArticulo(True)

        cboTipos.DataSource = dt
        cboTipos.DisplayMember = "Tipo"
        cboTipos.ValueMember = "id"
    End Sub

    Private Sub LoadFamilias()
        cboFamilias.DataSource = Nothing
        Dim dt As DataTable = db.GetCategoriasConTodas()

        cboFamilias.DataSource = dt
        cboFamilias.DisplayMember = "Nombre"
        cboFamilias.ValueMember = "id"
    End Sub

    Private Sub Fecha_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)

        If Not cambioFechaManual Then
            Filter()
        End If
    End Sub

    Private Sub Filter()

        Dim filtroAlmacen As String = String.Empty
        Dim filtroArticulo As String = String.Empty
        Dim filtroFamilia As String = String.Empty
        Dim filtroCategoria As String = String.Empty
        Dim filtroCaducados As String = String.Empty

        ' For the warehouse, -1 means no filter, so a value of 0 still filters. The family and
        ' type combos use 0 or less for no filter.
        If cboAlmacen.SelectedValue > -1 Then
            filtroAlmacen = String.Format(" AND idAlmacen = {0}", cboAlmacen.SelectedValue)
        End If

        ' The base article id takes priority. For example, idArticulo 0 with idArticuloFormato 12
        ' gives "AND idArticuloFormato = 12", and both at 0 gives no article filter.
        If cboArticulos.SelectedItem IsNot Nothing AndAlso CType(cboArticulos.SelectedItem, ArticuloEstocable).idArticulo > 0 Then
            filtroArticulo = String.Format(" AND idArticuloBase = {0}", CType(cboArticulos.SelectedItem, ArticuloEstocable).idArticulo)
        ElseIf cboArticulos.SelectedItem IsNot Nothing AndAlso CType(cboArticulos.SelectedItem, ArticuloEstocable).idArticuloFormato > 0 Then
            filtroArticulo = String.Format(" AND idArticuloFormato = {0}", CType(cboArticulos.SelectedItem, ArticuloEstocable).idArticuloFormato)
        End If

        If cboFamilias.SelectedValue > 0 Then
            filtroFamilia = String.Format(" AND idFamilia = {0}", cboFamilias.SelectedValue)
        End If

        If cboTipos.SelectedValue > 0 Then
            filtroCategoria = String.Format(" AND TipoArticulo = {0}", cboTipos.SelectedValue)
        End If

        ' Low-stock mode shows the "Stock Minimo" column and keeps only rows whose Cantidad is
        ' below StockMinimo.
        If chkBajo.Checked Then
            filtroCaducados = String.Format(" AND Cantidad < StockMinimo", New Object() {})
            dgvStock.Columns("Stock Minimo").Visible = True
        Else
            dgvStock.Columns("Stock Minimo").Visible = False
        End If

        ' Every fragment starts with " AND", so Substring(4) strips the first one. For example, "
        ' AND idAlmacen = 3 AND idFamilia = 7" becomes " idAlmacen = 3 AND idFamilia = 7". With no
        ' fragments the filter is cleared and all rows show.
        If String.Format("{0}{1}{2}{3}{4}", filtroAlmacen, filtroArticulo, filtroFamilia, filtroCategoria, filtroCaducados).Length > 0 Then
            dv.RowFilter = String.Format("{0}{1}{2}{3}{4}", filtroAlmacen, filtroArticulo, filtroFamilia, filtroCategoria, filtroCaducados).Substring(4)
        Else
            dv.RowFilter = String.Empty
        End If
    End Sub

    Private Sub chkCaducados_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If cargado Then
            Filter()
        End If
    End Sub

    Private Sub chkBajo_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkBajo.CheckedChanged
        If cargado Then
            Filter()
        End If
    End Sub

    Private Sub btImprimir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btImprimir.Click
        ' The caption comes from the form's controls. PrintGrid uses wb, and the preview itself
        ' opens from wb_DocumentCompleted.
        Dim caption As String = modGlobal.GetCaption(Me.Controls)

        modGlobal.PrintGrid(Me.dgvStock, wb, caption, String.Empty)
    End Sub

    Private Sub wb_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted
        ' Only a document titled "Tabla" opens the preview, so other documents loaded into wb do
        ' not.
        If wb.DocumentTitle = "Tabla" Then wb.ShowPrintPreviewDialog()
    End Sub

    Private Sub btGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btGuardar.Click
        Dim caption As String = modGlobal.GetCaption(Me.Controls)

        modGlobal.SaveGrid(Me.dgvStock, wb, caption, "Stock", String.Empty)
    End Sub

    Private Sub btEnviar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEnviar.Click
        ' The grid is mailed only when the email box reports a valid address. Otherwise the user
        ' gets a warning and nothing is sent.
        If txtEmail.IsValid Then
            Dim caption As String = modGlobal.GetCaption(Me.Controls)

            modGlobal.EnviarCorreo(Me.dgvStock, caption, txtEmail.Text)
        Else
            MessageBox.Show("Introduzca una dirección de correo electrónico válida", "Falta dirección", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

#Region "Keyboard"
    Private Sub frmStock2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HideKeyboard()
    End Sub

    Dim KeyboardLocation = New Point
    Dim KeyboardHeight As Integer = 0
    Dim PanelHeight As Integer = 0

    ''' <summary>
    ''' The keyboard's location and height and Panel1's height are saved before the keyboard is
    ''' pushed below the form and given zero height. Panel1 then stretches to 45 pixels above the
    ''' form's bottom edge.
    ''' </summary>
    Private Sub HideKeyboard()
        KeyboardLocation = Me.Teclado.Location
        KeyboardHeight = Me.Teclado.Height
        PanelHeight = Panel1.Height

        Me.Teclado.Top = Me.Height
        Me.Teclado.Height = 0

        Panel1.Height = Me.Height - Panel1.Top - 45
    End Sub

    ''' <summary>
    ''' Restores the values HideKeyboard saved, so HideKeyboard must have run first, as it does on
    ''' Load.
    ''' </summary>
    Private Sub ShowKeyboard()
        Me.Teclado.Height = KeyboardHeight
        Me.Teclado.Location = KeyboardLocation

        Panel1.Height = PanelHeight
    End Sub

    ''' <summary>
    ''' The keyboard is visible only while the email box has focus.
    ''' </summary>
    Private Sub txtEmail_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEmail.GotFocus
        ShowKeyboard()
    End Sub

    Private Sub txtEmail_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEmail.LostFocus
        HideKeyboard()
    End Sub
#End Region

End Class
