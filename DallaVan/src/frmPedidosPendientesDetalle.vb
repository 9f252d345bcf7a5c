''' <summary>
''' Shows one pending order in a form whose layout depends on the article type passed in, and lets
''' the user save, print, email or mark it as sent. The constructor runs SetForm, LoadCombos and
''' LoadValues in that order, and they leave _tipo and _idArticulo for the later handlers. GetHTML
''' builds one page from the current control contents, and that page is used both for the print
''' preview in wb and as the email body. A successful send and the btEnviado button both store state
''' 1 for the order, which LoadValues reads back as "already sent".
''' </summary>
Public Class frmPedidosPendientesDetalle


#Region "Declaraciones"

    ''' <summary>
    ''' Set in LoadValues from idArticuloBase for types 1 and 2 or idArticuloFormato for 4 and 5,
    ''' and stays 0 otherwise. GetHTML uses it to look up the kit ingredients.
    ''' </summary>
    Dim _idArticulo As Integer
    ''' <summary>
    ''' Fixed by the constructor before anything else runs. SetForm, LoadValues, the save handler
    ''' and GetHTML all branch on it.
    ''' </summary>
    Dim _tipo As Integer = 0

#End Region

    ''' <summary>
    ''' The order matters: SetForm needs _tipo, and LoadCombos must bind the combo data sources
    ''' before LoadValues assigns SelectedValue to them.
    ''' </summary>
    Public Sub New(ByVal idPedido As Integer, ByVal tipoArticulo As Integer)
        InitializeComponent()
        _tipo = tipoArticulo
        SetForm()
        LoadCombos()
        LoadValues(idPedido)
    End Sub

    Private Sub SetForm()
        ' Any value other than 1, 2, 4 or 5 matches no case, so the controls keep the visibility
        ' set in the designer.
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
                cboProveedor.Visible = True
                lbProveedor.Visible = True

            Case 4
                lbTemperatura.Visible = True
                lbEvento.Visible = False
                txtTemperatura.Visible = True
                txtEvento.Visible = False
                optEncargo.Visible = True
                optLocal.Visible = True
                lbOrigen.Visible = True
                cboOrigen.Visible = True
                cboProveedor.Visible = False
                lbProveedor.Visible = False

                ' These fixed values only last until LoadValues runs, because it sets both options
                ' from the stored EsEncargo flag. Type 4 therefore shows the stored choice, but
                ' the user can't change it.
                optLocal.Checked = True
                optEncargo.Checked = False
                optLocal.Enabled = False
                optEncargo.Enabled = False

            Case 5
                lbTemperatura.Visible = True
                lbEvento.Visible = True
                txtTemperatura.Visible = True
                txtEvento.Visible = True
                optEncargo.Visible = True
                optLocal.Visible = True
                lbOrigen.Visible = True
                cboOrigen.Visible = True
                cboProveedor.Visible = False
                lbProveedor.Visible = False

                ' The user can toggle the option here, but btnGuardar_Click does not send it. The
                ' choice only changes the printed or mailed text.
                optLocal.Enabled = True
                optEncargo.Enabled = True
        End Select
    End Sub

    Private Sub LoadCombos()
        'Almacen destino
        Dim dt As DataTable = db.GetMisAlmacenes()
        cboAlmacen.DataSource = dt
        cboAlmacen.DisplayMember = "Almacen"
        cboAlmacen.ValueMember = "id"

        'Almacen origen
        Dim dtOrigen As DataTable = db.GetMisAlmacenes()
        cboOrigen.DataSource = dtOrigen
        cboOrigen.DisplayMember = "Almacen"
        cboOrigen.ValueMember = "id"

        Dim dt2 As DataTable = db.GetFormatos()
        cboFormatos.DataSource = dt2
        cboFormatos.DisplayMember = "Formato"
        cboFormatos.ValueMember = "id"

        Dim dt3 As DataTable = db.GetProveedores()
        cboProveedor.DataSource = dt3
        cboProveedor.DisplayMember = "Nombre"
        cboProveedor.ValueMember = "id"
    End Sub

    ''' <summary>
    ''' Fields are filled only when exactly one row comes back. With zero or several rows the form
    ''' stays empty and _idArticulo stays 0.
    ''' </summary>
    Private Sub LoadValues(ByVal idPedido As Integer)
        Dim dt As DataTable = db.GetPedido(idPedido)
        If dt.Rows.Count = 1 Then
            ' State 1 is the same value that SendMail and btEnviado_Click store, so a reopened
            ' order that was already sent shows the button locked.
            If CType(dt.Rows(0)("Estado"), Integer) = 1 Then
                btEnviado.Enabled = False
                btEnviado.Text = "Enviado"
            End If
            txtPedido.Text = dt.Rows(0)("id").ToString
            txtArticulo.Text = dt.Rows(0)("Articulo").ToString
            txtFamilia.Text = dt.Rows(0)("Familia").ToString
            txtUnidades.Text = dt.Rows(0)("Unidades").ToString
            txtObservaciones.Text = dt.Rows(0)("Observaciones").ToString
            cboFormatos.SelectedValue = dt.Rows(0)("idFormato").ToString
            cboProveedor.SelectedValue = dt.Rows(0)("Proveedor").ToString

            ' The hour and minute are split into two combos and padded to two digits. For example,
            ' 9:05 gives "09" and "05", which btnGuardar_Click later parses back into the time.
            dtFecha.Value = dt.Rows(0)("FechaEvento").ToString
            cboHora.Text = dtFecha.Value.Hour.ToString.PadLeft(2, "0")
            cboMinutos.Text = dtFecha.Value.Minute.ToString.PadLeft(2, "0")

            ' The two options always show opposite values of the one stored flag.
            optEncargo.Checked = dt.Rows(0)("EsEncargo")
            optLocal.Checked = Not CBool(dt.Rows(0)("EsEncargo"))


            ' Types 1 and 2 keep a single store in idAlmacen, shown as the destination. Types 4
            ' and 5 use idAlmacen as the origin and idAlmacen2 as the destination, and the save
            ' handler writes them back the same way.
            Select Case _tipo
                Case 1, 2
                    cboAlmacen.SelectedValue = dt.Rows(0)("idAlmacen").ToString
                    _idArticulo = dt.Rows(0)("idArticuloBase")
                Case 4
                    cboOrigen.SelectedValue = dt.Rows(0)("idAlmacen").ToString
                    cboAlmacen.SelectedValue = dt.Rows(0)("idAlmacen2").ToString
                    txtTemperatura.Text = dt.Rows(0)("Temperatura").ToString
                    _idArticulo = dt.Rows(0)("idArticuloFormato")
                Case 5
                    cboOrigen.SelectedValue = dt.Rows(0)("idAlmacen").ToString
                    cboAlmacen.SelectedValue = dt.Rows(0)("idAlmacen2").ToString
                    txtTemperatura.Text = dt.Rows(0)("Temperatura").ToString
                    _idArticulo = dt.Rows(0)("idArticuloFormato")

                    txtEvento.Text = dt.Rows(0)("EventoCliente").ToString
                    ' The event text is loaded for display only and cannot be edited.
                    txtEvento.ReadOnly = True
            End Select
        End If
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGuardar.Click
        Dim fecha As DateTime = Nothing
        With dtFecha.Value
            ' Takes the date part from the picker and the time from the two combo texts, with
            ' seconds set to 0. For example, "09" and "05" give 09:05:00 on the chosen day.
            fecha = New DateTime(.Year, .Month, .Day, CType(cboHora.Text, Integer), CType(cboMinutos.Text, Integer), 0)
        End With
        ' Only the units field is checked before saving, even though units are not among the saved
        ' values.
        If txtUnidades.IsValid Then
            ' The store kept in idAlmacen (the destination for types 1 and 2, the origin for 4 and
            ' 5), supplier, date and notes are sent, and for 4 and 5 the destination (idAlmacen2).
            ' Units, format or event are not saved here.
            db.UpdatePedido(CInt(txtPedido.Text), _
                            CType(If(_tipo >= 4, cboOrigen, cboAlmacen).SelectedValue, Integer), _
                            CType(cboProveedor.SelectedValue, Integer), _
                            fecha, _
                            txtObservaciones.Text)
            ' The destination for types 4 and 5 goes in a second call, after the main update has
            ' stored the origin.
            If _tipo >= 4 Then db.UpdatePedidoDestino(CInt(txtPedido.Text), CType(cboAlmacen.SelectedValue, Integer))
            MessageBox.Show("El pedido ha sido actualizado", "Pedido actualizado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Rellene los campos obligatorios", "Campos obligatorios", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnImprimir.Click
        PrintPedido(GetHTML())
    End Sub

    ''' <summary>
    ''' Built from what the controls show now, not from the database, so edits that have not been
    ''' saved appear in the print or email.
    ''' </summary>
    Public Function GetHTML() As String
        Dim HTML As String = String.Empty
        'Iniciamos la tabla
        HTML = "<!DOCTYPE HTML>"
        HTML += "<html>"
        HTML += "<head>"
        HTML += "<meta charset=""utf-8"">"
        HTML += "<title>Tabla</title>"
        HTML += "<style type=""text/css"">"
        HTML += "body, html  { height: 100%; font-family: sans-serif; font-size:10px; }"
        HTML += "html, body, table, tr, td { margin: 0; padding: 0; border: 0; outline: 0; font-size: 100%; vertical-align: baseline; }"
        HTML += "table { border-spacing: 0; border-collapse: collapse; color:#323232; border-left:#323232 1px solid; min-width:100%; width:100%; }"
        HTML += "thead { background:#DADADA; font-weight:bold; }"
        HTML += "tbody { background:#FFFFFF; }"
        HTML += "table td { padding:3px; border-bottom: 1px solid #323232; border-right: 1px solid #323232; }"
        HTML += "table th { padding:3px; border-bottom: 2px solid #323232; border-right: 2px solid #323232; }"
        HTML += "</style>"
        HTML += "</head>"
        HTML += "<body>"

        HTML += "<h2>Pedido nº " + txtPedido.Text + "</h2>"

        ' The time comes from the combo texts, not from the picker value.
        HTML += "<h3>Fecha de entrega prevista: " + dtFecha.Value.ToString("dd-MM-yyyy") + " " + cboHora.Text + ":" + cboMinutos.Text + "</h3>"

        ' The client or event heading appears only when the field has text, which in practice
        ' means type 5.
        If txtEvento.TextLength > 0 Then
            HTML += "<h3>Cliente / Evento: " + txtEvento.Text + "</h3>"
        End If

        HTML += "<hr>"


        HTML += "<p><strong>Artículo:</strong> " + txtArticulo.Text + "</p>"

        HTML += "<p><strong>Unidades:</strong> " + txtUnidades.Text + " " + cboFormatos.Text + "</p>"

        ' Types 4 and 5 produce the same lines, and types 1 and 2 add the supplier. Any other type
        ' prints no store section at all.
        If _tipo = 1 OrElse _tipo = 2 Then
            HTML += "<p><strong>Proveedor:</strong> " + cboProveedor.Text + "</p>"
            HTML += "<p><strong>Almacén de destino:</strong> " + cboAlmacen.Text + "</p>"
        ElseIf _tipo = 4 Then
            HTML += "<p><strong>Almacén de origen:</strong> " + cboOrigen.Text + "</p>"
            HTML += "<p><strong>Almacén de destino:</strong> " + cboAlmacen.Text + "</p>"
            If txtTemperatura.TextLength > 0 Then
                HTML += "<p><strong>Temperatura óptima de conservación:</strong> " + txtTemperatura.Text + "</p>"
            End If
            If optLocal.Checked Then
                HTML += "<p>Producto para <strong>CONSUMO EN LOCAL</strong> "
            Else
                HTML += "<p>Producto para <strong>ENCARGO</strong> "
            End If
        ElseIf _tipo = 5 Then
            HTML += "<p><strong>Almacén de origen:</strong> " + cboOrigen.Text + "</p>"
            HTML += "<p><strong>Almacén de destino:</strong> " + cboAlmacen.Text + "</p>"
            If txtTemperatura.TextLength > 0 Then
                HTML += "<p><strong>Temperatura óptima de conservación:</strong> " + txtTemperatura.Text + "</p>"
            End If
            If optLocal.Checked Then
                HTML += "<p>Producto para <strong>CONSUMO EN LOCAL</strong> "
            Else
                HTML += "<p>Producto para <strong>ENCARGO</strong> "
            End If
        End If


        If txtObservaciones.TextLength > 0 Then
            HTML += "<hr>"

            HTML += "<p><strong>Observaciones:</strong></p>"

            HTML += "<p>" + txtObservaciones.Text + "</p>"
        End If

        HTML += "<hr>"

        ' If the article has no ingredient rows, both the heading and the list tags are left out.
        Dim dtKit As DataTable = db.GetIngredientesKitConDetalle(_idArticulo)

        If dtKit.Rows.Count > 0 Then
            HTML += "<h3>Ingredientes:</h3>"
            HTML += "<ul>"
        End If

        Dim dr As DataRow
        For Each dr In dtKit.Rows
            ' If the row has no Unidades, or its Unidades equals the order's units, Cantidad is
            ' printed as it is. Otherwise it is multiplied by the order's units. For example, with
            ' Cantidad 2 and 5 units ordered, a row with Unidades 5 prints 2, and a row with
            ' Unidades 1 prints 10.
            If IsDBNull(dr.Item("Unidades")) OrElse CType(txtUnidades.Text, Integer) = CType(dr("Unidades"), Integer) Then
                HTML += "<li>" + dr("Cantidad").ToString + " " + dr("Formato") + " de " + dr("Ingrediente").ToString + "</li>"
            Else
                HTML += "<li>" + (CType(dr("Cantidad"), Integer) * CType(txtUnidades.Text, Integer)).ToString + " " + dr("Formato") + " de " + dr("Ingrediente").ToString + "</li>"
            End If
        Next

        If dtKit.Rows.Count > 0 Then
            HTML += "</ul>"
        End If

        HTML += "</body>"
        HTML += "</html>"

        Return HTML
    End Function


#Region "Impresion"

    ''' <summary>
    ''' Setting DocumentText only starts loading the page; the preview opens later in
    ''' wb_DocumentCompleted.
    ''' </summary>
    Public Sub PrintPedido(ByVal HTML As String)
        ' Creamos la tabla y la imprimimos
        wb.DocumentText = HTML
    End Sub

    ''' <summary>
    ''' Runs whenever wb finishes a document, so each print click opens a new preview once its page
    ''' has loaded.
    ''' </summary>
    Private Sub wb_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted
        wb.ShowPrintPreviewDialog()
    End Sub

#End Region

#Region "Envio"

    Private Sub btnEnviar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEnviar.Click
        ' The email body is the same page that the print button previews.
        SendMail(GetHTML())
    End Sub

    ''' <summary>
    ''' The SMTP server, credentials, sender and display name come from appSettings. Nothing is sent
    ''' unless the email field passes its check.
    ''' </summary>
    Private Sub SendMail(ByVal HTML As String)
        If txtEmail.IsValid() Then
            Dim s As Specialized.NameValueCollection = Configuration.ConfigurationManager.AppSettings
            Dim jser As clsMailer = New clsMailer(s("SmtpServidor"), s("SmtpUsuario"), s("SmtpPassword"))
            If jser.SendMail(s("SmtpRemitente"), _
                             txtEmail.Text, _
                             "Pedido", _
                             HTML, _
                             s("SmtpNombre"), _
                             True, _
                             "") Then
                MessageBox.Show("Mensaje enviado", "Mensaje enviado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The order is marked as sent only after the mailer reports success, so a failed
                ' send leaves it pending.
                db.UpdatePedido(CInt(txtPedido.Text), 1)
                btEnviado.Enabled = False
                btEnviado.Text = "Enviado"
            Else
                MessageBox.Show("Se ha producido un error en el envío de correo", "Mensaje no enviado", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Introduzca una dirección de correo electrónico válida", "Falta dirección", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub btEnviado_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btEnviado.Click
        ' Marks the order as sent without sending any email. The button is then locked, as it is
        ' after a successful send.
        db.UpdatePedido(CInt(txtPedido.Text), 1)
        btEnviado.Enabled = False
        btEnviado.Text = "Enviado"
    End Sub

#End Region


End Class
