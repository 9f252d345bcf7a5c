' Form for recording the receipt of a pending order, with fields that depend on the article type.
' The constructor stores the type, shows or hides fields for it, fills the combos from db, and
' then loads the order. On save it builds the receipt time from the date picker and the hour and
' minute combos. It then calls one of two db.UpdatePedido overloads, depending on the type, and
' closes the form. Types 1 and 2 work with prices; types 4 and 5 work with origin, expiry, lot and
' the local/order choice.
Imports System.Web
Public Class frmPedidosPendientesRecibir
    ''' <summary>
    ''' Article type given to the constructor; only 1, 2, 4 and 5 are handled. For any other value,
    ''' SetForm keeps the designer's visibility, LoadValues fills only the common fields, and saving
    ''' does nothing.
    ''' </summary>
    Private _tipo As Integer = 0
    ''' <summary>
    ''' Set in LoadValues from idArticuloBase (types 1 and 2) or idArticuloFormato (types 4 and 5).
    ''' It stays 0 if the order is not loaded, and it is always passed as the first UpdatePedido
    ''' argument.
    ''' </summary>
    Private _idArticulo As Integer = 0

    Public Sub New(ByVal idPedido As Integer, ByVal tipoArticulo As Integer)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _tipo = tipoArticulo
        ' The order matters: _tipo must already be set for SetForm and LoadValues. The combos must
        ' have their data sources before LoadValues assigns SelectedValue.
        SetForm()
        LoadCombos()
        LoadValues(idPedido)
    End Sub
    Private Sub SetForm()
        ' Types 1 and 2 hide temperature, event, origin, expiry and lot and show the price fields.
        ' Type 4 shows all of these except event and prices. Type 5 is type 4 plus the event
        ' field.
        Select Case _tipo
            Case 1, 2
                lbTemperatura.Visible = False
                lbEvento.Visible = False
                txtTemperatura.Visible = False
                txtEvento.Visible = False
                optEncargo.Visible = False
                optLocal.Visible = False
                lbOrigen.Visible = False
                cboOrigen.Visible = False
                lbCaducidad.Visible = False
                dtCaducidad.Visible = False
                lbLote.Visible = False
                txtLote.Visible = False
                lbPrecioTotal.Visible = True
                lbPrecioUnidad.Visible = True
                txtPrecioTotal.Visible = True
                txtPrecioUnidad.Visible = True
            Case 4
                lbTemperatura.Visible = True
                txtTemperatura.Visible = True
                lbEvento.Visible = False
                txtEvento.Visible = False
                optEncargo.Visible = True
                optLocal.Visible = True
                lbOrigen.Visible = True
                cboOrigen.Visible = True
                lbCaducidad.Visible = True
                dtCaducidad.Visible = True
                lbLote.Visible = True
                txtLote.Visible = True
                lbPrecioTotal.Visible = False
                lbPrecioUnidad.Visible = False
                txtPrecioTotal.Visible = False
                txtPrecioUnidad.Visible = False
            Case 5
                lbTemperatura.Visible = True
                txtTemperatura.Visible = True
                lbEvento.Visible = True
                txtEvento.Visible = True
                optEncargo.Visible = True
                optLocal.Visible = True
                lbOrigen.Visible = True
                cboOrigen.Visible = True
                lbCaducidad.Visible = True
                dtCaducidad.Visible = True
                lbLote.Visible = True
                txtLote.Visible = True
                lbPrecioTotal.Visible = False
                lbPrecioUnidad.Visible = False
                txtPrecioTotal.Visible = False
                txtPrecioUnidad.Visible = False
        End Select
    End Sub
    Private Sub LoadCombos()
        ' Each combo gets its own DataTable. Bound to the same table, cboAlmacen and cboOrigen
        ' would share one currency manager and move their selections together.
        Dim tmp As DataTable = db.GetMisAlmacenes()
        cboAlmacen.DataSource = tmp
        cboAlmacen.DisplayMember = "Almacen"
        cboAlmacen.ValueMember = "id"
        tmp = db.GetMisAlmacenes()
        cboOrigen.DataSource = tmp
        cboOrigen.DisplayMember = "Almacen"
        cboOrigen.ValueMember = "id"
        Dim tmp2 As DataTable = db.GetFormatos()
        cboFormatos.DataSource = tmp2
        cboFormatos.DisplayMember = "Formato"
        cboFormatos.ValueMember = "id"
        Dim tmp3 As DataTable = db.GetProveedores()
        cboProveedor.DataSource = tmp3
        cboProveedor.DisplayMember = "Nombre"
        cboProveedor.ValueMember = "id"

    End Sub
    Private Sub LoadValues(ByVal idPedido As Integer)
        Dim tabla As DataTable = db.GetPedido(idPedido)
        ' Fields are filled only when exactly one row comes back. With zero or several rows the
        ' form stays blank and _idArticulo stays 0.
        If tabla.Rows.Count = 1 Then
            txtPedido.Text = tabla.Rows(0)("id").ToString
            txtArticulo.Text = tabla.Rows(0)("Articulo").ToString
            txtFamilia.Text = tabla.Rows(0)("Familia").ToString
            txtUnidades.Text = tabla.Rows(0)("Unidades").ToString
            txtObservaciones.Text = tabla.Rows(0)("Observaciones").ToString
            cboFormatos.SelectedValue = tabla.Rows(0)("idFormato").ToString
            cboProveedor.SelectedValue = tabla.Rows(0)("Proveedor").ToString
            ' The receipt time defaults to now. Hour and minute are written as two digits, so 9:05
            ' becomes "09" and "05".
            Dim ahora As DateTime = Date.Now
            dtFecha.Value = ahora
            cboHora.Text = ahora.Hour.ToString.PadLeft(2, "0"c)
            cboMinutos.Text = ahora.Minute.ToString.PadLeft(2, "0"c)
            ' optLocal is the inverse of EsEncargo, and saving sends optLocal.Checked.
            optEncargo.Checked = CBool(tabla.Rows(0)("EsEncargo"))
            optLocal.Checked = Not CBool(tabla.Rows(0)("EsEncargo"))
            Select Case _tipo
                Case 1, 2
                    ' For types 1 and 2, idAlmacen is the receiving warehouse. For types 4 and 5,
                    ' idAlmacen is the origin and idAlmacen2 the receiving warehouse.
                    cboAlmacen.SelectedValue = tabla.Rows(0)("idAlmacen").ToString
                    _idArticulo = CInt(tabla.Rows(0)("idArticuloBase"))
                Case 4
                    cboOrigen.SelectedValue = tabla.Rows(0)("idAlmacen").ToString
                    cboAlmacen.SelectedValue = tabla.Rows(0)("idAlmacen2").ToString
                    txtTemperatura.Text = tabla.Rows(0)("Temperatura").ToString
                    _idArticulo = CInt(tabla.Rows(0)("idArticuloFormato"))
                Case 5
                    cboOrigen.SelectedValue = tabla.Rows(0)("idAlmacen").ToString
                    cboAlmacen.SelectedValue = tabla.Rows(0)("idAlmacen2").ToString
                    txtTemperatura.Text = tabla.Rows(0)("Temperatura").ToString
                    _idArticulo = CInt(tabla.Rows(0)("idArticuloFormato"))
                    txtEvento.Text = tabla.Rows(0)("EventoCliente").ToString
                    ' For type 5 the event text is shown but cannot be edited, and saving does not
                    ' send it.
                    txtEvento.ReadOnly = True
            End Select
        End If
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        ' Only the date part of dtFecha is used, with the combo hour and minute and zero seconds;
        ' hour "14" and minute "30" give 14:30:00. CInt throws if either combo holds non-numeric
        ' text.
        Dim d As New DateTime
        Dim fecha As DateTime = dtFecha.Value
        Dim hora As Integer = CInt(cboHora.Text)
        Dim minuto As Integer = CInt(cboMinutos.Text)
        d = New DateTime(fecha.Year, fecha.Month, fecha.Day, hora, minuto, 0)
        Dim precio As Decimal
        Select Case _tipo
            'RECEPCION BAZAR O VAJILLA
            Case 1, 2
                If txtPrecioTotal.IsValid AndAlso txtUnidades.IsValid Then
                    ' A numeric unit price wins. Otherwise the price is total divided by units, so
                    ' a total of 30 over 12 units gives 2.5. If neither can be worked out, the
                    ' price is 0.
                    If IsNumeric(txtPrecioUnidad.Text) Then
                        precio = CDec(txtPrecioUnidad.Text)
                    Else
                        If IsNumeric(txtPrecioTotal.Text) AndAlso IsNumeric(txtUnidades.Text) AndAlso CInt(txtUnidades.Text) <> 0 Then
                            precio = CDec(txtPrecioTotal.Text) / CInt(txtUnidades.Text)
                        Else
                            precio = 0
                        End If
                    End If
                    ' This overload takes the supplier in sixth place, then the unit price and the
                    ' total.
                    db.UpdatePedido(_idArticulo, CInt(txtPedido.Text), CInt(txtUnidades.Text), CInt(cboFormatos.SelectedValue), CInt(cboAlmacen.SelectedValue), CInt(cboProveedor.SelectedValue), d, txtObservaciones.Text, precio, CDec(txtPrecioTotal.Text))
                    MessageBox.Show("El pedido ha sido recibido correctamente", "Pedido recibido", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                Else
                    MessageBox.Show("Rellene los campos obligatorios", "Campos obligatorios", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Case 4 'LO RECIBE PREELABORADOS
                If txtUnidades.IsValid Then
                    ' This overload takes the origin warehouse in sixth place, then expiry, lot,
                    ' optLocal and type code 4. No price is sent.
                    db.UpdatePedido(_idArticulo, CInt(txtPedido.Text), CInt(txtUnidades.Text), CInt(cboFormatos.SelectedValue), CInt(cboAlmacen.SelectedValue), CInt(cboOrigen.SelectedValue), _
                                    d, txtObservaciones.Text, dtCaducidad.Value, txtLote.Text, optLocal.Checked, 4)
                    MessageBox.Show("El pedido ha sido recibido correctamente", "Pedido recibido", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                Else
                    MessageBox.Show("Rellene los campos obligatorios", "Campos obligatorios", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Case 5 'PREPARADOS
                If txtUnidades.IsValid Then
                    ' Same call as type 4 but with type code 5.
                    db.UpdatePedido(_idArticulo, CInt(txtPedido.Text), CInt(txtUnidades.Text), CInt(cboFormatos.SelectedValue), CInt(cboAlmacen.SelectedValue), CInt(cboOrigen.SelectedValue), _
                                    d, txtObservaciones.Text, dtCaducidad.Value, txtLote.Text, optLocal.Checked, 5)
                    MessageBox.Show("El pedido ha sido recibido correctamente", "Pedido recibido", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                Else
                    ' On failed validation the form stays open with its values, so the user can
                    ' correct them and save again.
                    MessageBox.Show("Rellene los campos obligatorios", "Campos obligatorios", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
        End Select
    End Sub
End Class
