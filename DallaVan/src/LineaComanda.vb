' Models one line of an order and loads it into the order and, optionally, into a grid. A line is
' a group header, an article, an ingredient or a menu element, and most members are plain
' properties. Save appends a grid row in one of two column layouts and colours it by the line's
' flags. It then adds group and article lines to comanda.Lineas and attaches each ingredient or
' menu-element line to an already saved parent whose id equals idLineaComanda, so parents must be
' saved before their children.
Imports MySql.Data.Types
Imports MySql.Data.MySqlClient

Public Class LineaComanda


    ''' <summary>
    ''' The values are fixed at 0 to 3, and Save picks its styling and where it stores the line by
    ''' switching on them.
    ''' </summary>
    Public Enum Tipo
        Grupo = 0
        Articulo = 1
        Ingrediente = 2
        ElementoMenu = 3
    End Enum

    ''' <summary>
    ''' No explicit values, so the members number 0 to 7 in declaration order; reordering or
    ''' inserting a member changes the number of every later one.
    ''' </summary>
    Public Enum Formato
        Ninguno
        Unidades
        Centilitros
        Gramos
        AlPeso
        Mililitros
        Kilos
        Litros
    End Enum

    Private _tipo As Tipo = Tipo.Grupo
    Private _id As Integer = 0
    Private _idTicket As Integer = 0
    Private _idArticulo As Integer = 0
    Private _formatoArticulo As Formato = Formato.Ninguno
    Private _nombre As String = String.Empty
    ''' <summary>
    ''' Held as text rather than a number; Save treats the exact value "-1" on ingredient and
    ''' menu-element lines as a signal to blank the price cell.
    ''' </summary>
    Private _unidades As String = String.Empty
    Private _precio As Decimal = 0
    Private _impuesto As Decimal = 0
    Private _servido As Boolean = False
    Private _marchar As Boolean = False
    Private _reclamado As Boolean = False
    Private _grupo As Integer = 0
    Private _esKit As Boolean = False
    Private _esMenu As Boolean = False
    Private _esSeparador As Boolean = False
    Private _nombreGrupo As String = String.Empty

    ''' <summary>
    ''' Used only for ingredient and menu-element lines: Save matches it against the id of lines
    ''' already in comanda.Lineas to find the parent that receives this line.
    ''' </summary>
    Private _idLineaComanda As Integer = 0
    Private _idGrupoMenu As Integer = 0
    Private _idArticuloMenu As Integer = 0
    Private _destinoImpresion As String = String.Empty
    Private _nota As String = String.Empty

    Private _impuestos As Dictionary(Of String, Decimal) = Nothing
    Private _porcentajeImpuesto As Decimal = 0
    Private _nombreImpuesto As String = String.Empty

    ''' <summary>
    ''' Both child lists start as Nothing and are created on first read through Ingredientes or
    ''' ElementosMenu.
    ''' </summary>
    Private _ingredientes As List(Of LineaComanda) = Nothing
    Private _elementosMenu As List(Of LineaComanda) = Nothing


    'mas variables usadas para modificar el aspecto de ciertas filas
    Private _peso As Integer
    ''' <summary>
    ''' Placed last in the reduced grid layout, and checked last when Save colours a row, so it
    ''' overrides every other state colour.
    ''' </summary>
    Private _marcadoParaPagar As Boolean = False
    Public Property MarcadoParaPagar() As Boolean
        Get
            Return _marcadoParaPagar
        End Get
        Set(ByVal value As Boolean)
            _marcadoParaPagar = value
        End Set
    End Property

    ''' <summary>
    ''' _solicitado and _idSubLinea reach the grid only in the full layout, as its last two columns.
    ''' </summary>
    Private _solicitado As Boolean = False
    Private _idSubLinea As Integer = 0
    Public Property id As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property
    Public Property Peso() As Integer
        Get
            Return _peso
        End Get
        Set(ByVal nPeso As Integer)
            _peso = nPeso
        End Set
    End Property

    Public Property IdTicket() As Integer
        Get
            Return _idTicket
        End Get
        Set(ByVal nIdTicket As Integer)
            _idTicket = nIdTicket
        End Set
    End Property

    Public Property IdSubLinea As Integer
        Get
            Return _idSubLinea
        End Get
        Set(value As Integer)
            _idSubLinea = value
        End Set
    End Property

    Public Property TipoLinea As Tipo
        Get
            Return _tipo
        End Get
        Set(ByVal value As Tipo)
            _tipo = value
        End Set
    End Property

    Public Property idArticulo As Integer
        Get
            Return _idArticulo
        End Get
        Set(ByVal value As Integer)
            _idArticulo = value
        End Set
    End Property

    Public Property FormatoArticulo As Formato
        Get
            Return _formatoArticulo
        End Get
        Set(ByVal value As Formato)
            _formatoArticulo = value
        End Set
    End Property

    Public Property Nombre As String
        Get
            Return _nombre
        End Get
        Set(ByVal value As String)
            _nombre = value
        End Set
    End Property

    Public Property Unidades As String
        Get
            Return _unidades
        End Get
        Set(ByVal value As String)
            _unidades = value
        End Set
    End Property

    Public Property Precio As Decimal
        Get
            Return _precio
        End Get
        Set(ByVal value As Decimal)
            _precio = value
        End Set
    End Property

    Public Property Servido As Boolean
        Get
            Return _servido
        End Get
        Set(ByVal value As Boolean)
            _servido = value
        End Set
    End Property

    Public Property Marchar As Boolean
        Get
            Return _marchar
        End Get
        Set(ByVal value As Boolean)
            _marchar = value
        End Set
    End Property

    Public Property Solicitado As Boolean
        Get
            Return _solicitado
        End Get
        Set(value As Boolean)
            _solicitado = value
        End Set
    End Property

    Public Property Reclamado As Boolean
        Get
            Return _reclamado
        End Get
        Set(ByVal value As Boolean)
            _reclamado = value
        End Set
    End Property

    Public Property Grupo As Integer
        Get
            Return _grupo
        End Get
        Set(ByVal value As Integer)
            _grupo = value
        End Set
    End Property

    Public Property EsKit As Boolean
        Get
            Return _esKit
        End Get
        Set(ByVal value As Boolean)
            _esKit = value
        End Set
    End Property

    Public Property EsMenu As Boolean
        Get
            Return _esMenu
        End Get
        Set(ByVal value As Boolean)
            _esMenu = value
        End Set
    End Property

    Public Property EsSeparador As Boolean
        Get
            Return _esSeparador
        End Get
        Set(ByVal value As Boolean)
            _esSeparador = value
        End Set
    End Property

    Public Property NombreGrupo As String
        Get
            Return _nombreGrupo
        End Get
        Set(ByVal value As String)
            _nombreGrupo = value
        End Set
    End Property

    Public Property idLineaComanda As Integer
        Get
            Return _idLineaComanda
        End Get
        Set(ByVal value As Integer)
            _idLineaComanda = value
        End Set
    End Property

    Public Property idGrupoMenu As Integer
        Get
            Return _idGrupoMenu
        End Get
        Set(ByVal value As Integer)
            _idGrupoMenu = value
        End Set
    End Property

    Public Property idArticuloMenu As Integer
        Get
            Return _idArticuloMenu
        End Get
        Set(ByVal value As Integer)
            _idArticuloMenu = value
        End Set
    End Property

    Public Property DestinoImpresion As String
        Get
            Return _destinoImpresion
        End Get
        Set(ByVal value As String)
            _destinoImpresion = value
        End Set
    End Property

    Public Property Nota As String
        Get
            Return _nota
        End Get
        Set(ByVal value As String)
            _nota = value
        End Set
    End Property
    Public Property Impuesto As Decimal
        Get
            Return _impuesto
        End Get
        Set(value As Decimal)
            _impuesto = value
        End Set
    End Property

    Public Property PorcentajeImpuesto As Decimal
        Get
            Return _porcentajeImpuesto
        End Get
        Set(value As Decimal)
            _porcentajeImpuesto = value
        End Set
    End Property

    Public Property NombreImpuesto As String
        Get
            Return _nombreImpuesto
        End Get
        Set(value As String)
            _nombreImpuesto = value
        End Set
    End Property

    Public Property Ingredientes As List(Of LineaComanda)
        Get
            ' The getter never returns Nothing: a Nothing assigned through the setter is replaced
            ' by a new empty list on the next read, so callers such as Save can call Add directly.
            If _ingredientes Is Nothing Then _ingredientes = New List(Of LineaComanda)
            Return _ingredientes
        End Get
        Set(value As List(Of LineaComanda))
            _ingredientes = value
        End Set
    End Property

    Public Property ElementosMenu As List(Of LineaComanda)
        Get
            ' Same lazy creation as Ingredientes, so ElementosMenu.Add is always safe to call.
            If _elementosMenu Is Nothing Then _elementosMenu = New List(Of LineaComanda)
            Return _elementosMenu
        End Get
        Set(value As List(Of LineaComanda))
            _elementosMenu = value
        End Set
    End Property

    ''' <summary>
    ''' Passing no grid still registers the line in comanda but skips every row and style step. The
    ''' grid's columns must follow the order of the values added: 13 when PagarPorSeparado is True,
    ''' ending with MarcadoParaPagar, otherwise 19, ending with Solicitado and IdSubLinea.
    ''' </summary>
    Public Sub Save(ByVal comanda As Comanda, Optional d As DataGridView = Nothing, Optional ByVal PagarPorSeparado As Boolean = False)
        ' Supplies the background and foreground colours for the Marchar, Reclamado, Servido and
        ' ingredient or menu-element states used below.
        Dim c As New Colores
        If Not (d Is Nothing) Then
            If PagarPorSeparado Then    'no necesitamos todos los datos
                d.Rows.Add(_id, _idArticulo, _formatoArticulo, _nombre, _unidades, _precio, _servido,
                           _marchar, _grupo, _esKit, _esMenu, _esSeparador, _marcadoParaPagar)
            Else
                d.Rows.Add(_id, _idArticulo, _formatoArticulo, _nombre, _unidades, _precio, _servido,
                           _marchar, _grupo, _esKit, _esMenu, _esSeparador, _nombreGrupo, _idLineaComanda,
                           _idGrupoMenu, _idArticuloMenu, _destinoImpresion, _solicitado, _idSubLinea)
            End If
        End If

        ' Every styling step targets d.Rows(d.RowCount - 1), taken to be the row just added above.
        Select Case _tipo
            Case Tipo.Grupo
                If Not (d Is Nothing) Then
                    ' Group headers get a grey background with white text and have their price and
                    ' units cells blanked by column name, so the grid needs columns named
                    ' colPrecio and colUD.
                    d.Rows(d.RowCount - 1).DefaultCellStyle.BackColor = Color.FromArgb(160, 160, 160)
                    d.Rows(d.RowCount - 1).DefaultCellStyle.ForeColor = Color.White
                    d.Rows(d.RowCount - 1).Cells("colPrecio").Value = String.Empty
                    d.Rows(d.RowCount - 1).Cells("colUD").Value = String.Empty
                End If
                ' Group headers are added to comanda.Lineas as well, so code walking Lineas meets
                ' header lines along with articles.
                comanda.Lineas.Add(Me)
            Case Tipo.Articulo
                If Not (d Is Nothing) Then
                    ' The note is kept in the row's Tag rather than in a column, so it survives in
                    ' both grid layouts.
                    d.Rows(d.RowCount - 1).Tag = _nota  'un tag en las filas con la nota relativa al articulo
                    ' Menu articles keep the grid's default style whatever their flags are.
                    If Not _esMenu Then
                        ' Later checks overwrite earlier ones, giving the priority
                        ' MarcadoParaPagar, then Servido, then Reclamado, then Marchar. For
                        ' example, a line both reclamado and servido ends with the Servido
                        ' background and black text.
                        If _marchar Then
                            d.Rows(d.RowCount - 1).DefaultCellStyle.BackColor = c.Marchar
                            d.Rows(d.RowCount - 1).DefaultCellStyle.ForeColor = Color.Black
                        End If
                        If _reclamado Then
                            d.Rows(d.RowCount - 1).DefaultCellStyle.BackColor = c.Reclamado
                            d.Rows(d.RowCount - 1).DefaultCellStyle.ForeColor = Color.White
                        End If
                        If _servido Then
                            d.Rows(d.RowCount - 1).DefaultCellStyle.BackColor = c.Servido
                            d.Rows(d.RowCount - 1).DefaultCellStyle.ForeColor = Color.Black
                        End If
                        If _marcadoParaPagar Then
                            d.Rows(d.RowCount - 1).DefaultCellStyle.BackColor = c.Marchar
                            d.Rows(d.RowCount - 1).DefaultCellStyle.ForeColor = Color.Black
                        End If
                    End If
                End If
                ' Articles must be saved before their ingredients and menu elements, because those
                ' children look for their parent only among lines already in comanda.Lineas.
                comanda.Lineas.Add(Me)
            Case Tipo.Ingrediente, Tipo.ElementoMenu
                If Not (d Is Nothing) Then
                    d.Rows(d.RowCount - 1).Tag = _nota  'un tag en las filas con la nota relativa al ingrediente
                    ' The ingredient colour applies only when none of the three flags is set. A
                    ' line marked only for payment still gets the Marchar background, and its
                    ' foreground ends black because of the last check.
                    If Not _servido And Not _marchar And Not _reclamado Then d.Rows(d.RowCount - 1).DefaultCellStyle.ForeColor = c.Ingrediente_o_ElementoMenu
                    ' Compares the text exactly, so "-1" blanks the price cell but " -1" or "-1.0"
                    ' leaves it in place.
                    If _unidades = "-1" Then d.Rows(d.RowCount - 1).Cells("colPrecio").Value = String.Empty
                    ' Same override order as for articles: a later flag replaces the colours set
                    ' by an earlier one.
                    If _marchar Then
                        d.Rows(d.RowCount - 1).DefaultCellStyle.BackColor = c.Marchar
                        d.Rows(d.RowCount - 1).DefaultCellStyle.ForeColor = Color.Black
                    End If
                    If _reclamado Then
                        d.Rows(d.RowCount - 1).DefaultCellStyle.BackColor = c.Reclamado
                        d.Rows(d.RowCount - 1).DefaultCellStyle.ForeColor = Color.White
                    End If
                    If _servido Then
                        d.Rows(d.RowCount - 1).DefaultCellStyle.BackColor = c.Servido
                        d.Rows(d.RowCount - 1).DefaultCellStyle.ForeColor = Color.Black
                    End If
                    If _marcadoParaPagar Then
                        d.Rows(d.RowCount - 1).DefaultCellStyle.BackColor = c.Marchar
                        d.Rows(d.RowCount - 1).DefaultCellStyle.ForeColor = Color.Black
                    End If
                End If
                ' The line is added to every parent whose id matches, or to none if no saved line
                ' has that id. Child lines never go into comanda.Lineas themselves, so a line
                ' whose idLineaComanda points at an ingredient or menu element is attached
                ' nowhere.
                For Each l As LineaComanda In comanda.Lineas
                    If l.id = _idLineaComanda Then
                        ' Ingredients go to the parent's Ingredientes list and menu elements to
                        ' its ElementosMenu list, both created on demand by their getters.
                        If _tipo = Tipo.Ingrediente Then
                            l.Ingredientes.Add(Me)
                        ElseIf _tipo = Tipo.ElementoMenu Then
                            l.ElementosMenu.Add(Me)
                        End If
                    End If
                Next
        End Select
    End Sub

End Class
