''' <summary>
''' On-screen numeric keypad. Each key is typed into the focused control with SendKeys, so that
''' control gets its KeyDown, KeyPress and KeyUp. The keys can't be selected, so the focus stays where it is.
''' </summary>
Public Class TecladoNumerico
    Inherits UserControl

    ' Teclas por filas; "Texto*n" ocupa n columnas. La coma es el separador decimal de la cultura.
    Private Shared ReadOnly Filas() As String = {"7 8 9 ←", "4 5 6 C", "1 2 3 ,", "0*2 Intro*2"}
    Private Const Columnas As Integer = 4

    Public Sub New()
        SetStyle(ControlStyles.Selectable, False)
        For f As Integer = 0 To Filas.Length - 1
            Dim col As Integer = 0
            For Each t As String In Filas(f).Split(" "c)
                Dim p() As String = t.Split("*"c)
                Dim k As New Tecla With {.Text = p(0), .Fila = f, .Columna = col, .Ancho = If(p.Length > 1, CInt(p(1)), 1)}
                If k.Text = "," Then k.Text = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
                AddHandler k.Click, AddressOf Tecla_Click
                Controls.Add(k)
                col += k.Ancho
            Next
        Next
    End Sub

    ''' <summary>Places the keys on the grid; tolerates any size, 0 included.</summary>
    Protected Overrides Sub OnResize(e As EventArgs)
        MyBase.OnResize(e)
        Dim w As Integer = Width \ Columnas, h As Integer = Height \ Filas.Length
        For Each k As Tecla In Controls
            k.SetBounds(k.Columna * w + 2, k.Fila * h + 2, Math.Max(0, k.Ancho * w - 4), Math.Max(0, h - 4))
        Next
    End Sub

    Private Sub Tecla_Click(sender As Object, e As EventArgs)
        Select Case CType(sender, Tecla).Text
            Case "←" : SendKeys.Send("{BACKSPACE}")
            Case "Intro" : SendKeys.Send("{ENTER}")
            Case "C" : SendKeys.Send("^a{BACKSPACE}")     ' todo seleccionado y borrado (en Mono {DELETE} escribe un punto)
            Case Else : SendKeys.Send(CType(sender, Tecla).Text)
        End Select
    End Sub

    ''' <summary>A key that never takes the focus.</summary>
    Private Class Tecla
        Inherits Button
        Public Fila As Integer
        Public Columna As Integer
        Public Ancho As Integer

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            TabStop = False
            FlatStyle = FlatStyle.Flat
            BackColor = Color.FromArgb(54, 69, 88)
            ForeColor = Color.White
            Font = New Font("Segoe UI", 14.0!)
        End Sub
    End Class
End Class
