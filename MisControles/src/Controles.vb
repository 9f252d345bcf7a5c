''' <summary>
''' Styled standard controls of the forms. The designers write every visual property on each
''' instance, so these are plain subclasses.
''' </summary>
Public Class Etiqueta
    Inherits Label
End Class

Public Class EtiquetaConFondo
    Inherits Label
End Class

Public Class BotonAzul
    Inherits Button
End Class

Public Class BotonGris
    Inherits Button
End Class

Public Class Imagen
    Inherits PictureBox
End Class

''' <summary>
''' Grid of the lists. The columns a screen hid stay hidden when the grid builds its bound columns
''' again (Mono does so when the grid is first shown), and the visible ones fill its width.
''' </summary>
Public Class Tabla
    Inherits DataGridView

    Private ReadOnly ocultas As New HashSet(Of String)
    Private repartidas As New List(Of DataGridViewColumn)

    ''' <summary>
    ''' Mono shares the width among the Fill columns when they are added, not again when some are
    ''' hidden: the first paint after the visible columns change lays them out, as .NET does.
    ''' </summary>
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim visibles As List(Of DataGridViewColumn) = Me.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).ToList()
        If Not visibles.SequenceEqual(repartidas) Then
            repartidas = visibles
            Me.PerformLayout()
        End If
        MyBase.OnPaint(e)
    End Sub

    Protected Overrides Sub OnColumnRemoved(e As DataGridViewColumnEventArgs)
        If Not e.Column.Visible Then ocultas.Add(e.Column.Name)
        MyBase.OnColumnRemoved(e)
    End Sub

    Protected Overrides Sub OnDataBindingComplete(e As DataGridViewBindingCompleteEventArgs)
        For Each c As DataGridViewColumn In Me.Columns
            If ocultas.Contains(c.Name) Then c.Visible = False
        Next
        ocultas.Clear()
        MyBase.OnDataBindingComplete(e)
    End Sub
End Class

Public Class Tick
    Inherits CheckBox
End Class

Public Class Opcion
    Inherits RadioButton
End Class

Public Class Agrupador
    Inherits GroupBox
End Class

Public Class CheckList
    Inherits CheckedListBox
End Class

Public Class Lista
    Inherits ListBox
End Class

''' <summary>
''' Tiles of categories, images and tickets. Callers test SelectedItems.Count = 1.
''' </summary>
Public Class SelectorVisual
    Inherits ListView

    Public Sub New()
        Me.View = View.Tile
        Me.MultiSelect = False
    End Sub
End Class

''' <summary>
''' Text box validated by the rules in its Tag: "EMPTY" = required, "NUMBERS" = numeric or empty.
''' </summary>
Public Class CajaTexto
    Inherits TextBox

    Public Function IsValid() As Boolean
        Return Validacion.Valida(Me, Me.Text)
    End Function
End Class

''' <summary>
''' Multi-line text box with the rules of CajaTexto.
''' </summary>
Public Class CajaTextoGrande
    Inherits TextBox

    Public Sub New()
        Me.Multiline = True
        Me.ScrollBars = ScrollBars.Vertical
        Me.AcceptsReturn = True
    End Sub

    Public Function IsValid() As Boolean
        Return Validacion.Valida(Me, Me.Text)
    End Function
End Class

''' <summary>
''' Combo whose Tag "EMPTY" makes a selection required.
''' </summary>
Public Class Combo
    Inherits ComboBox

    Public Function IsValid() As Boolean
        Return Validacion.Valida(Me, If(Me.SelectedIndex = -1, "", "x"), False)
    End Function

    ''' <summary>
    ''' Selects the item whose value reads the same as the given one, as data-bound lists do on
    ''' .NET: a value read as text finds the item whose value is a number.
    ''' </summary>
    Public Shadows Property SelectedValue As Object
        Get
            Return MyBase.SelectedValue
        End Get
        Set(value As Object)
            If value IsNot Nothing Then
                For i As Integer = 0 To Me.Items.Count - 1
                    If Convert.ToString(FilterItemOnProperty(Me.Items(i), Me.ValueMember)) = Convert.ToString(value) Then
                        Me.SelectedIndex = i
                        Return
                    End If
                Next
            End If
            MyBase.SelectedValue = value
        End Set
    End Property
End Class

Friend Module Validacion
    Private ReadOnly ColorValido As Color = Color.FromArgb(222, 229, 239)

    ''' <summary>
    ''' Applies the Tag rules to Texto and colours the control: LightCoral when invalid, back to
    ''' the normal colour when it was LightCoral and is valid again.
    ''' </summary>
    Function Valida(ByVal c As Control, ByVal Texto As String, Optional ByVal Numeros As Boolean = True) As Boolean
        Dim reglas As String = " " & Convert.ToString(c.Tag).ToUpperInvariant() & " "
        Dim ok As Boolean = True
        If reglas.Contains(" EMPTY ") AndAlso String.IsNullOrWhiteSpace(Texto) Then ok = False
        If Numeros AndAlso reglas.Contains(" NUMBERS ") AndAlso Texto <> "" AndAlso Not IsNumeric(Texto) Then ok = False
        If Not ok Then
            c.BackColor = Color.LightCoral
        ElseIf c.BackColor = Color.LightCoral Then
            c.BackColor = ColorValido
        End If
        Return ok
    End Function
End Module
