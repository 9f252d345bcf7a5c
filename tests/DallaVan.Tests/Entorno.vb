Imports MySql.Data.MySqlClient
Imports DallaVan

''' <summary>
''' Test terminal on the test database (loaded from DallaVan/db/schema.sql): a company with
''' one restaurant, warehouse, zone and the terminal TEST-TPV registered, as the program's own
''' screens would leave them. Prepara is idempotent; every test calls it first.
''' </summary>
Public Module Entorno
    Public Const Serial As String = "TEST-TPV"

    Public Sub Prepara(Optional ByVal idUsuario As Integer = 9999)
        If db Is Nothing Then db = New clsDB()
        hddserial = Serial
        If Valor("SELECT COUNT(*) FROM tpv_tpvs WHERE hddserial = ?p0", Serial) = 0 Then
            Dim empresa As Integer = Inserta("INSERT INTO tpv_empresa (Nombre, CIF, AdminPass, ImpuestosIncluidos) VALUES ('Empresa Test', 'B00000000', 'admin', 1)")
            Dim restaurante As Integer = Inserta("INSERT INTO tpv_restaurante (id_empresa, Nombre, Direccion, CIF) VALUES (?p0, 'Restaurante Test', 'Calle Mayor 1', 'B11111111')", empresa)
            Dim almacen As Integer = Inserta("INSERT INTO tpv_almacenes (id_restaurante, Nombre) VALUES (?p0, 'Almacén Test')", restaurante)
            Dim tpv As Integer = Inserta("INSERT INTO tpv_tpvs (id_empresa, idRestaurante, idAlmacen, hddserial, NombreTPV, Impresora) VALUES (?p0, ?p1, ?p2, ?p3, 'TPV Test', 'PDF')", empresa, restaurante, almacen, Serial)
            Dim zona As Integer = Inserta("INSERT INTO tpv_zonas (id_restaurante, Nombre, idTarifa) VALUES (?p0, 'Sala', 1)", restaurante)
            Inserta("INSERT INTO tpv_zonas_tpvs (idZona, idTPV) VALUES (?p0, ?p1)", zona, tpv)
            Inserta("INSERT INTO tpv_impuestos (NombreImpuesto, Porcentaje, idEmpresa) VALUES ('IVA', 10, ?p0)", empresa)
            Inserta("INSERT INTO tpv_formaspago_empresa (idFormaPago, idEmpresa, Activa) SELECT id, ?p0, 1 FROM tpv_formaspago WHERE id <= 6", empresa)
        End If
        CargaConfiguracion()
        UsuarioLogueado = New Usuario(idUsuario)
    End Sub

    ''' <summary>
    ''' Runs a statement on the test database with ?p0, ?p1… parameters; returns the inserted id.
    ''' </summary>
    Public Function Inserta(ByVal sql As String, ParamArray valores() As Object) As Integer
        Using cn As New MySqlConnection(Configuration.ConfigurationManager.ConnectionStrings("default").ToString())
            cn.Open()
            Dim cmd As New MySqlCommand(sql, cn)
            For i As Integer = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("?p" & i, valores(i))
            Next
            cmd.ExecuteNonQuery()
            Return CInt(cmd.LastInsertedId)
        End Using
    End Function

    ''' <summary>
    ''' First column of the first row of a query (0 when there is none or it is NULL).
    ''' </summary>
    Public Function Valor(ByVal sql As String, ParamArray valores() As Object) As Object
        Using cn As New MySqlConnection(Configuration.ConfigurationManager.ConnectionStrings("default").ToString())
            cn.Open()
            Dim cmd As New MySqlCommand(sql, cn)
            For i As Integer = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("?p" & i, valores(i))
            Next
            Dim r As Object = cmd.ExecuteScalar()
            Return If(r Is Nothing OrElse IsDBNull(r), 0, r)
        End Using
    End Function
End Module

''' <summary>
''' Answers the modal windows (message boxes and screens opened with NewForm) that a handler
''' opens while a test runs it: each queued action gets the next modal window that appears. The
''' action runs from the window's message queue, so it may open further modal windows. A window
''' left open with nothing queued for it is closed after 10 s and counts as a failure; Termina
''' reports failures and actions that found no window.
''' </summary>
Public Class Modal
    Private ReadOnly pendientes As New Queue(Of Action(Of Form))
    Private ReadOnly atendidos As New List(Of Form)
    Private WithEvents reloj As New Timer With {.Interval = 100}
    Private espera As Integer = 0
    Private fallo As Exception
    ''' <summary>
    ''' Names (message boxes: titles) of the windows answered, in order.
    ''' </summary>
    Public ReadOnly Vistos As New List(Of String)

    Private Shared actual As Modal

    Public Sub New(ParamArray acciones() As Action(Of Form))
        ' Only the newest one answers: one left behind by a failed test must not take these windows.
        If actual IsNot Nothing Then actual.reloj.Stop()
        actual = Me
        For Each a As Action(Of Form) In acciones
            pendientes.Enqueue(a)
        Next
        reloj.Start()
    End Sub

    Public Shared ReadOnly Aceptar As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.OK
    Public Shared ReadOnly Si As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Yes
    Public Shared ReadOnly No As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.No
    Public Shared ReadOnly Cerrar As Action(Of Form) = Sub(f) f.Close()

    Private Sub reloj_Tick(sender As Object, e As EventArgs) Handles reloj.Tick
        ' A window closed since may open again (file dialogs are reused) and is answered anew.
        atendidos.RemoveAll(Function(x) Not x.Visible)
        Dim f As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso Not atendidos.Contains(x))
        If f Is Nothing Then
            ' Nothing left to answer and no window open for 3 s: the handler has finished.
            espera = If(pendientes.Count = 0, espera + 1, 0)
            If espera > 30 Then reloj.Stop()
            Return
        End If
        If pendientes.Count = 0 Then
            espera += 1
            If espera < 100 Then Return
            atendidos.Add(f)
            If fallo Is Nothing Then fallo = New Exception("Ventana sin respuesta: " & f.Name & " " & f.Text)
            f.Close()
            Return
        End If
        atendidos.Add(f)
        Vistos.Add(If(f.Name <> "", f.Name, f.Text))
        Dim accion As Action(Of Form) = pendientes.Dequeue()
        f.BeginInvoke(New MethodInvoker(
            Sub()
                Try
                    accion(f)
                Catch ex As Exception
                    If fallo Is Nothing Then fallo = ex
                    f.Close()
                End Try
            End Sub))
    End Sub

    ''' <summary>
    ''' Stops answering; throws the first failure, or when queued actions found no window.
    ''' </summary>
    Public Sub Termina()
        reloj.Stop()
        If fallo IsNot Nothing Then Throw New Exception("Fallo en una ventana modal", fallo)
        If pendientes.Count > 0 Then Throw New Exception(pendientes.Count & " ventanas esperadas no se abrieron; vistas: " & String.Join(", ", Vistos))
    End Sub

    ''' <summary>
    ''' The control named Nombre anywhere inside the form.
    ''' </summary>
    Public Shared Function Control(Of T As Control)(ByVal f As Form, ByVal Nombre As String) As T
        Return CType(f.Controls.Find(Nombre, True)(0), T)
    End Function
End Class
