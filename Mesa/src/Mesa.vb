''' <summary>
''' A WinForms user control that draws one element of a floor plan (a table, a wall or a stool) as
''' an inset label, with four thin chair strips for tables, and lets the user drag it inside its
''' parent, resize it from a 4-pixel border band and edit it through a double-click context menu.
''' The constructor builds the label, then the chairs, then the menu and a reusable picker dialog,
''' and the menu's items depend on whether the label kept its text. Geometry is rescaled twice: once
''' when parented, from the parent size the coordinates were stored against, then on every parent
''' resize from a baseline captured at parenting and refreshed when a drag or resize ends. The
''' number, diners and state setters, the Bloqueado setter and the menu edits repaint through
''' ResetLabel, which swaps in a per-state colour for a locked table. Changes are reported through
''' the MesaBorrada, EstadoModificado, MesaClick and ComensalesModificados events.
''' </summary>
Public Class Mesa
    ''' <summary>
    ''' Width of the band along each edge where a press starts a resize; the label is inset by the
    ''' same 4 pixels so that this band belongs to the control itself and not to the label.
    ''' </summary>
    Private Const BorderSize As Integer = 4

    ''' <summary>
    ''' Lower size limits for resizing and rescaling; they are variables because the constructor
    ''' shrinks them for walls and stools.
    ''' </summary>
    Private MinHeight As Integer = 40
    Private MinWidth As Integer = 40

    ''' <summary>
    ''' Covers the control except for the 4-pixel margin and receives the drag, click and
    ''' double-click input.
    ''' </summary>
    Private WithEvents lbInfo As New System.Windows.Forms.Label

    ''' <summary>
    ''' Resizing is driven by the control's own mouse events, dragging by the label's; MouseDown
    ''' sets each flag and MouseUp clears it.
    ''' </summary>
    Private Resizing As Boolean = False
    Private Dragging As Boolean = False

    ''' <summary>
    ''' Meaningful only while Resizing is set; MouseUp resets it to Arriba.
    ''' </summary>
    Private CurrentSide As Lado = Lado.Arriba
    ''' <summary>
    ''' Geometry snapshot taken by StartResizing, against which Mesa_MouseMove computes the new
    ''' size.
    ''' </summary>
    Private InitialHeight As Integer = 0
    Private InitialWidth As Integer = 0
    Private InitialTop As Integer = 0
    Private InitialLeft As Integer = 0
    ''' <summary>
    ''' Point inside the label where the drag began, used as the reference for each mouse move.
    ''' </summary>
    Private PosX As Integer = 0
    Private PosY As Integer = 0


    ''' <summary>
    ''' Backing fields for the public properties; FormatLabel fills the shape, colour, number and
    ''' diners during construction.
    ''' </summary>
    Private CurrentShape As FormaElemento = FormaElemento.Redonda
    Private CurrentColor As Color = Nothing
    Private CurrentNumber As Integer = 0
    ''' <summary>
    ''' Records which picker the menu opened (1 table number, 2 diners) so SaveValue knows which
    ''' field the combo value belongs to.
    ''' </summary>
    Private CurrentAction As Integer = 0
    Private CurrentPeople As Integer = 0
    Private CurrentType As TipoElemento = TipoElemento.Mesa
    Private CurrentID As Integer = 0
    Private CurrentState As EstadoMesa = EstadoMesa.Libre
    ''' <summary>
    ''' Backing field of Bloqueado; when set, the handlers exit before dragging, resizing or opening
    ''' the menu.
    ''' </summary>
    Private Locked As Boolean = False

    Private WithEvents lbChairTop As New System.Windows.Forms.Label
    Private WithEvents lbChairBottom As New System.Windows.Forms.Label
    Private WithEvents lbChairLeft As New System.Windows.Forms.Label
    Private WithEvents lbChairRight As New System.Windows.Forms.Label

    ''' <summary>
    ''' Double-click menu built once by CreateMenu.
    ''' </summary>
    Private cms As New System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' Borderless modal picker holding a 1 to 100 combo and an accept button; PrepareForm builds it
    ''' once and MenuChoice reuses it for both numeric edits.
    ''' </summary>
    Private form As New System.Windows.Forms.Form
    Private combo As New System.Windows.Forms.ComboBox
    Private button As New System.Windows.Forms.Button

    ''' <summary>
    ''' Baseline captured when the parent is set. PadreResize always scales from these values rather
    ''' than from the current ones, so repeated resizes do not accumulate rounding. Left/Top are
    ''' refreshed when a drag ends, all four when a resize ends.
    ''' </summary>
    Private _left_inicial As Integer = 0
    Private _top_inicial As Integer = 0
    Private _width_inicial As Integer = 0
    Private _height_inicial As Integer = 0

    ''' <summary>
    ''' Parent size at the moment the baseline was captured; PadreResize divides by these, and the
    ''' mouse-up handlers convert current geometry back to this scale.
    ''' </summary>
    Private _padre_height_inicial As Integer = 0
    Private _padre_width_inicial As Integer = 0
    ''' <summary>
    ''' Parent width and height the constructor's coordinates were saved against; when either is 0,
    ''' parenting applies the coordinates unscaled.
    ''' </summary>
    Private _ancho_padre_original As Integer = 0
    Private _alto_padre_original As Integer = 0

    ''' <summary>
    ''' Raised before the control removes itself from its parent, with the element ID.
    ''' </summary>
    Event MesaBorrada(ByVal id As Integer)
    ''' <summary>
    ''' Raised from the four status menu items with the status text; the EstadoMesa value is not
    ''' changed by them.
    ''' </summary>
    Event EstadoModificado(ByVal id As Integer, ByVal Estado As String)
    ''' <summary>
    ''' Click on the control or its label, in any mode.
    ''' </summary>
    Public Event MesaClick(ByVal sender As Mesa)
    ''' <summary>
    ''' The menu changed the number of diners.
    ''' </summary>
    Public Event ComensalesModificados(ByVal sender As Mesa)

    ''' <summary>
    ''' Label clipping: the ellipse filling Ancho x Alto when round, the whole rectangle when square.
    ''' </summary>
    Private Shared Function RegionForma(ByVal Ancho As Integer, ByVal Alto As Integer, ByVal Redonda As Boolean) As Region
        ' The region is in label coordinates, so every caller rebuilds it whenever the label's
        ' size or the shape changes.
        If Not Redonda Then Return New Region(New Rectangle(0, 0, Ancho, Alto))
        Dim path As New Drawing2D.GraphicsPath
        path.AddEllipse(0, 0, Ancho, Alto)
        Return New Region(path)
    End Function

    ''' <summary>
    ''' Table GUID (tpv_planos_detalle.GUID, tpv_tickets.Mesa). Empty until the plan is saved.
    ''' </summary>
    Public Property GUID As String = String.Empty

    ''' <summary>
    ''' Setting the state repaints at once, so a locked table switches to the colour of its new
    ''' state.
    ''' </summary>
    Public Property Estado As EstadoMesa
        Get
            Return Me.CurrentState
        End Get
        Set(ByVal value As EstadoMesa)
            Me.CurrentState = value
            Me.ResetLabel()
        End Set
    End Property

    ''' <summary>
    ''' Run-time mode of the TPV screens: no drag, resize or menu, and a table shows the colour of
    ''' its Estado while Color keeps the stored one.
    ''' </summary>
    Public Property Bloqueado As Boolean
        Get
            Return Me.Locked
        End Get
        Set(ByVal value As Boolean)
            ' Repainting here lets a table switch between its stored colour and its state colour
            ' as the mode toggles.
            Me.Locked = value
            Me.ResetLabel()
        End Set
    End Property

    Public Property ID As Integer
        Get
            Return Me.CurrentID
        End Get
        Set(ByVal value As Integer)
            Me.CurrentID = value
        End Set
    End Property

    ''' <summary>
    ''' The setter only stores the value; label and chairs keep their old colour until the next
    ''' ResetLabel.
    ''' </summary>
    Public Property Color As Color
        Get
            Return Me.CurrentColor
        End Get
        Set(ByVal value As Color)
            Me.CurrentColor = value
        End Set
    End Property

    Public Property Forma As FormaElemento
        Get
            Return Me.CurrentShape
        End Get
        Set(ByVal value As FormaElemento)
            ' The region is rebuilt for the new shape; anything other than Cuadrada is clipped as
            ' an ellipse.
            Me.CurrentShape = value

            Me.lbInfo.Region = RegionForma(Me.lbInfo.Width, Me.lbInfo.Height, value <> FormaElemento.Cuadrada)
        End Set
    End Property

    Public Property Numero As Integer
        Get
            Return Me.CurrentNumber
        End Get
        Set(ByVal value As Integer)
            Me.CurrentNumber = value
            Me.ResetLabel()
        End Set
    End Property

    Public Property Comensales As Integer
        Get
            Return Me.CurrentPeople
        End Get
        Set(ByVal value As Integer)
            Me.CurrentPeople = value
            Me.ResetLabel()
        End Set
    End Property

    ''' <summary>
    ''' These wrap the control geometry directly and do not touch the resize baseline, so the next
    ''' parent resize scales from the baseline again and not from a value set here.
    ''' </summary>
    Public Property Izquierda As Integer
        Get
            Return Me.Left
        End Get
        Set(ByVal value As Integer)
            Me.Left = value
        End Set
    End Property

    Public Property Arriba As Integer
        Get
            Return Me.Top
        End Get
        Set(ByVal value As Integer)
            Me.Top = value
        End Set
    End Property

    Public Property Ancho As Integer
        Get
            Return Me.Width
        End Get
        Set(ByVal value As Integer)
            Me.Width = value
        End Set
    End Property

    Public Property Alto As Integer
        Get
            Return Me.Height
        End Get
        Set(ByVal value As Integer)
            Me.Height = value
        End Set
    End Property

    ''' <summary>
    ''' Fixed at construction; CreateMenu and ColorVisible branch on it.
    ''' </summary>
    Public ReadOnly Property Tipo As TipoElemento
        Get
            Return Me.CurrentType
        End Get
    End Property

    ''' <summary>
    ''' Ancho and Alto only take effect when larger than the minimum size; the AnchoPadreOriginal
    ''' and AltoPadreOriginal pair is used later, when the control gets a parent.
    ''' </summary>
    Public Sub New(ByVal Numero As Integer, _
                   ByVal Personas As Integer, _
                   ByVal Color As Color, _
                   ByVal Forma As FormaElemento, _
                   ByVal Tipo As TipoElemento, _
                   Optional ByVal ColorFondo As Color = Nothing, _
                   Optional ByVal Izquierda As Integer = 0, _
                   Optional ByVal Arriba As Integer = 0, _
                   Optional ByVal Ancho As Integer = 0, _
                   Optional ByVal Alto As Integer = 0, _
                   Optional ByVal ID As Integer = 0, _
                   Optional ByVal AnchoPadreOriginal As Integer = 0, _
                   Optional ByVal AltoPadreOriginal As Integer = 0)
        MyBase.New()

        InitializeComponent()

        Me._ancho_padre_original = AnchoPadreOriginal
        Me._alto_padre_original = AltoPadreOriginal

        ' An omitted ColorFondo arrives as the default Color, so only a colour actually passed
        ' replaces the control's background, which shows through the 4-pixel margin.
        If ColorFondo <> Nothing Then Me.BackColor = ColorFondo

        ' Must run before the Select below: walls and stools clear the text FormatLabel writes
        ' here, and CreateMenu later reads that text to choose its items.
        Me.FormatLabel(Numero, Color, Personas, Forma)
        Me.CurrentType = Tipo

        Select Case Tipo
            Case TipoElemento.Mesa
                Me.Chairs()

            Case TipoElemento.Muro
                ' Both limits derive from the original MinWidth of 40, because MinHeight is
                ' computed before MinWidth changes: 40 / 1.5 = 26.67, stored in an Integer as 27.
                Me.MinHeight = CDbl(Me.MinWidth) / 1.5
                Me.MinWidth = CDbl(Me.MinWidth) / 1.5

                Me.lbInfo.Text = String.Empty
                Me.Width = Me.MinWidth
                ' With the 27-pixel limits a wall starts 27 by 108 and a stool 27 by 27.
                Me.Height = Me.MinHeight * 4

                Me.CurrentPeople = 0
                Me.CurrentNumber = 0

            Case TipoElemento.Taburete
                Me.MinHeight = CDbl(Me.MinWidth) / 1.5
                Me.MinWidth = CDbl(Me.MinWidth) / 1.5

                Me.lbInfo.Text = String.Empty
                Me.Width = Me.MinWidth
                Me.Height = Me.MinHeight

                Me.CurrentPeople = 0
                Me.CurrentNumber = 0
        End Select

        Me.ID = ID

        ' CreateMenu runs after the Select so that walls and stools, whose text is now empty, get
        ' only the colour and delete items.
        Me.CreateMenu()

        Me.PrepareForm()

        Me.Left = Izquierda
        Me.Top = Arriba

        ' Only sizes above the minimum are applied; otherwise the size reached earlier in the
        ' constructor stays, and assigning the parameter has no effect on the control.
        If Ancho > Me.MinWidth Then
            Me.Width = Ancho
        Else
            Ancho = Me.MinWidth
        End If

        If Alto > Me.MinHeight Then
            Me.Height = Alto
        Else
            Alto = Me.MinHeight
        End If

        ' Assigning through the property rebuilds the label region for the final size.
        Me.Forma = Forma
    End Sub

    Private Sub Mesa_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ParentChanged
        If Not Me.Parent Is Nothing Then
            ' Rescales coordinates saved against another parent size, e.g. saved with a parent 800
            ' wide, now 1200: Left 100 becomes 150 and width 60 becomes 90.
            If Me._ancho_padre_original > 0 AndAlso Me._alto_padre_original > 0 Then


                Me.Left = CDbl((Me.Parent.Width * Me.Left)) / CDbl(Me._ancho_padre_original)
                Me.Top = CDbl((Me.Parent.Height * Me.Top)) / CDbl(Me._alto_padre_original)


                Dim _ancho As Integer = CDbl((Me.Parent.Width * Me.Width)) / CDbl(Me._ancho_padre_original)
                ' A scaled size below the minimum is ignored, leaving the unscaled size.
                If _ancho >= Me.MinWidth Then Me.Width = _ancho

                Dim _alto As Integer = CDbl((Me.Parent.Height * Me.Height)) / CDbl(Me._alto_padre_original)
                If _alto >= Me.MinHeight Then Me.Height = _alto
            End If

            ' The baseline is captured after any rescaling, so PadreResize starts from the
            ' geometry shown at this moment.
            Me._padre_height_inicial = Me.Parent.Height
            Me._padre_width_inicial = Me.Parent.Width

            Me._left_inicial = Me.Left
            Me._top_inicial = Me.Top
            Me._width_inicial = Me.Width
            Me._height_inicial = Me.Height

            ' From here on every resize of the parent goes through PadreResize.
            AddHandler Me.Parent.Resize, AddressOf Me.PadreResize
        End If
    End Sub

    Private Sub lbInfo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' In locked mode a press neither drags nor raises the element.
        If Me.Locked Then Exit Sub
        ' Keeps the dragged element drawn above its siblings.
        Me.BringToFront()
        Dragging = True
        PosX = e.X
        PosY = e.Y
    End Sub

    Private Sub lbInfo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.Cursor = Cursors.Hand

        Dim lngDeltaX As Integer
        Dim lngDeltaY As Integer

        If Dragging Then
            ' The label moves with the control, so e.X - PosX is the pointer movement since the
            ' last move; e.g. Location.X 100, PosX 20, e.X 25 gives 105.
            lngDeltaX = Me.Location.X + (e.X - PosX)

            ' Keeps the control inside the parent: with parent width 500 and width 60, a computed
            ' 460 is pulled back to 440, a negative value to 0.
            If lngDeltaX < 0 Then
                lngDeltaX = 0
            ElseIf lngDeltaX + Me.Width > Me.Parent.Width Then
                lngDeltaX = Me.Parent.Width - Me.Width
            End If

            lngDeltaY = Me.Location.Y + (e.Y - PosY)

            If lngDeltaY < 0 Then
                lngDeltaY = 0
            ElseIf lngDeltaY + Me.Height > Me.Parent.Height Then
                lngDeltaY = Me.Parent.Height - Me.Height
            End If

            Me.Location = New Point(lngDeltaX, lngDeltaY)
        End If
    End Sub

    Private Sub lbInfo_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dragging = False

        ' The baseline is kept at the parent size it was captured against, as PadreResize reads it.
        Me._left_inicial = CDbl((Me.Left * Me._padre_width_inicial)) / CDbl(Me.Parent.Width)
        Me._top_inicial = CDbl((Me.Top * Me._padre_height_inicial)) / CDbl(Me.Parent.Height)
    End Sub

    ''' <summary>
    ''' Handles clicks on both the control and the label, and is not blocked by the locked mode.
    ''' </summary>
    Private Sub Mesa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, lbInfo.Click
        RaiseEvent MesaClick(Me)
    End Sub

    Private Sub lbInfo_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Me.Locked Then Exit Sub
        ' The menu opens at the double-click point in label coordinates.
        Me.cms.Show(Me.lbInfo, e.Location)
    End Sub

    Private Sub Mesa_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If Me.Locked Then Exit Sub
        ' Top and bottom are tested before left and right, so a press in a corner resizes
        ' vertically.
        If (e.Y < BorderSize) Then
            'Hemos seleccionado el borde superior
            Me.StartResizing(Lado.Arriba)
        ElseIf (e.Y > (Me.Height - BorderSize)) Then
            'Hemos seleccionado el borde inferior
            Me.StartResizing(Lado.Abajo)
        ElseIf (e.X < BorderSize) Then
            'Hemos seleccionado el borde izquierdo
            Me.StartResizing(Lado.Izquierda)
        ElseIf (e.X > (Me.Width - BorderSize)) Then
            'Hemos seleccionado el borde derecho
            Me.StartResizing(Lado.Derecha)
        End If
    End Sub

    Private Sub Mesa_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Pointer position in parent coordinates, needed for the top and left edges, where the
        ' control's own origin moves during the resize.
        Dim currentY As Integer = e.Y + Me.Top
        Dim currentX As Integer = e.X + Me.Left

        If (Not Me.Resizing) Then
            Me.Cursor = Cursors.Hand

            ' The horizontal test runs last, so in a corner the cursor shows SizeWE.
            If e.Y < 4 OrElse e.Y > Me.Height - 4 Then Me.Cursor = Cursors.SizeNS
            If e.X < 4 OrElse e.X > Me.Width - 4 Then Me.Cursor = Cursors.SizeWE
        Else
            'Resizing = True
            Select Case Me.CurrentSide
                Case Mesa.Lado.Arriba
                    ' E.g. InitialTop 100, InitialHeight 80, pointer at parent y 90: height 90 and
                    ' Top 90, so the bottom edge stays at 180.
                    Dim currentHeight As Integer = Me.InitialHeight - (currentY - Me.InitialTop)
                    If (currentHeight >= MinHeight AndAlso currentHeight <= Me.Parent.Height) Then
                        Me.Height = currentHeight
                        ' Top is floored at 0; the height already set is kept.
                        If currentY >= 0 Then
                            Me.Top = currentY
                        Else
                            Dim _currentY As Integer = 0
                            Me.Top = _currentY
                        End If
                    End If
                Case Mesa.Lado.Derecha
                    ' The expression reduces to e.X, the pointer's distance from the control's
                    ' left edge.
                    Dim currentWidth As Integer = Me.InitialWidth + (e.X - Me.InitialWidth)

                    If (currentWidth >= MinWidth AndAlso currentWidth <= Me.Parent.Width) Then
                        Me.Width = currentWidth

                        ' If the wider control would pass the parent's right edge, it is shifted
                        ' left to end at that edge.
                        If (Me.Width + Me.Left >= Me.Parent.Width) Then
                            Me.Left = Me.Parent.Width - Me.Width
                        End If
                    End If
                Case Mesa.Lado.Abajo
                    ' As on the right edge, this reduces to e.Y, and the control is then shifted
                    ' up if it would pass the parent's bottom.
                    Dim currentHeight As Integer = Me.InitialHeight + (e.Y - Me.InitialHeight)

                    If (currentHeight >= MinHeight AndAlso currentHeight <= Me.Parent.Height) Then
                        Me.Height = currentHeight

                        If (Me.Height + Me.Top > Me.Parent.Height) Then
                            Me.Top = Me.Parent.Height - Me.Height
                        End If
                    End If
                Case Mesa.Lado.Izquierda
                    ' Mirror of the top edge: the width grows by as much as the pointer moves left
                    ' of InitialLeft, and Left follows the pointer, floored at 0.
                    Dim currentWidth As Integer = Me.InitialWidth - (currentX - Me.InitialLeft)

                    If (currentWidth >= MinWidth AndAlso currentWidth <= Me.Parent.Width) Then
                        Me.Width = currentWidth

                        If (currentX >= 0) Then
                            Me.Left = currentX
                        Else
                            Dim _currentX As Integer = 0
                            Me.Left = _currentX
                        End If
                    End If
            End Select
        End If
    End Sub

    Private Sub Mesa_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        With Me.lbInfo
            ' Keeps the label inset by 4 pixels on each side, matching BorderSize.
            .Height = Me.Height - 8
            .Width = Me.Width - 8

            ' The clipping region does not follow the label size, so it is rebuilt here for the
            ' new width and height.
            .Region = RegionForma(.Width, .Height, Me.CurrentShape = FormaElemento.Redonda)
            .Font = New Font("Sans Serif", 8, FontStyle.Regular)
        End With

        With Me.lbChairTop
            ' The chair strips are one third of the label's width or height and stay centred on
            ' their sides.
            .Width = Me.lbInfo.Width / 3
            .Left = Me.Width / 2 - .Width / 2
        End With

        With Me.lbChairBottom
            .Width = Me.lbInfo.Width / 3
            .Top = Me.Height - .Height
            .Left = Me.Width / 2 - .Width / 2
        End With

        With Me.lbChairLeft
            .Height = Me.lbInfo.Height / 3
            .Top = Me.Height / 2 - .Height / 2
        End With

        With Me.lbChairRight
            .Height = Me.lbInfo.Height / 3
            .Top = Me.Height / 2 - .Height / 2
            .Left = Me.Width - .Width
        End With
    End Sub

    Private Sub Mesa_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        ' Runs on every release of the control's own mouse button, whether or not a resize was in
        ' progress.
        Me.Resizing = False
        Me.CurrentSide = Lado.Arriba

        ' A resize from the top or left edge also moves the element. As in lbInfo_MouseUp, the
        ' baseline is kept at the parent size it was captured against.
        Me._left_inicial = CDbl((Me.Left * Me._padre_width_inicial)) / CDbl(Me.Parent.Width)
        Me._top_inicial = CDbl((Me.Top * Me._padre_height_inicial)) / CDbl(Me.Parent.Height)
        Me._width_inicial = CDbl((Me.Width * Me._padre_width_inicial)) / CDbl(Me.Parent.Width)
        Me._height_inicial = CDbl((Me.Height * Me._padre_height_inicial)) / CDbl(Me.Parent.Height)
    End Sub

    Private Sub FormatLabel(ByVal Number As Integer, ByVal Color As Color, ByVal People As Integer, ByVal Shape As FormaElemento)
        Me.CurrentShape = Shape
        Me.CurrentColor = Color
        Me.CurrentNumber = Number
        Me.CurrentPeople = People

        With Me.lbInfo
            ' The 4-pixel offset and the size minus 8 leave the border band around the label free
            ' for resize presses.
            .Location = New Point(4, 4)
            .AutoSize = False
            .BackColor = Color


            ' Average brightness picks the text colour: yellow (255, 255, 0) averages 170 and gets
            ' black text, red (255, 0, 0) averages 85 and gets white. CInt widens R first so the
            ' sum is an Integer and not three Bytes.
            If (CInt(.BackColor.R) + .BackColor.G + .BackColor.B) / 3 > 128 Then
                .ForeColor = Drawing.Color.Black
            Else
                .ForeColor = Drawing.Color.White
            End If

            .Height = Me.Height - 8
            .Width = Me.Width - 8

            ' A square label needs no region here, as it already fills its rectangle.
            If Me.CurrentShape = FormaElemento.Redonda Then
                .Region = RegionForma(.Width, .Height, True)
            End If

            .TextAlign = ContentAlignment.MiddleCenter
            .Font = New Font("Sans Serif", 8, FontStyle.Regular)

            ' Number 5 and 4 diners give "M5" on one line and "4P" on the next.
            .Text = String.Format("M{0}{2}{1}P", Number, People, vbCrLf)

            ' Handlers attached manually, so each call to FormatLabel adds another set; the
            ' constructor calls it once.
            AddHandler .MouseDown, AddressOf lbInfo_MouseDown
            AddHandler .MouseMove, AddressOf lbInfo_MouseMove
            AddHandler .MouseUp, AddressOf lbInfo_MouseUp
            AddHandler .MouseDoubleClick, AddressOf lbInfo_MouseDoubleClick
        End With

        Me.Controls.Add(Me.lbInfo)
    End Sub

    ''' <summary>
    ''' Only tables get chairs: four disabled 2-pixel strips inside the border band, one per side,
    ''' in the element's colour.
    ''' </summary>
    Private Sub Chairs()
        With Me.lbChairTop
            .Enabled = False
            .Cursor = Cursors.Default
            .BackColor = Me.CurrentColor


            .Width = Me.lbInfo.Width / 3
            .Height = 2
            .Top = 0
            .Left = Me.Width / 2 - .Width / 2
        End With

        With Me.lbChairBottom
            .Enabled = False
            .Cursor = Cursors.Default
            .BackColor = Me.CurrentColor
            .Width = Me.lbInfo.Width / 3
            .Height = 2
            .Top = Me.Height - .Height
            .Left = Me.Width / 2 - .Width / 2
        End With

        With Me.lbChairLeft
            .Enabled = False
            .Cursor = Cursors.Default
            .BackColor = Me.CurrentColor
            .Width = 2
            ' The side strips are sized from the label's width, but Mesa_Resize later resizes them
            ' from its height.
            .Height = Me.lbInfo.Width / 3
            .Top = Me.Height / 2 - .Height / 2
            .Left = 0
        End With

        With Me.lbChairRight
            .Enabled = False
            .Cursor = Cursors.Default
            .BackColor = Me.CurrentColor
            .Width = 2
            .Height = Me.lbInfo.Width / 3
            .Top = Me.Height / 2 - .Height / 2
            .Left = Me.Width - .Width
        End With

        ' Added after the label, so the strips sit in the margin around it.
        Me.Controls.Add(Me.lbChairTop)
        Me.Controls.Add(Me.lbChairBottom)
        Me.Controls.Add(Me.lbChairLeft)
        Me.Controls.Add(Me.lbChairRight)
    End Sub

    Private Enum Lado
        Arriba = 0
        Derecha = 1
        Abajo = 2
        Izquierda = 3
    End Enum

    ''' <summary>
    ''' Snapshot of the geometry before the first move, since the edge formulas in Mesa_MouseMove
    ''' are relative to it.
    ''' </summary>
    Private Sub StartResizing(ByVal Side As Lado)
        Me.Resizing = True
        Me.InitialHeight = Me.Height
        Me.InitialWidth = Me.Width
        Me.InitialLeft = Me.Left
        Me.InitialTop = Me.Top
        Me.CurrentSide = Side
    End Sub

    Public Enum FormaElemento
        Redonda = 0
        Cuadrada = 1
    End Enum

    Public Enum TipoElemento
        Mesa
        Muro
        Taburete
        ''' <summary>
        ''' ELEMENTO has the same value as Mesa.
        ''' </summary>
        ELEMENTO = Mesa
    End Enum

    ''' <summary>
    ''' Same numbers as modGlobal.EstadosMesa and tpv_planos_detalle.Estado.
    ''' </summary>
    Public Enum EstadoMesa
        Libre = 0
        Ocupada = 1
        Impresa = 2
        Bloqueada = 3
    End Enum

    Private Sub CreateMenu()
        Me.cms.ShowImageMargin = False

        ' The label text is empty only for walls and stools, which get just a colour item; tables
        ' get number, diners, status and shape.
        If Not String.IsNullOrEmpty(Me.lbInfo.Text) Then
            Dim itemNumero As System.Windows.Forms.ToolStripMenuItem = Me.cms.Items.Add("Número de mesa")
            itemNumero.Tag = 1
            AddHandler itemNumero.Click, AddressOf MenuChoice

            Dim itemPersonas As System.Windows.Forms.ToolStripMenuItem = Me.cms.Items.Add("Número de comensales")
            itemPersonas.Tag = 2
            AddHandler itemPersonas.Click, AddressOf MenuChoice

            Dim itemEstado As System.Windows.Forms.ToolStripMenuItem = Me.cms.Items.Add("Estado")
            Dim itemEstadoReservada As System.Windows.Forms.ToolStripMenuItem = itemEstado.DropDownItems.Add("Reservada")
            itemEstadoReservada.BackColor = Drawing.Color.Red
            itemEstadoReservada.ForeColor = Drawing.Color.White
            ' The tags are the codes MenuChoice reads; it compares them as strings.
            itemEstadoReservada.Tag = 8
            AddHandler itemEstadoReservada.Click, AddressOf MenuChoice

            Dim itemEstadoDisponible As System.Windows.Forms.ToolStripMenuItem = itemEstado.DropDownItems.Add("Disponible")
            itemEstadoDisponible.BackColor = Drawing.Color.Green
            itemEstadoDisponible.ForeColor = Drawing.Color.White
            itemEstadoDisponible.Tag = 9
            AddHandler itemEstadoDisponible.Click, AddressOf MenuChoice

            Dim itemEstadoPendientesAdjudicacion As System.Windows.Forms.ToolStripMenuItem = itemEstado.DropDownItems.Add("Pendiente de adjudicación")
            itemEstadoPendientesAdjudicacion.BackColor = Drawing.Color.Violet
            itemEstadoPendientesAdjudicacion.Tag = 10
            AddHandler itemEstadoPendientesAdjudicacion.Click, AddressOf MenuChoice

            Dim itemEstadoEnEspera As System.Windows.Forms.ToolStripMenuItem = itemEstado.DropDownItems.Add("En espera")
            itemEstadoEnEspera.BackColor = Drawing.Color.Yellow
            itemEstadoEnEspera.Tag = 11
            AddHandler itemEstadoEnEspera.Click, AddressOf MenuChoice

            Dim itemForma As System.Windows.Forms.ToolStripMenuItem = Me.cms.Items.Add("Forma")
            Dim itemFormaCuadrada As System.Windows.Forms.ToolStripMenuItem = itemForma.DropDownItems.Add("Mesa cuadrada")
            itemFormaCuadrada.Tag = 4
            AddHandler itemFormaCuadrada.Click, AddressOf MenuChoice

            Dim itemFormaRedonda As System.Windows.Forms.ToolStripMenuItem = itemForma.DropDownItems.Add("Mesa redonda")
            itemFormaRedonda.Tag = 5
            AddHandler itemFormaRedonda.Click, AddressOf MenuChoice
        Else
            ' The item text uses the element type in lower case, e.g. "Color del muro".
            Dim itemColor As System.Windows.Forms.ToolStripMenuItem = Me.cms.Items.Add(String.Format("Color del {0}", Me.CurrentType.ToString.ToLower))
            itemColor.Tag = 3
            AddHandler itemColor.Click, AddressOf MenuChoice
        End If

        Dim itemSeparator As New System.Windows.Forms.ToolStripSeparator
        Me.cms.Items.Add(itemSeparator)

        ' Every element, whatever its type, gets the separator and the delete item.
        Dim itemBorrar As System.Windows.Forms.ToolStripItem = Me.cms.Items.Add("Eliminar")
        itemBorrar.Tag = 7
        AddHandler itemBorrar.Click, AddressOf MenuChoice
    End Sub

    Private Sub MenuChoice(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Every item handled here is a ToolStripMenuItem carrying a numeric Tag, so the cast and
        ' ToString work for all of them.
        Dim _tag As String = CType(sender, System.Windows.Forms.ToolStripMenuItem).Tag.ToString

        If _tag = "1" Then
            ' The combo is preset to the current value before the modal picker opens; SaveValue
            ' reads it back and closes the picker.
            Me.CurrentAction = 1
            Me.combo.SelectedItem = Me.CurrentNumber
            Me.form.ShowDialog()
        ElseIf _tag = "2" Then
            Me.CurrentAction = 2
            Me.combo.SelectedItem = Me.CurrentPeople
            Me.form.ShowDialog()
        ElseIf _tag = "3" Then
            ' cdColors is not created in this class; the stored colour changes only when the
            ' dialog returns OK.
            Me.cdColors.AllowFullOpen = False
            Me.cdColors.ShowHelp = False
            Me.cdColors.Color = Me.CurrentColor
            If Me.cdColors.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.CurrentColor = Me.cdColors.Color
                Me.ResetLabel()
            End If
        ElseIf _tag = "4" Then
            ' A shape change only swaps the region; text and colour stay as they are.
            With Me.lbInfo
                .Region = RegionForma(.Width, .Height, False)
                Me.CurrentShape = FormaElemento.Cuadrada
            End With
        ElseIf _tag = "5" Then
            With Me.lbInfo
                .Region = RegionForma(.Width, .Height, True)
                Me.CurrentShape = FormaElemento.Redonda
            End With
        ElseIf _tag = "7" Then
            If MessageBox.Show("¿Seguro que desea eliminar este elemento?", "Eliminar", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim id As Integer = Me.ID

                ' Raised before the removal, so listeners still see the control in its parent.
                RaiseEvent MesaBorrada(id)

                Me.Parent.Controls.Remove(Me)
            End If

        ElseIf _tag = "8" Then
            ' The four status items change only the stored colour and report the status text;
            ' CurrentState stays the same.
            Me.CurrentColor = Drawing.Color.Red
            RaiseEvent EstadoModificado(Me.ID, "Reservada")
            Me.ResetLabel()
        ElseIf _tag = "9" Then
            Me.CurrentColor = Drawing.Color.Green
            RaiseEvent EstadoModificado(Me.ID, "Disponible")
            Me.ResetLabel()
        ElseIf _tag = "10" Then
            Me.CurrentColor = Drawing.Color.Violet
            RaiseEvent EstadoModificado(Me.ID, "Pendiente de adjudicación")
            Me.ResetLabel()
        ElseIf _tag = "11" Then
            Me.CurrentColor = Drawing.Color.Yellow
            RaiseEvent EstadoModificado(Me.ID, "En espera")
            Me.ResetLabel()
        End If
    End Sub

    Private Sub PrepareForm()
        ' Built once per control and reused for every numeric edit.
        Me.form.Width = 400
        Me.form.Height = 300
        Me.form.StartPosition = FormStartPosition.CenterScreen
        Me.form.FormBorderStyle = Windows.Forms.FormBorderStyle.None

        ' The picker offers only 1 to 100, boxed as Integer items.
        For count As Integer = 1 To 100
            Me.combo.Items.Add(count)
        Next

        Me.combo.Width = 300
        Me.combo.Top = 100
        Me.combo.Left = 50
        Me.combo.Font = New Font("Sans Serif", 20, FontStyle.Regular)
        ' DropDownList allows only listed values, so SelectedItem always holds one of the 100
        ' integers once a choice is made.
        Me.combo.DropDownStyle = ComboBoxStyle.DropDownList

        Me.form.Controls.Add(Me.combo)

        Me.button.Text = "Aceptar"
        Me.button.Width = 200
        Me.button.Height = 60
        Me.button.Top = 160
        Me.button.Left = 100
        Me.button.Font = New Font("Sans Serif", 16, FontStyle.Regular)

        AddHandler button.Click, AddressOf SaveValue

        Me.form.Controls.Add(Me.button)
    End Sub

    Private Sub SaveValue(ByVal sender As Object, ByVal e As System.EventArgs)
        ' CurrentAction, set by MenuChoice, decides whether the value is the table number or the
        ' diners; only the diners change raises an event.
        Select Case Me.CurrentAction
            Case 1
                Me.CurrentNumber = Me.combo.SelectedItem
            Case 2
                Me.CurrentPeople = Me.combo.SelectedItem
                RaiseEvent ComensalesModificados(Me)
        End Select

        ' The label is redrawn before the modal picker closes, so ShowDialog returns with the new
        ' text shown.
        Me.ResetLabel()
        Me.form.Close()
    End Sub

    Private Sub ResetLabel()
        ' Shadows the field: a locked table paints in the colour of its state.
        Dim CurrentColor As Color = Me.ColorVisible()
        ' Only non-empty text is rewritten, so walls and stools stay blank; CurrentNumber and
        ' CurrentPeople here are the fields.
        If Not String.IsNullOrEmpty(Me.lbInfo.Text) Then Me.lbInfo.Text = String.Format("M{0}{2}{1}P", CurrentNumber, CurrentPeople, vbCrLf)
        Me.lbChairTop.BackColor = CurrentColor
        Me.lbChairBottom.BackColor = CurrentColor
        Me.lbChairLeft.BackColor = CurrentColor
        Me.lbChairRight.BackColor = CurrentColor
        Me.lbInfo.BackColor = CurrentColor

        ' Same brightness rule as FormatLabel, applied to the colour just shown.
        If (CInt(Me.lbInfo.BackColor.R) + Me.lbInfo.BackColor.G + Me.lbInfo.BackColor.B) / 3 > 128 Then
            Me.lbInfo.ForeColor = Drawing.Color.Black
        Else
            Me.lbInfo.ForeColor = Drawing.Color.White
        End If
    End Sub

    ''' <summary>
    ''' Colours of the frmMenuTPV legend: Disponible, Sentados mesa, Cuenta pedida, Finalizada.
    ''' </summary>
    Private Function ColorVisible() As Color
        ' Unlocked elements, and walls and stools in any mode, show their stored colour.
        If Not Me.Locked OrElse Me.CurrentType <> TipoElemento.Mesa Then Return Me.CurrentColor
        Select Case Me.CurrentState
            Case EstadoMesa.Libre : Return Drawing.Color.Green
            Case EstadoMesa.Ocupada : Return Drawing.Color.FromArgb(118, 207, 225)
            Case EstadoMesa.Impresa : Return Drawing.Color.FromArgb(252, 151, 0)
            Case EstadoMesa.Bloqueada : Return Drawing.Color.Silver
        End Select
        ' A state value outside the four listed falls back to the stored colour.
        Return Me.CurrentColor
    End Function

    Private Sub PadreResize(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.Parent Is Nothing Then Exit Sub

        ' Always scaled from the baseline: with a baseline parent 800 wide, Left 100 and width 60,
        ' a parent of 400 gives Left 50 and width 30, which is raised to the minimum of 40.
        Me.Left = CDbl((Me.Parent.Width * Me._left_inicial)) / CDbl(Me._padre_width_inicial)
        Me.Top = CDbl((Me.Parent.Height * Me._top_inicial)) / CDbl(Me._padre_height_inicial)

        Dim _ancho As Integer = CDbl((Me.Parent.Width * Me._width_inicial)) / CDbl(Me._padre_width_inicial)
        If _ancho >= Me.MinWidth Then
            Me.Width = _ancho
        Else
            Me.Width = Me.MinWidth
        End If

        ' Same rule vertically, with the same clamp to MinHeight.
        Dim _alto As Integer = CDbl((Me.Parent.Height * Me._height_inicial)) / CDbl(Me._padre_height_inicial)
        If _alto >= Me.MinHeight Then
            Me.Height = _alto
        Else
            Me.Height = Me.MinHeight
        End If
    End Sub

End Class
