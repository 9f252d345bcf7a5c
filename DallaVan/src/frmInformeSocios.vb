Public Class frmInformeSocios

    ''' <summary>
    ''' Combo item pairing a type id with its label; Filter treats id 0 as no type restriction.
    ''' </summary>
    Private Class TipoSocio
        Private _id As Integer
        Private _tipo As String
        Public Sub New(id As Integer, tipo As String)
            _id = id
            _tipo = tipo
        End Sub
        Public ReadOnly Property id As Integer
            Get
                Return _id
            End Get
        End Property
        Public ReadOnly Property Tipo As String
            Get
                Return _tipo
            End Get
        End Property
        ''' <summary>
        ''' The combo shows the text returned here.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return _tipo
        End Function
    End Class

    Private Sub frmUsuarios_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ActualizarDatos()

    End Sub

    ''' <summary>
    ''' ActualizarDatos assigns this and Filter sets its RowFilter; it stays Nothing until the first
    ''' load.
    ''' </summary>
    Private dv As DataView = Nothing

    Private Sub ActualizarDatos()

        Dim socios = db.GetSocios()
        dv = socios.DefaultView
        dgvSocios.DataSource = dv
        ' Each name must exist in the table from GetSocios, otherwise Columns returns Nothing and
        ' setting Visible fails.
        dgvSocios.Columns("id").Visible = False
        dgvSocios.Columns("Fecha").Visible = False
        dgvSocios.Columns("DNI").Visible = False
        dgvSocios.Columns("Direccion").Visible = False
        dgvSocios.Columns("TipoSocio").Visible = False

        ' Clearing first keeps repeated calls from duplicating the entries.
        cboTipoSocio.Items.Clear()

        cboTipoSocio.Items.Add(New TipoSocio(0, "Todos"))
        cboTipoSocio.Items.Add(New TipoSocio(1, "Socio propietario"))
        cboTipoSocio.Items.Add(New TipoSocio(2, "Socio de mérito"))
        cboTipoSocio.Items.Add(New TipoSocio(3, "Socio provisional"))

        ' This raises SelectedIndexChanged, which runs Filter, so dv must already be assigned.
        cboTipoSocio.SelectedIndex = 0

    End Sub

    Private Sub dgvSocios_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles dgvSocios.MouseDoubleClick

        ' Nothing opens unless exactly one row is selected.
        If dgvSocios.SelectedRows.Count = 1 Then
            With dgvSocios.SelectedRows(0)
                Dim frm As Form = NewForm(Me, Formulario.frmSocioHistorialInforme, CInt(.Cells("id").Value), 0, 0, Nothing, Nothing, .Cells("Nombre").Value.ToString(), "", Nothing, 0D, False, 1, 0, False, "", "")
            End With
        End If

    End Sub

    Private Sub cboTipoSocio_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTipoSocio.SelectedIndexChanged
        Filter()
    End Sub

    Private Sub txtBuscar_KeyUp(sender As Object, e As KeyEventArgs) Handles txtBuscar.KeyUp
        Filter()
    End Sub

    Private Sub Filter()

        ' The raw text goes through EscaparFiltro before being placed between the LIKE wildcards.
        Dim texto As String = EscaparFiltro(txtBuscar.Text)

        If Not cboTipoSocio.SelectedItem Is Nothing AndAlso DirectCast(cboTipoSocio.SelectedItem, TipoSocio).id > 0 Then
            ' The OR group needs its parentheses because AND binds tighter; without them the type
            ' would only restrict the phone match. Backticks quote the column name that has
            ' spaces.
            dv.RowFilter = String.Format("(Nombre LIKE '%{0}%' OR Empresa LIKE '%{0}%' OR `Persona de contacto` LIKE '%{0}%' OR Telefono LIKE '%{0}%') AND TipoSocio = {1}", texto, DirectCast(cboTipoSocio.SelectedItem, TipoSocio).id)
        Else
            ' With empty search text each pattern becomes '%%', so a row is kept if any of the
            ' four columns has a value.
            dv.RowFilter = String.Format("Nombre LIKE '%{0}%' OR Empresa LIKE '%{0}%' OR `Persona de contacto` LIKE '%{0}%' OR Telefono LIKE '%{0}%'", texto)
        End If

    End Sub

End Class
