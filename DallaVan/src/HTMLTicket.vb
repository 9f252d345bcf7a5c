' Builds the HTML markup for a printed ticket by appending fragments to one private string, which
' the HTML property returns unchanged. Each Add method, and each assignment to HeaderImage,
' appends at the end. The order of calls is therefore the order on the ticket, and nothing in the
' class removes or resets content. Text passes through EscapeDataString before it goes into the
' markup, and the image is embedded inline as base64 BMP.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Web
Imports System.IO
Imports System.Convert

Public Class HTMLTicket

    Private _html As String = String.Empty
    Private _headerImage As Drawing.Image

    Public ReadOnly Property HTML As String
        Get
            Return _html
        End Get
    End Property

    ''' <summary>
    ''' Encodes the image as BMP in memory; the bytes feed the data URI built by the HeaderImage
    ''' setter, whose image/Bmp label matches this format.
    ''' </summary>
    Private Function turnImageToByteArray(ByVal img As Image) As Byte()
        Dim mst As MemoryStream = New MemoryStream()
        img.Save(mst, Drawing.Imaging.ImageFormat.Bmp)
        Return mst.ToArray()
    End Function

    ''' <summary>
    ''' Protects the euro sign from encoding, e.g. "5 € &amp; IVA" becomes "5 &amp;euro; &amp; IVA",
    ''' then "5 &amp;amp;euro; &amp;amp; IVA" after HtmlEncode, then "5 &amp;euro; &amp;amp; IVA"
    ''' once the double-encoded entity is undone. A literal "&amp;euro;" in the input ends up the
    ''' same way.
    ''' </summary>
    Private Function EscapeDataString(ByVal s As String) As String
        s = s.Replace("€", "&euro;")
        ' Captures however HtmlEncode renders the box-drawing corner so the Replace below can put
        ' the raw character back.
        Dim esquinaTicket As String = HttpUtility.HtmlEncode("└")
        s = HttpUtility.HtmlEncode(s)
        s = s.Replace("&amp;euro;", "&euro;")
        s = s.Replace(esquinaTicket, "└")
        Return s
    End Function

    Public Property HeaderImage() As Image
        Get
            Return _headerImage
        End Get
        Set(ByVal value As Image)
            _headerImage = value
            ' Every assignment appends another image paragraph, so setting the property twice
            ' prints two images; the getter returns only the last one assigned.
            Dim arr As Byte() = turnImageToByteArray(_headerImage)
            Dim b64 As String = Convert.ToBase64String(arr)
            _html &= String.Format("<p class=""HeaderImage""><img src=""data:image/Bmp;base64,{0}""></p>", b64)
        End Set
    End Property

    Public Sub AddHeaderLine(ByVal s As String)
        ' Null or empty text still emits a paragraph holding a non-breaking space, so a blank line
        ' stays in the output.
        If String.IsNullOrEmpty(s) Then
            _html &= "<p class=""HeaderLine"">&nbsp;</p>"
        Else
            _html &= "<p class=""HeaderLine"">" & EscapeDataString(s) & "</p>"
        End If
    End Sub

    Public Sub AddSubHeaderLine(ByVal s As String)
        ' There is no empty check here, and EscapeDataString calls Replace on its argument, so
        ' Nothing throws; AddItem and AddTotal behave the same way.
        _html &= "<p class=""SubHeaderLine"">" & EscapeDataString(s) & "</p>"
        _html &= "<p>==================================</p>"
    End Sub

    Public Sub AddSeparador()
        _html &= "<p>==================================</p>"
    End Sub

    Public Sub AddItem(ByVal Cantidad As String, ByVal Articulo As String, ByVal Importe As String)
        _html &= String.Format("<table><tr><td class=""Cantidad"">{0}</td><td class=""Articulo"">{1}</td><td class=""Importe"">{2}</td></tr></table>", EscapeDataString(Cantidad), EscapeDataString(Articulo), EscapeDataString(Importe))
    End Sub

    Public Sub AddTotal(ByVal Articulo As String, ByVal Importe As String)
        ' Leaves the quantity cell empty so the label and amount line up with the columns written
        ' by AddItem.
        _html &= String.Format("<table><tr><td class=""Cantidad""></td><td class=""Articulo"">{0}</td><td class=""Importe"">{1}</td></tr></table>", EscapeDataString(Articulo), EscapeDataString(Importe))
    End Sub

    Public Sub AddFooterLine(ByVal s As String)
        If String.IsNullOrEmpty(s) Then
            _html &= "<p class=""FooterLine"">&nbsp;</p>"
        Else
            _html &= "<p class=""FooterLine"">" & EscapeDataString(s) & "</p>"
        End If
    End Sub

End Class
