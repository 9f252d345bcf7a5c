''' <summary>
''' A form that collects a client's billing data for a ticket and saves it as an invoice, together
''' with the current restaurant's name, CIF and address. The constructor fills the client text boxes
''' and then copies the restaurant data into private fields. The generate button re-checks those
''' fields and validates the text boxes. It then updates the invoice if one already exists, or
''' inserts a new one, and stores the resulting id in Tag before closing.
''' </summary>
Public Class frmFactura

    Private _idTicket As Integer
    Private _cif_restaurante As String = String.Empty
    Private _nombre_restaurante As String = String.Empty
    Private _direccion_restaurante As String = String.Empty

    Private c As Cliente = Nothing

    ''' <summary>
    ''' Above zero, the generate handler updates this invoice; otherwise it is replaced by the id
    ''' returned by InsertFactura.
    ''' </summary>
    Private _idFactura As Integer = 0

    Public Sub New(ByVal idTicket As Integer, ByVal idCliente As Integer, ByVal idFactura As Integer)

        InitializeComponent()

        _idTicket = idTicket
        _idFactura = idFactura

        LoadCliente(idCliente)
        LoadProveedor()

    End Sub

    Private Sub LoadCliente(ByVal idCliente As Integer)

        c = New Cliente(idCliente)
        txtCIF.Text = c.DNI
        txtDireccion.Text = c.Direccion
        txtCliente.Text = c.Nombre

    End Sub

    Private Sub LoadProveedor()
        Dim t As DataTable
        t = DB.GetRestaurante(DB.GetRestauranteActual)
        If t.Rows.Count = 1 Then
            _nombre_restaurante = t.Rows(0).Item("Nombre").ToString
            _cif_restaurante = t.Rows(0).Item("CIF").ToString
            ' Index 4 is vbCrLf, so the result is Direccion, a line break, CodigoPostal and
            ' Poblacion joined by a space, a line break, then Provincia. With all four empty it
            ' still holds two line breaks, which is why the check trims it.
            _direccion_restaurante = String.Format("{0}{4}{1} {2}{4}{3}", _
                        t.Rows(0).Item("Direccion"), _
                        t.Rows(0).Item("CodigoPostal"), _
                        t.Rows(0).Item("Poblacion"), _
                        t.Rows(0).Item("Provincia"), vbCrLf)


            ' The result is ignored here, so the warning only appears on load. If the row count is
            ' not 1, the fields stay empty and the warning waits for the button.
            FaltanDatosRestaurante()

        Else
            ' MUY RARO, TIENE QUE HABER UNO

        End If


    End Sub

    ''' <summary>
    ''' Warns and answers True when the restaurant lacks its CIF, address or name.
    ''' </summary>
    Private Function FaltanDatosRestaurante() As Boolean
        If String.IsNullOrEmpty(_cif_restaurante) OrElse _
            String.IsNullOrEmpty(_direccion_restaurante.Trim) OrElse _
                String.IsNullOrEmpty(_nombre_restaurante) Then

            MessageBox.Show("Antes de poder generar facturas debe rellenar los datos obligatorios del restaurante", "Faltan datos del restaurante", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True

        End If
        Return False
    End Function

    Private Sub btGenerarFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btGenerarFactura.Click

        ' Stops before any database write when the restaurant data is incomplete.
        If FaltanDatosRestaurante() Then Exit Sub

        ' If any box is invalid, nothing is saved and the form stays open.
        If txtCIF.IsValid And txtDireccion.IsValid And txtCliente.IsValid Then

            If _idFactura > 0 Then

                DB.UpdateFactura(_idFactura, _
                                 c.id, dtFecha.Value, txtCliente.Text, txtCIF.Text, txtDireccion.Text, _
                                 _nombre_restaurante, _cif_restaurante, _direccion_restaurante)

            Else

                _idFactura = DB.InsertFactura(_idTicket, c.id, dtFecha.Value, txtCliente.Text, txtCIF.Text, txtDireccion.Text, _
                                              _nombre_restaurante, _cif_restaurante, _direccion_restaurante)
            End If

            Me.Tag = _idFactura

            Me.Close()

        End If
    End Sub

    Private Sub frmFactura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
