' Lists the orders returned by db.GetPedidos in a grid bound through a DataView, and narrows that
' view with two combo boxes: cboPedidos picks an order state (Estado 0, 1 or 2, or index 3 for no
' state filter) and cboArticulos picks an article classification. Load binds the grid, collapses
' the on-screen keyboard, then sets both combo indexes, which raises the filter handler when an
' index changes. Print and send pass the grid and the WebBrowser wb to PrintGrid and SendGrid. The
' keyboard appears when the email box gets focus and collapses when the grid does.
Imports MisControles
Public Class frmPedidos
    ''' <summary>
    ''' dv is the table's DefaultView bound to the grid; the filter handler only rewrites its
    ''' RowFilter, so filtering never reloads data.
    ''' </summary>
    Dim dt As DataTable = Nothing
    Dim dv As DataView = Nothing
    ''' <summary>
    ''' Layout saved by HideKeyboard; these start at zero and are filled only while Teclado has a
    ''' height above zero.
    ''' </summary>
    Dim KeyboardLocation As New Point
    Dim KeyboardHeight As Integer = 0
    Dim PanelHeight As Integer = 0
    Private Sub frmPedidos_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        LoadPedidos()
        ' Runs once at load so the keyboard's designed layout is captured before it is collapsed.
        HideKeyboard()
    End Sub
    ''' <summary>
    ''' Saves the keyboard's and panel's current layout before collapsing them, so ShowKeyboard
    ''' restores the layout captured while the keyboard was last visible.
    ''' </summary>
    Private Sub HideKeyboard()
        ' Without this guard a second hide, with the keyboard already at height 0, would overwrite
        ' the saved layout with zeros.
        If Me.Teclado.Height > 0 Then
            KeyboardLocation = Me.Teclado.Location
            KeyboardHeight = Me.Teclado.Height
            PanelHeight = Me.Panel1.Height
        End If
        ' Parks the keyboard at the form's bottom edge and stretches the panel to 50 pixels short
        ' of the form height; a 768 form with the panel at top 100 gives a panel of 618.
        Teclado.Top = Me.Height
        Teclado.Height = 0
        Me.Panel1.Height = Me.Height - Panel1.Top - 50
    End Sub
    ''' <summary>
    ''' Restores the layout saved by HideKeyboard, so it depends on HideKeyboard having run while
    ''' the keyboard was visible.
    ''' </summary>
    Private Sub ShowKeyboard()
        Teclado.Height = KeyboardHeight
        Teclado.Location = KeyboardLocation
        Me.Panel1.Height = PanelHeight
    End Sub
    Private Sub LoadPedidos()
        ' Unbinds first so the grid drops its old binding before the new view is bound.
        dgvPedidos.DataSource = Nothing
        dt = db.GetPedidos()
        dv = dt.DefaultView
        dgvPedidos.DataSource = dv
        ' Columns are found by name, so each of these names must exist in the table from
        ' GetPedidos or the lookup fails.
        dgvPedidos.Columns("idArticuloBase").Visible = False
        dgvPedidos.Columns("idArticuloFormato").Visible = False
        dgvPedidos.Columns("Evento / Cliente").Visible = False
        dgvPedidos.Columns("Orden Enviada").Visible = False
        dgvPedidos.Columns("hddserial").Visible = False
        dgvPedidos.Columns("Estado").Visible = False
        dgvPedidos.Columns("Fecha de entrega prevista").HeaderText = "Entrega prevista"
        dgvPedidos.Columns("FechaRecepcion").HeaderText = "Fecha de recepción"
        ' Only visible columns are autosized to their cells.
        For Each _Column As DataGridViewColumn In dgvPedidos.Columns
            If _Column.Visible Then _Column.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        Next
        ' Must follow the assignment of dv, because a changed index runs
        ' Filter_SelectedIndexChanged, which sets dv.RowFilter; this also resets both filters
        ' after every reload.
        cboArticulos.SelectedIndex = 0
        cboPedidos.SelectedIndex = 2
    End Sub
    Private Sub btImprimir_Click(sender As Object, e As EventArgs) Handles btImprimir.Click
        ' The title joins both combo texts, e.g. "<state> - <articles>".
        PrintGrid(Me.dgvPedidos, wb, String.Format("{0} - {1}", Me.cboPedidos.Text, Me.cboArticulos.Text), "")
    End Sub
    Private Sub wb_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted
        ' Only the document titled "Tabla" opens the preview; other documents loaded in wb do not.
        If Not wb.DocumentTitle Is Nothing AndAlso wb.DocumentTitle = "Tabla" Then
            wb.ShowPrintPreviewDialog()
        End If
    End Sub
    Private Sub btEnviar_Click(sender As Object, e As EventArgs) Handles btEnviar.Click
        If txtEmail.IsValid AndAlso Not String.IsNullOrEmpty(txtEmail.Text) AndAlso txtEmail.Text.Contains(".") AndAlso _
            txtEmail.Text.Contains("@") AndAlso txtEmail.Text.Length > 6 Then
            SendGrid(Me.dgvPedidos, wb, String.Format("{0} - {1}", Me.cboPedidos.Text, Me.cboArticulos.Text), "", txtEmail.Text)
        Else
            MessageBox.Show("Introduzca una dirección de correo válida", "Email incorrecto", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Sets the first selected row's order to state 1, then reloads, which resets both combos to
    ''' their defaults.
    ''' </summary>
    Private Sub btRecibido_Click(sender As Object, e As EventArgs)
        If Me.dgvPedidos.SelectedRows IsNot Nothing AndAlso Me.dgvPedidos.SelectedRows.Count > 0 Then
            db.UpdatePedido(CInt(Me.dgvPedidos.SelectedRows(0).Cells("id").Value), 1)
            LoadPedidos()
        End If
    End Sub
    ''' <summary>
    ''' Same as btRecibido_Click but sets state 2.
    ''' </summary>
    Private Sub btServido_Click(sender As Object, e As EventArgs)
        If Me.dgvPedidos.SelectedRows IsNot Nothing AndAlso Me.dgvPedidos.SelectedRows.Count > 0 Then
            db.UpdatePedido(CInt(Me.dgvPedidos.SelectedRows(0).Cells("id").Value), 2)
            LoadPedidos()
        End If
    End Sub
    Private Sub Filter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboArticulos.SelectedIndexChanged, cboPedidos.SelectedIndexChanged
        ' The info icon is hidden for index 3 because pbInfo_Click has a message only for indexes
        ' 0 to 2.
        Me.pbInfo.Visible = If(cboPedidos.SelectedIndex = 3, False, True)
        ' Hidden first; only the kit and elaboration cases under a state filter show it again.
        dgvPedidos.Columns("Fecha Caducidad").Visible = False
        ' Index 3 with article index 0 clears the filter, showing every row.
        If cboPedidos.SelectedIndex = 3 AndAlso cboArticulos.SelectedIndex = 0 Then
            dv.RowFilter = String.Empty
        ElseIf cboPedidos.SelectedIndex = 3 Then
            With cboArticulos
                Select Case .Text
                    Case "Artículos de venta directa"
                        dv.RowFilter = "Clasificacion = 'Artículo de venta directa'"
                    Case "Artículos de consumo"
                        dv.RowFilter = "Clasificacion = 'Artículo de consumo'"
                    Case "Kits envasados"
                        dv.RowFilter = "Clasificacion = 'Kit con stock'"
                    Case "Elaboraciones consumo local"
                        dv.RowFilter = "Clasificacion = 'Elaboración' and `Consumir en Local` = 'Sí'"
                    Case "Elaboraciones encargos"
                        dv.RowFilter = "Clasificacion = 'Elaboración' and `Consumir en Local` = 'No'"
                End Select
            End With
        Else
            ' State-only filter, e.g. index 1 gives "Estado = 1".
            If cboArticulos.SelectedIndex = 0 Then
                With cboPedidos
                    Select Case .SelectedIndex
                        Case 0
                            dv.RowFilter = "Estado = 0"
                        Case 1
                            dv.RowFilter = "Estado = 1"
                        Case 2
                            dv.RowFilter = "Estado = 2"
                    End Select
                End With
            Else
                ' The state filter is set first so the classification can be appended with "and";
                ' state 1 with "Kits envasados" gives "Estado = 1 and Clasificacion = 'Kit con
                ' stock'". Backticks quote column names containing spaces.
                With cboPedidos
                    Select Case .SelectedIndex
                        Case 0
                            dv.RowFilter = "Estado = 0"
                        Case 1
                            dv.RowFilter = "Estado = 1"
                        Case 2
                            dv.RowFilter = "Estado = 2"
                    End Select
                End With

                With cboArticulos
                    Select Case .Text
                        Case "Artículos de venta directa"
                            dv.RowFilter &= " and Clasificacion = 'Artículo de venta directa'"
                        Case "Artículos de consumo"
                            dv.RowFilter &= " and Clasificacion = 'Artículo de consumo'"
                        Case "Kits envasados"
                            dv.RowFilter &= " and Clasificacion = 'Kit con stock'"
                            dgvPedidos.Columns("Fecha Caducidad").Visible = True
                        Case "Elaboraciones consumo local"
                            dv.RowFilter &= " and Clasificacion = 'Elaboración' and `Consumir en Local` = 'Sí'"
                            dgvPedidos.Columns("Fecha Caducidad").Visible = True
                        Case "Elaboraciones encargos"
                            dv.RowFilter &= " and Clasificacion = 'Elaboración' and `Consumir en Local` = 'No'"
                            dgvPedidos.Columns("Fecha Caducidad").Visible = True
                    End Select

                End With
            End If
        End If

        ' The consumption column is hidden only for the two plain article classifications; every
        ' other text, including the all-articles choice, shows it.
        With cboArticulos
            Select Case .Text
                Case "Artículos de venta directa"
                    dgvPedidos.Columns("Consumir en local").Visible = False
                Case "Artículos de consumo"
                    dgvPedidos.Columns("Consumir en local").Visible = False
                Case "Kits envasados"
                    dgvPedidos.Columns("Consumir en local").Visible = True
                Case "Elaboraciones consumo local"
                    dgvPedidos.Columns("Consumir en local").Visible = True
                Case "Elaboraciones encargos"
                    dgvPedidos.Columns("Consumir en local").Visible = True
                Case Else
                    dgvPedidos.Columns("Consumir en local").Visible = True
            End Select

        End With
    End Sub
    ''' <summary>
    ''' Explains the selected state; index 3 has no message.
    ''' </summary>
    Private Sub pbInfo_Click(sender As Object, e As EventArgs) Handles pbInfo.Click
        With cboPedidos
            Select Case .SelectedIndex
                Case 0
                    MessageBox.Show("Pedidos solicitados son aquellos que se han pedido desde la central o administrador pero aún no se ha enviado la orden", "Pedidos Solicitados",
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case 1
                    MessageBox.Show("Pedidos pendientes son aquellos cuya orden ya ha sido enviada a peoveedores o encargados de elaboración", "Pedidos Pendientes",
                                   MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case 2
                    MessageBox.Show("Pedidos servidos son aquellos que ya se han recibido y figuran en algún almacén", "Pedidos Servidos",
                                   MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Select
        End With

    End Sub
    ''' <summary>
    ''' Shows the keyboard for typing the email address.
    ''' </summary>
    Private Sub txtEmail_GotFocus(sender As Object, e As System.EventArgs) Handles txtEmail.GotFocus
        Me.ShowKeyboard()
    End Sub

    Private Sub txtEmail_LostFocus(sender As Object, e As System.EventArgs) Handles txtEmail.LostFocus

    End Sub
    ''' <summary>
    ''' Focusing the grid collapses the keyboard and gives the panel its full height.
    ''' </summary>
    Private Sub dgvPedidos_GotFocus(sender As Object, e As System.EventArgs) Handles dgvPedidos.GotFocus
        Me.HideKeyboard()
    End Sub
End Class
