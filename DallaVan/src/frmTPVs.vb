' Shows a restaurant's TPVs in a grid, hiding internal columns, and on double-click passes the
' selected row's id to NewForm with Formulario.frmTPV, then reloads the grid. The constructor sets
' the restaurant id before the first load.
Imports MisControles
Imports TecladoNumerico
Imports MySql.Data.MySqlClient

Public Class frmTPVs
    Private id_tpv As Integer
    Private _id_restaurante As Integer

    Public Sub New(ByVal id_restaurante As Integer)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Must be set before ActualizarDatos, which passes it to db.GetTPVs.
        _id_restaurante = id_restaurante
        ActualizarDatos()
    End Sub

    Private Sub ActualizarDatos()
        Dim dt As DataTable = db.GetTPVs(_id_restaurante)

        dgvTPVs.DataSource = dt
        ' These names must match columns returned by GetTPVs, or the property access fails.
        dgvTPVs.Columns("id").Visible = False
        dgvTPVs.Columns("id_empresa").Visible = False
        dgvTPVs.Columns("idAlmacen").Visible = False
        dgvTPVs.Columns("TipoAcceso").Visible = False
        dgvTPVs.Columns("TiempoBloqueo").Visible = False
        dgvTPVs.Columns("Efectivo").Visible = False
        dgvTPVs.Columns("Restaurante").Visible = False
        dgvTPVs.Columns("Identificador").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        dgvTPVs.Columns("Nombre del TPV").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub

    Private Sub dgvTPVs_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvTPVs.CellMouseDoubleClick
        ' With no row or several rows selected, the double-click does nothing.
        If dgvTPVs.SelectedRows.Count = 1 Then
            Dim f As Form
            With dgvTPVs.SelectedRows(0)
                f = NewForm(Me, Formulario.frmTPV, CInt(.Cells("id").Value), 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
            End With

            ' Reloading after NewForm returns brings any changed rows into the grid.
            ActualizarDatos()
        End If
    End Sub
End Class
