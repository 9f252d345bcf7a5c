' Builds a staff user from the database during construction and exposes the result only through
' read-only properties. The permission table is fetched once, before the id is examined, and each
' branch turns its rows into a list of permission names; only the ordinary branch also queries the
' user table.
Imports System.Data.OleDb

''' <summary>
''' A staff user and their permission names. Ids 9999 and 6666 get a fixed name, the password of
''' the setting SuperadminPassword or of the company, and receive every permission row returned.
''' Any other id is read from the user table, and its permission rows are filtered by idUsuario.
''' </summary>
Public Class Usuario
    ''' <summary>
    ''' -1 is only the field default; the constructor always replaces it with the id passed in, even
    ''' when no user row is found.
    ''' </summary>
    Private _id As Integer = -1
    Private _nombre As String = String.Empty
    Private _telefono As String = String.Empty
    Private _foto As Byte() = Nothing
    ''' <summary>
    ''' Stays Nothing, not an empty list, when no permission row is added, so callers must test
    ''' Permisos for Nothing before using it.
    ''' </summary>
    Private _permisos As List(Of String) = Nothing
    Private _password As String = String.Empty

    Sub New(ByVal id_usuario As Integer)
        Dim dbPermisos As DataTable

        dbPermisos = db.GetPermisosUsuario(id_usuario)
        _id = id_usuario

        Select Case id_usuario
            Case 9999               'Superadministrador
                _nombre = "Superadministrador"
                ' AppSettings returns Nothing when the key is absent, which leaves Password as
                ' Nothing for this user.
                _password = Configuration.ConfigurationManager.AppSettings("SuperadminPassword")

                ' Crear la lista de permisos
                For Each rowPermisos As DataRow In dbPermisos.Rows
                    If _permisos Is Nothing Then
                        _permisos = New List(Of String)
                    End If
                    _permisos.Add(rowPermisos("Nombre").ToString)
                Next
            Case 6666
                _nombre = "Administrador"
                _password = AdminPassword
                ' Crear la lista de permisos
                For Each rowPermisos As DataRow In dbPermisos.Rows
                    If _permisos Is Nothing Then
                        _permisos = New List(Of String)
                    End If
                    _permisos.Add(rowPermisos("Nombre").ToString)
                Next
            Case Else
                Dim dbUsuarios As DataTable = db.GetUsuario(id_usuario)

                ' Exactly one row is required; with none or several, name, phone, photo and
                ' password keep their empty defaults while ID still holds the requested id.
                If dbUsuarios.Rows.Count = 1 Then
                    _nombre = dbUsuarios.Rows(0)("Nombre").ToString
                    _telefono = dbUsuarios.Rows(0)("Telefono").ToString
                    ' TryCast yields Nothing when the column holds DBNull or anything that is not
                    ' a byte array.
                    _foto = TryCast(dbUsuarios.Rows(0)("Foto"), Byte())
                    _password = dbUsuarios.Rows(0)("Password").ToString
                End If

                ' Crear la lista de permisos
                For Each rowPermisos As DataRow In dbPermisos.Rows
                    ' Compared as text: a row whose idUsuario is 12 matches id 12 because both
                    ' render as "12". Duplicate rows add the same permission name twice.
                    If rowPermisos("idUsuario").ToString = id_usuario.ToString Then
                        If _permisos Is Nothing Then
                            _permisos = New List(Of String)
                        End If
                        _permisos.Add(rowPermisos("Nombre").ToString)
                    End If
                Next
        End Select

    End Sub

    Public ReadOnly Property [ID] As Integer
        Get
            Return _id
        End Get
    End Property

    Public ReadOnly Property [Nombre] As String
        Get
            Return _nombre
        End Get
    End Property

    Public ReadOnly Property [Password] As String
        Get
            Return _password
        End Get
    End Property

    Public ReadOnly Property [Telefono] As String
        Get
            Return _telefono
        End Get
    End Property

    Public ReadOnly Property [Foto] As Byte()
        Get
            Return _foto
        End Get
    End Property

    Public ReadOnly Property Permisos() As List(Of String)
        Get
            Return _permisos
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return _nombre
    End Function
End Class
