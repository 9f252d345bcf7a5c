''' <summary>
''' Floor plan of a zone: one Mesa (Mesa) per row of GetDetallePlano. In TPV mode a click on a
''' table raises ClickEnMesa, or ends the pending mode (MesaDisponible, Traspaso, Unir, Dividir).
''' Events are raised once the click is over, because every handler reloads the plan.
''' </summary>
Public Class PanelContenedor
    Inherits Panel

    Public Event ClickEnMesa(ByVal guid As String, ByVal Numero As Integer, ByVal Comensales As Integer, ByVal Estado As Global.Mesa.Mesa.EstadoMesa)
    Public Event MesaMarcadaComoDisponible(ByVal Mesa As String)
    Public Event MesaTraspasada(ByVal origen As String, ByVal destino As String, ByVal estado As Integer)
    Public Event SaveAndReload()
    Public Event AforoModificado()

    Private Enum Modo
        Ninguno
        Disponible
        Traspaso
        Unir
        Dividir
    End Enum

    Private _modo As Modo = Modo.Ninguno
    ''' <summary>
    ''' First table picked by Traspaso or Unir.
    ''' </summary>
    Private _origen As Global.Mesa.Mesa = Nothing
    Private _bloqueado As Boolean = False
    Private _modoTPV As Boolean = False
    Private _cargando As Boolean = False

    ''' <summary>
    ''' Diner capacity of the plan.
    ''' </summary>
    Public Property Aforo As Integer

    ''' <summary>
    ''' Diners of the tables on the plan; walls and stools have none.
    ''' </summary>
    Public ReadOnly Property Comensales As Integer
        Get
            Return Me.Controls.OfType(Of Global.Mesa.Mesa).Sum(Function(m) m.Comensales)
        End Get
    End Property

    ''' <summary>
    ''' forma: -1 table, 1 round wall, 2 square wall, 3 stool. Seleccion needs nothing of its own:
    ''' the picker only handles ClickEnMesa.
    ''' </summary>
    Public Sub LoadPlano(ByVal Plano As DataTable, Optional ByVal Seleccion As Boolean = False, Optional ByVal Bloqueado As Boolean = False, Optional ByVal ModoTPV As Boolean = False)
        _cargando = True
        Do While Me.Controls.Count > 0
            Me.Controls(0).Dispose()
        Loop
        _cargando = False
        _modo = Modo.Ninguno
        _origen = Nothing
        _bloqueado = Bloqueado
        _modoTPV = ModoTPV

        For Each dr As DataRow In Plano.Rows
            Dim tipo As Global.Mesa.Mesa.TipoElemento = Global.Mesa.Mesa.TipoElemento.Mesa
            Dim forma As Global.Mesa.Mesa.FormaElemento = Global.Mesa.Mesa.FormaElemento.Redonda
            Select Case CInt(dr("forma"))
                Case 1 : tipo = Global.Mesa.Mesa.TipoElemento.Muro
                Case 2 : tipo = Global.Mesa.Mesa.TipoElemento.Muro : forma = Global.Mesa.Mesa.FormaElemento.Cuadrada
                Case 3 : tipo = Global.Mesa.Mesa.TipoElemento.Taburete
            End Select
            Dim m As New Global.Mesa.Mesa(CInt(dr("numero")), CInt(dr("comensales")), Color.FromArgb(CInt(dr("color"))), forma, tipo,
                                          Color.FromArgb(CInt(dr("colorFondo"))), CInt(dr("izquierda")), CInt(dr("arriba")), CInt(dr("ancho")),
                                          CInt(dr("alto")), CInt(dr("id")), CInt(dr("pnlAncho")), CInt(dr("pnlAlto")))
            m.GUID = dr("GUID").ToString
            m.Estado = CInt(dr("Estado"))
            Agregar(m)
        Next
    End Sub

    Public Sub AddMesa(ByVal Comensales As Integer)
        Colocar(New Global.Mesa.Mesa(SiguienteNumero(), Comensales, Color.White, Global.Mesa.Mesa.FormaElemento.Redonda, Global.Mesa.Mesa.TipoElemento.Mesa))
        RaiseEvent AforoModificado()
    End Sub

    Public Sub AddMuro()
        Colocar(New Global.Mesa.Mesa(0, 0, Color.Gray, Global.Mesa.Mesa.FormaElemento.Cuadrada, Global.Mesa.Mesa.TipoElemento.Muro))
    End Sub

    Public Sub AddTaburete()
        Colocar(New Global.Mesa.Mesa(0, 0, Color.White, Global.Mesa.Mesa.FormaElemento.Redonda, Global.Mesa.Mesa.TipoElemento.Taburete))
    End Sub

    Public Sub MesaDisponible()
        _modo = Modo.Disponible
    End Sub

    Public Sub Traspaso()
        _modo = Modo.Traspaso
        _origen = Nothing
    End Sub

    Public Sub Unir()
        _modo = Modo.Unir
        _origen = Nothing
    End Sub

    Public Sub Dividir()
        _modo = Modo.Dividir
    End Sub

    Private Function SiguienteNumero() As Integer
        Return Me.Controls.OfType(Of Global.Mesa.Mesa).Select(Function(m) m.Numero).DefaultIfEmpty(0).Max() + 1
    End Function

    Private Sub Agregar(ByVal m As Global.Mesa.Mesa)
        m.Bloqueado = _bloqueado
        AddHandler m.MesaClick, AddressOf Mesa_MesaClick
        AddHandler m.ComensalesModificados, AddressOf Mesa_ComensalesModificados
        Me.Controls.Add(m)
    End Sub

    ''' <summary>
    ''' Adds m at the first spot, row by row, where it overlaps nothing (top left when the plan is full).
    ''' </summary>
    Private Sub Colocar(ByVal m As Global.Mesa.Mesa)
        For y As Integer = 0 To Math.Max(0, Me.Height - m.Height) Step 10
            For x As Integer = 0 To Math.Max(0, Me.Width - m.Width) Step 10
                Dim r As New Rectangle(x, y, m.Width, m.Height)
                If Not Me.Controls.Cast(Of Control).Any(Function(c) c.Bounds.IntersectsWith(r)) Then
                    m.Location = r.Location
                    Agregar(m)
                    Exit Sub
                End If
            Next
        Next
        m.Location = Point.Empty
        Agregar(m)
    End Sub

    Private Sub Mesa_ComensalesModificados(ByVal sender As Global.Mesa.Mesa)
        RaiseEvent AforoModificado()
    End Sub

    Private Sub PanelContenedor_ControlRemoved(ByVal sender As Object, ByVal e As ControlEventArgs) Handles Me.ControlRemoved
        If Not _cargando Then RaiseEvent AforoModificado()
    End Sub

    ''' <summary>
    ''' A click on an empty area cancels the pending mode.
    ''' </summary>
    Private Sub PanelContenedor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Click
        _modo = Modo.Ninguno
        _origen = Nothing
    End Sub

    Private Sub Mesa_MesaClick(ByVal sender As Global.Mesa.Mesa)
        If _modoTPV AndAlso sender.Tipo = Global.Mesa.Mesa.TipoElemento.Mesa Then Me.BeginInvoke(New Action(Of Global.Mesa.Mesa)(AddressOf ClickTrasMouseUp), sender)
    End Sub

    Private Sub ClickTrasMouseUp(ByVal m As Global.Mesa.Mesa)
        If m.IsDisposed OrElse m.Parent IsNot Me Then Exit Sub
        ' Free (0) or finished (3) tables can receive a transfer or be merged into another.
        Dim libre As Boolean = (m.Estado = Global.Mesa.Mesa.EstadoMesa.Libre OrElse m.Estado = Global.Mesa.Mesa.EstadoMesa.Bloqueada)
        Dim pendiente As Modo = _modo

        Select Case pendiente
            Case Modo.Ninguno
                RaiseEvent ClickEnMesa(m.GUID, m.Numero, m.Comensales, m.Estado)

            Case Modo.Disponible
                _modo = Modo.Ninguno
                If m.Estado <> Global.Mesa.Mesa.EstadoMesa.Libre Then RaiseEvent MesaMarcadaComoDisponible(m.GUID)

            Case Modo.Traspaso, Modo.Unir
                If _origen Is Nothing Then
                    If pendiente = Modo.Traspaso AndAlso libre Then Exit Sub
                    _origen = m
                    Exit Sub
                End If
                If m Is _origen OrElse Not libre Then Exit Sub
                Dim origen As Global.Mesa.Mesa = _origen
                _modo = Modo.Ninguno
                _origen = Nothing

                If pendiente = Modo.Traspaso Then
                    ' The handler only moves the tickets in the database, so the plan shows the
                    ' new states itself.
                    Dim estado As Integer = CInt(origen.Estado)
                    m.Estado = origen.Estado
                    origen.Estado = Global.Mesa.Mesa.EstadoMesa.Libre
                    RaiseEvent MesaTraspasada(origen.GUID, m.GUID, estado)
                Else
                    ' The first table takes the diners and the area of both.
                    Dim r As Rectangle = Rectangle.Union(origen.Bounds, m.Bounds)
                    origen.Comensales += m.Comensales
                    Me.Controls.Remove(m)
                    m.Dispose()
                    origen.Bounds = r
                    RaiseEvent SaveAndReload()
                End If

            Case Modo.Dividir
                If m.Comensales < 2 Then Exit Sub
                _modo = Modo.Ninguno
                ' The table keeps GUID, number and state with half the diners and half the width;
                ' a new free table with the rest goes beside it.
                Dim ancho As Integer = Math.Max(40, m.Width \ 2)
                Dim resto As Integer = m.Comensales - m.Comensales \ 2
                m.Comensales \= 2
                m.Width = ancho
                Dim nueva As New Global.Mesa.Mesa(SiguienteNumero(), resto, m.Color, m.Forma, Global.Mesa.Mesa.TipoElemento.Mesa, m.BackColor, m.Right, m.Top, ancho, m.Height)
                Agregar(nueva)
                RaiseEvent AforoModificado()
                RaiseEvent SaveAndReload()
        End Select
    End Sub

End Class
