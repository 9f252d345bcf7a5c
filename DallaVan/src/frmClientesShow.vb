''' <summary>
''' Lets the user pick a client from a grid and hands the choice back through the form's Tag. The
''' constructor loads the grid, and the search box filters it through the DataView kept in dv. If a
''' positive id is given, Tag starts as that client. A confirmed row click replaces Tag with a
''' Cliente built from the row, while the cash option sets Tag to Nothing, and both close the form.
''' </summary>
Public Class frmClientesShow
    Dim dv As DataView = Nothing ' Para el buscador por nombre

    Private _idCliente As Integer = 0 ' Si es mayor de 0, marca con Tag el cliente de ese id

    Public Sub New(id As Integer)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _idCliente = id

        ' Without client-management permission the user can still choose a client but cannot
        ' create one from here.
        If Not modGlobal.CompruebaPermisos(modGlobal.Permisos.ClientesGestion, False) Then
            btNuevo.Enabled = False
        End If

        ActualizarDatos()

    End Sub

    Private Sub ActualizarDatos()

        Dim dt As DataTable = modGlobal.db.GetClientes

        ' The grid binds to this view so that RowFilter changes in txtBuscar_KeyUp show in the
        ' grid right away.
        dv = dt.DefaultView

        dgvClientes.DataSource = dv

        ' These columns are hidden, not removed, because their cells are still read to build
        ' Cliente.
        dgvClientes.Columns("id").Visible = False
        dgvClientes.Columns("Fecha").Visible = False
        dgvClientes.Columns("DNI").Visible = False
        dgvClientes.Columns("Direccion").Visible = False
        dgvClientes.Columns("TipoSocio").Visible = False
        dgvClientes.Columns("Nacionalidad").Visible = False
        dgvClientes.Columns("Idioma").Visible = False

        ' If no row has the given id, Tag stays as it was.
        If _idCliente > 0 Then
            For Each row As DataGridViewRow In dgvClientes.Rows

                Dim tbRow As DataGridViewRow = row

                ' Every reload scans the rows again, so the preselected client is set again after
                ' btNuevo refreshes the grid.
                If CInt(tbRow.Cells("id").Value) = _idCliente Then
                    Me.Tag = New Cliente(tbRow.Cells("Nombre").Value.ToString, tbRow.Cells("Empresa").Value.ToString, tbRow.Cells("Persona de contacto").Value.ToString, tbRow.Cells("DNI").Value.ToString, tbRow.Cells("Telefono").Value.ToString, tbRow.Cells("Email").Value.ToString, tbRow.Cells("Direccion").Value.ToString, CDate(tbRow.Cells("Fecha").Value), CInt(tbRow.Cells("TipoSocio").Value), tbRow.Cells("Nacionalidad").Value.ToString, tbRow.Cells("Idioma").Value.ToString, 0, 0, CInt(tbRow.Cells("id").Value))
                    Exit For
                End If

            Next
        End If

    End Sub

    Private Sub txtBuscar_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtBuscar.KeyUp

        ' EscaparFiltro doubles apostrophes, so a name like O'Neil becomes O''Neil and does not
        ' break the filter expression, and brackets the LIKE wildcards. The column name with
        ' spaces needs the backticks.
        dv.RowFilter = String.Format("Nombre LIKE '%{0}%' OR Empresa LIKE '%{0}%' OR `Persona de contacto` LIKE '%{0}%' OR Telefono LIKE '%{0}%'", EscaparFiltro(txtBuscar.Text))

    End Sub

    Private Sub dgvClientes_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvClientes.CellClick

        ' RowIndex -1 is a header click. It is ignored, as is any click without exactly one
        ' selected row.
        If e.RowIndex >= 0 AndAlso dgvClientes.SelectedRows.Count = 1 Then
            With dgvClientes.SelectedRows.Item(0)
                Dim msg As String = String.Format("'{0}'{1}{1}¿Confirmar?", .Cells("Nombre").Value, vbCrLf)

                If MessageBox.Show(msg, "Confirmar", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' The two zeros are passed as fixed values, not read from the row.
                    Me.Tag = New Cliente(.Cells("Nombre").Value.ToString, .Cells("Empresa").Value.ToString, .Cells("Persona de contacto").Value.ToString, .Cells("DNI").Value.ToString, .Cells("Telefono").Value.ToString, .Cells("Email").Value.ToString, .Cells("Direccion").Value.ToString, CDate(.Cells("Fecha").Value), CInt(.Cells("TipoSocio").Value), .Cells("Nacionalidad").Value.ToString, .Cells("Idioma").Value.ToString, 0, 0, CInt(.Cells("id").Value))
                    Me.Close()
                End If
            End With
        End If

    End Sub


    Private Sub btNuevo_Click(sender As System.Object, e As System.EventArgs) Handles btNuevo.Click

        modGlobal.NewForm(Me, modGlobal.Formulario.frmCliente, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
        ' Reloads after the client form returns so a newly created client appears in the grid.
        ActualizarDatos()

    End Sub


    Private Sub btContado_Click(sender As System.Object, e As System.EventArgs) Handles btContado.Click

        Dim msg As String = String.Format("'{0}'{1}{1}¿Confirmar?", "Cliente de CONTADO", vbCrLf)

        If MessageBox.Show(msg, "Confirmar", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' Tag Nothing stands for the cash client. It overwrites any client set by the
            ' constructor.
            Me.Tag = Nothing
            Me.Close()
        End If

    End Sub

End Class
