Imports System.Drawing.Printing

''' <summary>
''' Receipt built line by line, in call order, and printed on a receipt printer as one page
''' whose height fits the content. It draws in points: Mono places printed text in points whatever
''' the page unit, so points land the same on every platform.
''' </summary>
Public Class Ticket

    Private Const Ancho As Integer = 204        ' ancho imprimible en puntos, 72 mm
    Private Const Margen As Integer = 6
    Private Const AnchoCantidad As Integer = 25
    Private Const AnchoImporte As Integer = 58
    Private Const Separador As String = "=================================="

    Private ReadOnly Fuente As New Font("Arial", 8)
    Private ReadOnly Negrita As New Font("Arial", 8, FontStyle.Bold)
    ' Cada línea: tipo ("C" centrada, "N" centrada en negrita, "I" artículo, "T" total) y sus textos.
    Private ReadOnly Lineas As New List(Of String())

    ''' <summary>Logo at the top, scaled down to the paper width and centred.</summary>
    Public Property HeaderImage As Image

    ''' <summary>Centred line; Nothing or "" gives a blank line.</summary>
    Public Sub AddHeaderLine(s As String)
        Lineas.Add({"C", s})
    End Sub

    ''' <summary>Line always followed by a separator.</summary>
    Public Sub AddSubHeaderLine(s As String)
        Lineas.Add({"N", s})
        AddSeparador()
    End Sub

    Public Sub AddSeparador()
        Lineas.Add({"C", Separador})
    End Sub

    Public Sub AddItem(Cantidad As String, Articulo As String, Importe As String)
        Lineas.Add({"I", Cantidad, Articulo, Importe})
    End Sub

    ''' <summary>Same columns as AddItem, with no quantity, so totals line up with the items.</summary>
    Public Sub AddTotal(Articulo As String, Importe As String)
        Lineas.Add({"T", "", Articulo, Importe})
    End Sub

    Public Sub AddFooterLine(s As String)
        Lineas.Add({"C", s})
    End Sub

    Public Sub Print(Impresora As String, Optional Copias As Integer = 1)
        For i As Integer = 1 To Copias
            Using doc As PrintDocument = Documento(Impresora)
                doc.Print()
            End Using
        Next
    End Sub

    Public Sub Preview()
        Using doc As PrintDocument = Documento(Nothing), dlg As New PrintPreviewDialog With {.Document = doc}
            dlg.ShowDialog()
        End Using
    End Sub

    ''' <summary>One page sized to the content (PaperSize takes hundredths of an inch).</summary>
    Private Function Documento(Impresora As String) As PrintDocument
        Dim doc As New PrintDocument
        If Not String.IsNullOrEmpty(Impresora) Then doc.PrinterSettings.PrinterName = Impresora
        Dim alto As Integer
        Using bmp As New Bitmap(1, 1)
            Using g As Graphics = Graphics.FromImage(bmp)
                alto = CInt(Dibuja(g)) + Margen
            End Using
        End Using
        doc.DefaultPageSettings.PaperSize = New PaperSize("Ticket", (Ancho + 2 * Margen) * 100 \ 72, alto * 100 \ 72)
        doc.DefaultPageSettings.Margins = New Margins(0, 0, 0, 0)
        AddHandler doc.PrintPage, Sub(s, e) Dibuja(e.Graphics)
        Return doc
    End Function

    ''' <summary>Draws the ticket and returns the height used.</summary>
    Private Function Dibuja(g As Graphics) As Single
        g.PageUnit = GraphicsUnit.Point
        Dim y As Single = Margen
        If HeaderImage IsNot Nothing Then
            Dim w As Single = Math.Min(Ancho, HeaderImage.Width), h As Single = HeaderImage.Height * w / HeaderImage.Width
            g.DrawImage(HeaderImage, Margen + (Ancho - w) / 2, y, w, h)
            y += h + 4
        End If
        ' Sin recorte: en la vista previa Mono no pone el texto dentro de su rectángulo y lo perdería.
        Dim izquierda As New StringFormat(StringFormatFlags.NoClip)
        Dim centro As New StringFormat(izquierda) With {.Alignment = StringAlignment.Center}
        Dim derecha As New StringFormat(izquierda) With {.Alignment = StringAlignment.Far}
        For Each l As String() In Lineas
            Dim f As Font = If(l(0) = "N", Negrita, Fuente)
            Dim alto As Single = Fuente.GetHeight(g)
            If l(0) = "C" OrElse l(0) = "N" Then
                If Not String.IsNullOrEmpty(l(1)) Then alto = g.MeasureString(l(1), f, Ancho).Height
                g.DrawString(l(1), f, Brushes.Black, New RectangleF(Margen, y, Ancho, alto), centro)
            Else
                Dim anchoArticulo As Integer = Ancho - AnchoCantidad - AnchoImporte
                alto = Math.Max(alto, g.MeasureString(l(2), f, anchoArticulo).Height)
                g.DrawString(l(1), f, Brushes.Black, New RectangleF(Margen, y, AnchoCantidad, alto), izquierda)
                g.DrawString(l(2), f, Brushes.Black, New RectangleF(Margen + AnchoCantidad, y, anchoArticulo, alto), izquierda)
                g.DrawString(l(3), f, Brushes.Black, New RectangleF(Margen + Ancho - AnchoImporte, y, AnchoImporte, alto), derecha)
            End If
            y += alto
        Next
        Return y
    End Function

End Class
