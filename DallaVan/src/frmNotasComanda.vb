Public Class frmNotasComanda
    Private _notaInicial As String = String.Empty

    Public Sub New(ByVal Nota As String)

        ' Llamada necesaria para el Diseñador de Windows Forms
        Me.InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _notaInicial = Nota
        Me.txtNota.Text = Nota
    End Sub

    Private Sub frmNotasComanda_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, so the caller always finds the current note text in Tag.
        Me.Tag = Me.txtNota.Text
    End Sub
End Class
