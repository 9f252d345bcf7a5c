' Menu form that, on construction, sets its header and fills the zone combo box from the database
' table of zones, then opens another form through modGlobal.NewForm when btComandas is clicked.
Imports System.Windows.Forms
Public Class frmMenuZonas
    Public Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ' Cargar la cabecera.
        modGlobal.CargaCabecera(Cabecera, "Zonas")

        'Cargar Zonas
        CargaZonas()

    End Sub
    Private Sub CargaZonas()
        Dim dt As DataTable
        dt = modGlobal.db.GetZonasTPV
        cboZonas.DataSource = dt
        ' These names refer to columns of the returned table, so it must have id and Nombre
        ' columns for binding to work.
        cboZonas.ValueMember = "id"
        cboZonas.DisplayMember = "Nombre"
    End Sub

    Private Sub btComandas_Click(sender As System.Object, e As System.EventArgs) Handles btComandas.Click
        Dim f As Form = modGlobal.NewForm(Me, modGlobal.Formulario.frmComandas, 0, 0, 0, Nothing, Nothing)
    End Sub
End Class
