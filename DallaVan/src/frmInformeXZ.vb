''' <summary>
''' Shows a list of X reports when id is 1 and of Z reports for any other id, loaded into dgvXZ at
''' construction. The stored _id then picks the X or Z title for printing and saving, and whether
''' the details button opens the viewer in X or Z mode. Printing and saving both go through the wb
''' browser control, whose load event opens the print preview.
''' </summary>
Public Class frmInformeXZ

    Private _id As Integer

    Public Sub New(ByVal id As Integer)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Cargamos los datos en la tabla.
        LoadInformes(id)

        _id = id
        ' With id 1 the details button is hidden, so only Z lists offer row details.
        If id = 1 Then btDetalles.Visible = False

    End Sub


    Private Sub LoadInformes(ByVal id As Integer)

        Dim dt As DataTable = Nothing

        If id = 1 Then
            dt = db.GetXs()
        Else
            dt = db.GetZs()
        End If

        Me.dgvXZ.DataSource = dt

    End Sub

    Private Sub BotonAzul1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDetalles.Click

        ' Nothing happens unless exactly one row is selected; its "id" cell gives the report to
        ' open.
        If Me.dgvXZ.SelectedRows.Count = 1 Then
            Dim id As Integer = CInt(Me.dgvXZ.SelectedRows.Item(0).Cells("id").Value)
            If _id = 1 Then
                NewForm(Me, Formulario.frmX, 0, id, 0, Nothing, Nothing, "Ver X", "", Nothing, 0D, False, 1, 0, False, "", "")
            Else
                NewForm(Me, Formulario.frmX, 1, id, 0, Nothing, Nothing, "Ver Z", "", Nothing, 0D, False, 1, 0, False, "", "")
            End If
        End If

    End Sub

    Private Sub BotonAzul2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonAzul2.Click

        If _id = 1 Then
            PrintGrid(Me.dgvXZ, Me.wb, "Informe X", "")
        Else
            PrintGrid(Me.dgvXZ, Me.wb, "Informe Z", "")
        End If

    End Sub

    Private Sub wb_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted
        ' The preview opens only when a page titled "Tabla" finishes loading; other loads into wb
        ' are ignored.
        If wb.DocumentTitle = "Tabla" Then wb.ShowPrintPreviewDialog()
    End Sub

    Private Sub BotonAzul1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonAzul1.Click

        If _id = 1 Then
            SaveGrid(Me.dgvXZ, Me.wb, "Informe X", "", "")
        Else
            SaveGrid(Me.dgvXZ, Me.wb, "Informe Z", "", "")
        End If

    End Sub
End Class
