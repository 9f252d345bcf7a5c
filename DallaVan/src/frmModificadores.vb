''' <summary>
''' Modifiers of one format (tpv_articulos.id). The description is the header title, which
''' NewForm sets from Texto.
''' </summary>
Public Class frmModificadores
    Private _idArticulo As Integer = 0

    Public Sub New(ByVal idArticulo As Integer, ByVal Descripcion As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _idArticulo = idArticulo
        LoadModificadores()
    End Sub

    Private Sub LoadModificadores()
        dgvModificadores.DataSource = db.GetModificadores(_idArticulo)
    End Sub

    ''' <summary>
    ''' Hidden after every binding: under Mono the grid regenerates its columns when the form is shown.
    ''' </summary>
    Private Sub dgvModificadores_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgvModificadores.DataBindingComplete
        dgvModificadores.Columns("id").Visible = False
        dgvModificadores.Columns("idArticulo").Visible = False
    End Sub

    Private Sub btAnadir_Click(sender As Object, e As EventArgs) Handles btAnadir.Click
        If txtModificador.IsValid Then
            db.InsertModificador(_idArticulo, txtModificador.Text)
            txtModificador.Text = String.Empty
            LoadModificadores()
        End If
    End Sub

    Private Sub btBorrar_Click(sender As Object, e As EventArgs) Handles btBorrar.Click
        If dgvModificadores.SelectedRows.Count = 1 Then
            If MessageBox.Show(String.Format("¿Seguro que desea eliminar ""{0}""?", dgvModificadores.SelectedRows(0).Cells("Modificador").Value), "Eliminar", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                db.DeleteModificador(CInt(dgvModificadores.SelectedRows(0).Cells("id").Value))
                LoadModificadores()
            End If
        End If
    End Sub
End Class
