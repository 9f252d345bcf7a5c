''' <summary>
''' On-screen keyboard. Each key is typed into the focused control with SendKeys, so that control
''' gets its KeyDown, KeyPress and KeyUp. The keys can't be selected, so the focus stays where it is.
''' </summary>
Public Class Teclado
    Inherits UserControl

    ' Teclas por filas, en el orden del recurso "Teclado" de DallaVan (1-9, Q-P, A-L, Z-M),
    ' más el 0, la Ñ, los signos de los correos y las teclas especiales. "Texto*n" ocupa n columnas.
    Private Shared ReadOnly Filas() As String = {
        "1 2 3 4 5 6 7 8 9 0 Borrar",
        "Q W E R T Y U I O P @",
        "A S D F G H J K L Ñ _",
        "Z X C V B N M , . -",
        "Mayús*2 Espacio*7 Intro*2"}
    Private Const Columnas As Integer = 11

    Private Mayusculas As Boolean = True

    ' Mono (X11) envía cada carácter como la tecla de ese código en el teclado de EE. UU.:
    ' @ y _ van con Mayúsculas, y la Ñ no existe (la escribe en la caja de texto con el foco).
    Private Shared ReadOnly EnMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing

    Public Sub New()
        SetStyle(ControlStyles.Selectable, False)
        For f As Integer = 0 To Filas.Length - 1
            Dim teclas() As String = Filas(f).Split(" "c)
            Dim col As Single = (Columnas - teclas.Sum(Function(t) Ancho(t))) / 2
            For Each t As String In teclas
                Dim k As New Tecla With {.Text = t.Split("*"c)(0), .Fila = f, .Columna = col, .Ancho = Ancho(t)}
                AddHandler k.Click, AddressOf Tecla_Click
                Controls.Add(k)
                col += k.Ancho
            Next
        Next
    End Sub

    Private Shared Function Ancho(t As String) As Integer
        Return If(t.Contains("*"), CInt(t.Split("*"c)(1)), 1)
    End Function

    ''' <summary>Places the keys on the grid; Height 0 (keyboard hidden) gives empty keys.</summary>
    Protected Overrides Sub OnResize(e As EventArgs)
        MyBase.OnResize(e)
        Dim u As Single = Width / Columnas, h As Integer = Height \ Filas.Length
        For Each k As Tecla In Controls
            k.SetBounds(CInt(k.Columna * u) + 2, k.Fila * h + 2, Math.Max(0, CInt(k.Ancho * u) - 4), Math.Max(0, h - 4))
        Next
    End Sub

    Private Sub Tecla_Click(sender As Object, e As EventArgs)
        Dim t As String = CType(sender, Tecla).Text
        Select Case t
            Case "Mayús"
                Mayusculas = Not Mayusculas
                For Each k As Tecla In Controls
                    If k.Text.Length = 1 Then k.Text = If(Mayusculas, k.Text.ToUpper, k.Text.ToLower)
                Next
            Case "Borrar" : SendKeys.Send("{BACKSPACE}")
            Case "Intro" : SendKeys.Send("{ENTER}")
            Case "Espacio" : SendKeys.Send(" ")
            Case Else
                If EnMono AndAlso t.ToUpper = "Ñ" Then
                    Dim c As Control = FindForm()
                    Do While TypeOf c Is ContainerControl AndAlso CType(c, ContainerControl).ActiveControl IsNot Nothing
                        c = CType(c, ContainerControl).ActiveControl
                    Loop
                    If TypeOf c Is TextBoxBase Then CType(c, TextBoxBase).SelectedText = t
                    Return
                End If
                If EnMono Then t = If(t = "@", "+2", If(t = "_", "+-", t))
                SendKeys.Send(t)
        End Select
    End Sub

    ''' <summary>A key that never takes the focus.</summary>
    Private Class Tecla
        Inherits Button
        Public Fila As Integer
        Public Columna As Single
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
