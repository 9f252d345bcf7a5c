Imports System.Drawing.Printing

Public Class frmSuperConfig

    ''' <summary>
    ''' Stays Nothing until CargaDatos runs. Zero rows means a new terminal, and when there are rows
    ''' only the first one is read.
    ''' </summary>
    Dim currentConfig As DataTable = Nothing

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' The printers must be listed before CargaDatos, because UpdateStatus preselects the saved
        ' printers by searching these combo items.
        CargaImpresoras()
        CargaDatos()

    End Sub

    ''' <summary>
    ''' Vuelve al listado de autenticación de administrador
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnModulos_Click(sender As System.Object, e As System.EventArgs) Handles btnModulos.Click
        NewForm(Me, Formulario.frmGeneral, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    ''' <summary>
    ''' Index 0 of each printer combo is an empty entry meaning no printer. The installed printers
    ''' follow in the same order in all three combos.
    ''' </summary>
    Private Sub CargaImpresoras()
        Dim indice As Integer = 0
        Dim pos As Integer = 0

        ' Agregamos el item para seleccionar ninguna
        cboImpresorasTPV.Items.Add("")
        cboImpresorasBarra.Items.Add("")
        cboImpresorasCocina.Items.Add("")

        ' Ahora que ya no hay que preseleccionar, cargamos las impresoras al desplegable
        For Each strItem As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            indice += 1
            cboImpresorasTPV.Items.Add(strItem)
            cboImpresorasBarra.Items.Add(strItem)
            cboImpresorasCocina.Items.Add(strItem)
            If strItem = "" Then
                pos = indice
            End If
        Next

    End Sub

    ''' <summary>
    ''' Saves only when exactly one company with at least one restaurant is selected, and an
    ''' unselected restaurant is saved as 0. Exactly one stored row is updated, while zero or
    ''' several rows lead to an insert.
    ''' </summary>
    Private Sub btnGuardar_Click(sender As System.Object, e As System.EventArgs) Handles btnGuardar.Click
        If dgvEmpresas.SelectedRows.Count = 1 Then
            ' "Numero de restaurantes" must be a column of the table returned by GetEmpresas.
            If CInt(dgvEmpresas.SelectedRows(0).Cells("Numero de restaurantes").Value) > 0 Then
                ' Obtenemos el ID del restaurante seleccionado (opcional)
                Dim idRestaurante As Integer = 0
                If cboRestaurantes.SelectedItem IsNot Nothing Then
                    idRestaurante = CType(cboRestaurantes.SelectedItem, ComboItem).id
                End If

                ' Guardamos los datos
                If currentConfig.Rows.Count = 1 Then
                    ' Ya hay uno guardado, lo actualizamos
                    db.UpdateConfig(currentConfig.Rows(0)("id"), dgvEmpresas.SelectedRows(0).Cells("id").Value, idRestaurante, cboImpresorasTPV.Text, cboImpresorasBarra.Text, cboImpresorasCocina.Text, cboCopiasTickets.Text, cboCopiasBarra.Text, cboCopiasCocina.Text)
                    MessageBox.Show("Los datos se han actualizado correctamente", "Guardado OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' 0 o más de 1, así que lo borramos todo y dejamos listo 1.
                    db.InsertConfig(dgvEmpresas.SelectedRows(0).Cells("id").Value, idRestaurante, cboImpresorasTPV.Text, cboImpresorasBarra.Text, cboImpresorasCocina.Text, cboCopiasTickets.Text, cboCopiasBarra.Text, cboCopiasCocina.Text)
                    MessageBox.Show("Los datos se han insertado correctamente", "Insertado OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' UpdateStatus disables this button while no configuration is stored, and the
                    ' insert has just stored one.
                    btnModulos.Enabled = True
                End If

                ' Reloading refreshes currentConfig, so the next save after an insert takes the
                ' update path.
                CargaDatos()
            Else
                MessageBox.Show("La empresa seleccionada no tiene restaurantes", "Completa todos los campos", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            MessageBox.Show("Debes seleccionar una empresa", "Completa todos los campos", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub CargaDatos()
        currentConfig = db.GetConfig()

        ' Borramos el origen de datos
        dgvEmpresas.DataSource = Nothing

        ' Grids
        Dim dt As DataTable = db.GetEmpresas()
        dgvEmpresas.DataSource = dt

        ' Each hidden name must be a column of the GetEmpresas table, otherwise the lookup finds
        ' no column and the line fails.
        dgvEmpresas.Columns("id").Visible = False
        dgvEmpresas.Columns("CIF").Visible = False
        dgvEmpresas.Columns("Direccion").Visible = False
        dgvEmpresas.Columns("CodigoPostal").Visible = False
        dgvEmpresas.Columns("Poblacion").Visible = False
        dgvEmpresas.Columns("Provincia").Visible = False
        dgvEmpresas.Columns("Telefono").Visible = False
        dgvEmpresas.Columns("Email").Visible = False
        dgvEmpresas.Columns("Web").Visible = False
        dgvEmpresas.Columns("AdminPass").Visible = False
        dgvEmpresas.Columns("FechaRenovacion").Visible = False
        dgvEmpresas.Columns("Version").Visible = False

        UpdateStatus()
    End Sub

    Private Sub UpdateStatus()
        ' Si es nuevo
        If currentConfig.Rows.Count = 0 Then
            lbStatus.Text = String.Format("Está configurando un TPV nuevo. El identificador único de este TPV es ''{0}''. Seleccione a qué empresa pertenece:", hddserial)
            btnModulos.Enabled = False
            ' With no configuration no company is preselected, so the user must pick one before
            ' saving.
            dgvEmpresas.ClearSelection()

        Else
            ' Ya ha sido configurado anteriormente
            Dim empresa As String = String.Empty

            btnModulos.Enabled = True

            ' Seleccionamos la empresa en el grid superior
            For Each myRow As DataGridViewRow In dgvEmpresas.Rows
                ' If the stored company is not in the grid, nothing is selected and the company
                ' name stays empty.
                If myRow.Cells("id").Value = CType(currentConfig.Rows(0)("id_empresa"), Integer) Then
                    ' Seleccionamos la fila
                    myRow.Selected = True
                    empresa = myRow.Cells("Nombre").Value.ToString
                    Exit For
                End If
            Next

            ' Buscamos la impresora guardada
            Dim index As Integer = 0
            ' For Each gives no position, so index counts it. A saved printer that is no longer
            ' installed leaves the selection unchanged.
            For Each item As String In cboImpresorasTPV.Items
                If item = currentConfig.Rows(0)("Impresora").ToString Then
                    Me.cboImpresorasTPV.SelectedIndex = index
                    Exit For
                End If
                index += 1
            Next
            ' The same counter serves the next search, so it must go back to 0 first.
            index = 0

            For Each item As String In cboImpresorasCocina.Items
                If item = currentConfig.Rows(0)("ImpresoraCocina").ToString Then
                    Me.cboImpresorasCocina.SelectedIndex = index
                    Exit For
                End If
                index += 1
            Next
            index = 0

            For Each item As String In cboImpresorasBarra.Items
                If item = currentConfig.Rows(0)("ImpresoraBarra").ToString Then
                    Me.cboImpresorasBarra.SelectedIndex = index
                    Exit For
                End If
                index += 1
            Next
            ' Y las copias guardadas, tras las impresoras: una impresora vacía deja sus copias a 0
            cboCopiasTickets.SelectedItem = currentConfig.Rows(0)("Copias").ToString
            cboCopiasCocina.SelectedItem = currentConfig.Rows(0)("CopiasCocina").ToString
            cboCopiasBarra.SelectedItem = currentConfig.Rows(0)("CopiasBarra").ToString


            ' Buscamos los restaurantes que tiene la empresa (salvo pequeña excepción, uno solo)
            CargaRestaurantes(currentConfig.Rows(0)("id_empresa"))

            ' Ponemos al día el módulo controlador del TPV
            lbStatus.Text = String.Format("El identificador único de este TPV es ''{0}'' y pertenece a la empresa ''{1}''", hddserial, empresa)

        End If

    End Sub

    Private Sub CargaRestaurantes(ByVal idEmpresa As Integer)
        ' Buscamos los restaurantes que tiene la empresa (salvo pequeña excepción, uno solo)
        Dim tRestaurantes As DataTable = db.GetRestaurantes(idEmpresa)

        ' Añadimos un restaurante para elegir si no hay una preselección
        cboRestaurantes.Items.Clear()
        For Each row As DataRow In tRestaurantes.Rows
            ' The restaurant controls appear only when a company has restaurants, and once shown
            ' they stay visible even if a later company has none.
            lbRestaurantes.Visible = True
            cboRestaurantes.Visible = True
            cboRestaurantes.Items.Add(New ComboItem(row("id"), row("Nombre").ToString, ""))
        Next

        ' Preseleccionamos el restaurante, o no
        If currentConfig.Rows.Count = 0 OrElse IsDBNull(currentConfig.Rows(0)("idRestaurante")) Then
            ' With no saved restaurant nothing is selected. A saved id missing from this list also
            ' leaves nothing selected after the clear.
            cboRestaurantes.SelectedIndex = -1
        Else
            ' Preseleccionamos el que ha dejado guardado
            For i As Integer = 0 To cboRestaurantes.Items.Count - 1
                If CType(cboRestaurantes.Items(i), ComboItem).id = CInt(currentConfig.Rows(0)("idRestaurante")) Then
                    cboRestaurantes.SelectedItem = cboRestaurantes.Items(i)
                    Exit Sub
                End If
            Next

        End If
    End Sub

    Private Sub frmSuperConfig_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        ' Runs again once the form is visible so the grid selection and the status text match the
        ' displayed grid.
        UpdateStatus()
    End Sub

    Private Sub btnNueva_Click(sender As System.Object, e As System.EventArgs) Handles btnNueva.Click
        Dim frm As frmEmpresa = NewForm(Me, Formulario.frmEmpresa, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
        CargaDatos()
        ' The reload selects the saved company again, and clearing it disables the edit button
        ' through SelectionChanged.
        dgvEmpresas.ClearSelection()
    End Sub

    Private Sub btnEditar_Click(sender As System.Object, e As System.EventArgs) Handles btnEditar.Click
        Editar()
    End Sub

    ''' <summary>
    ''' Función genérica de edición de empresa seleccionada
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Editar()
        If dgvEmpresas.SelectedRows.Count = 1 Then
            Dim frm As frmEmpresa = NewForm(Me, Formulario.frmEmpresa, dgvEmpresas.SelectedRows(0).Cells("id").Value, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
            CargaDatos()
            dgvEmpresas.ClearSelection()
        End If
    End Sub

    Private Sub dgvEmpresas_CellMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvEmpresas.CellMouseDoubleClick
        Editar()
    End Sub


    ''' <summary>
    ''' Al seleccionar empresa se habilita la edición y se cargan sus restaurantes
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgvEmpresas_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles dgvEmpresas.SelectionChanged
        If dgvEmpresas.SelectedRows.Count = 1 Then
            btnEditar.Enabled = True

            ' Each company selection reloads the restaurant combo and discards any earlier
            ' restaurant choice.
            CargaRestaurantes(dgvEmpresas.SelectedRows(0).Cells("id").Value)
        Else
            btnEditar.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Si dejan la impresora de barra sin rellenar, lo mismo con el número de copias
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboImpresorasBarra_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboImpresorasBarra.SelectedIndexChanged, cboImpresorasCocina.SelectedIndexChanged, cboImpresorasTPV.SelectedIndexChanged
        ' All three printer combos share this handler, so every change rechecks all three. An
        ' empty printer forces its copy count to index 0, which is the "0" entry.
        If String.IsNullOrEmpty(cboImpresorasBarra.Text) Then
            cboCopiasBarra.SelectedIndex = 0
        End If

        If String.IsNullOrEmpty(cboImpresorasCocina.Text) Then
            cboCopiasCocina.SelectedIndex = 0
        End If

        If String.IsNullOrEmpty(cboImpresorasTPV.Text) Then
            cboCopiasTickets.SelectedIndex = 0
        End If
    End Sub
End Class
