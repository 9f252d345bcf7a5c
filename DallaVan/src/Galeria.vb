''' <summary>
''' Holds one gallery entry, with its name, parent id, image bytes and restaurant id, either from
''' values passed in or by loading a single row by id. Nothing can change after construction, since
''' the properties are read-only.
''' </summary>
Public Class Galeria

    Private _ID As Integer
    Private _Nombre As String
    Private _Padre As Integer
    Private _Imagen As Byte()
    Private _Restaurante As Integer

    ''' <summary>
    ''' The image array reference is stored, not copied, so later changes to the caller's array show
    ''' through Imagen.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal Nombre As String, ByVal Padre As Integer, ByVal Imagen As Byte(), ByVal Restaurante As Integer)
        Me._ID = ID
        Me._Nombre = Nombre
        Me._Padre = Padre
        Me._Imagen = Imagen
        Me._Restaurante = Restaurante
    End Sub

    ''' <summary>
    ''' Fields are filled only when exactly one row comes back. Otherwise ID stays 0, not the
    ''' requested id, and Nombre and Imagen stay Nothing.
    ''' </summary>
    Public Sub New(ByVal ID As Integer)

        Dim dt As DataTable = db.GetGaleria(ID)

        ' Zero rows and more than one row are treated alike, and neither raises an error.
        If dt.Rows.Count = 1 Then

            Me._ID = ID
            ' ToString turns a DBNull name into an empty string.
            Me._Nombre = dt.Rows(0)("Nombre").ToString
            ' CInt throws on a DBNull parent or restaurant id.
            Me._Padre = CInt(dt.Rows(0)("idPadre"))
            ' A DBNull image throws InvalidCastException here.
            Me._Imagen = CType(dt.Rows(0)("Imagen"), Byte())
            Me._Restaurante = CInt(dt.Rows(0)("idRestaurante"))


        End If

    End Sub

    Public ReadOnly Property ID As Integer
        Get
            Return Me._ID
        End Get
    End Property

    Public ReadOnly Property Nombre As String
        Get
            Return Me._Nombre
        End Get
    End Property

    Public ReadOnly Property Padre As Integer
        Get
            Return Me._Padre
        End Get
    End Property

    Public ReadOnly Property Restaurante As Integer
        Get
            Return Me._Restaurante
        End Get
    End Property

    Public ReadOnly Property Imagen As Byte()
        Get
            ' This returns the stored array itself, or Nothing when loading found no single row.
            Return Me._Imagen
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return Me._Nombre
    End Function

End Class
