''' <summary>
''' Holds one client's contact and account data, built either from a database row via db.GetCliente
''' or from typed values. Both constructors funnel into init, the single place where fields are
''' assigned. Apart from id, which has a setter, every property is read-only. IsValid checks for the
''' minimum contact data a client needs.
''' </summary>
Public Class Cliente
    ''' <summary>
    ''' When the lookup does not return exactly one row, init is never called. In that case id and
    ''' Saldo stay 0, every string stays Nothing, Fecha stays Date.MinValue, and IsValid returns
    ''' False.
    ''' </summary>
    Sub New(ByVal id As Integer)
        Dim tablaCliente As DataTable = db.GetCliente(id)
        If tablaCliente.Rows.Count = 1 Then
            With tablaCliente.Rows(0)
                ' Every column is passed as text. Fecha, TipoSocio, Saldo and Mibelor are
                ' converted back to Date, Integer and Decimal with the current culture, and text
                ' that cannot be converted throws InvalidCastException.
                init(.Item("Nombre").ToString, .Item("NombreEmpresa").ToString, .Item("PersonaContacto").ToString, .Item("DNI").ToString, .Item("Telefono").ToString, .Item("Email").ToString, .Item("Direccion").ToString, .Item("Fecha").ToString, .Item("TipoSocio").ToString, .Item("Nacionalidad").ToString, .Item("Idioma").ToString, .Item("Saldo").ToString, .Item("Mibelor").ToString, .Item("id"))
            End With
        End If
    End Sub

    ''' <summary>
    ''' Typed values skip the string conversions done by the row-based constructor. When id is
    ''' omitted it defaults to 0, the same value a failed lookup leaves behind.
    ''' </summary>
    Sub New(ByVal nombre As String, _
            ByVal empresa As String, _
            ByVal persona As String, _
            ByVal dni As String, _
            ByVal telefono As String, _
            ByVal email As String, _
            ByVal direccion As String, _
            ByVal fecha As Date, _
            ByVal tipoSocio As Integer, _
            ByVal nacionalidad As String, _
            ByVal idioma As String, _
            ByVal saldo As Decimal, _
            ByVal mibelor As Integer, _
            Optional ByVal id As Integer = 0)
        init(nombre, empresa, persona, dni, telefono, email, direccion, fecha, tipoSocio, nacionalidad, idioma, saldo, mibelor, id)
    End Sub

    ''' <summary>
    ''' Because every assignment happens here, a new field needs adding in one place, plus the
    ''' argument lists of both constructor calls.
    ''' </summary>
    Private Sub init(ByVal nombre As String, _
            ByVal empresa As String, _
            ByVal persona As String, _
            ByVal dni As String, _
            ByVal telefono As String, _
            ByVal email As String, _
            ByVal direccion As String, _
            ByVal fecha As Date, _
            ByVal tipoSocio As Integer, _
            ByVal nacionalidad As String, _
            ByVal idioma As String, _
            ByVal saldo As Decimal, _
            ByVal mibelor As Integer, _
            Optional ByVal id As Integer = 0)
        _id = id
        _nombre = nombre
        _empresa = empresa
        _persona = persona
        _dni = dni
        _telefono = telefono
        _email = email
        _direccion = direccion
        _fecha = fecha
        _tipoSocio = tipoSocio
        _nacionalidad = nacionalidad
        _idioma = idioma
        _saldo = saldo
        _mibelor = mibelor
    End Sub
    Private _id As Integer
    ''' <summary>
    ''' This is the only property with a setter, so the key can change after construction while
    ''' every other value stays as built.
    ''' </summary>
    Property id As Integer
        Get
            Return _id
        End Get
        Set(value As Integer)
            _id = value
        End Set
    End Property

    Private _nombre As String
    ReadOnly Property Nombre As String
        Get
            Return _nombre
        End Get
    End Property

    Private _empresa As String
    ReadOnly Property Empresa As String
        Get
            Return _empresa
        End Get
    End Property

    Private _persona As String
    ReadOnly Property Persona As String
        Get
            Return _persona
        End Get
    End Property

    Private _dni As String
    ReadOnly Property DNI As String
        Get
            Return _dni
        End Get
    End Property

    Private _telefono As String
    ReadOnly Property Telefono As String
        Get
            Return _telefono
        End Get
    End Property

    Private _email As String
    ReadOnly Property Email As String
        Get
            Return _email
        End Get
    End Property

    Private _direccion As String
    ReadOnly Property Direccion As String
        Get
            Return _direccion
        End Get
    End Property

    Private _nacionalidad As String
    ReadOnly Property Nacionalidad As String
        Get
            Return _nacionalidad
        End Get
    End Property

    Private _idioma As String
    ReadOnly Property Idioma As String
        Get
            Return _idioma
        End Get
    End Property

    Private _tipoSocio As Integer
    ReadOnly Property TipoSocio As Integer
        Get
            Return _tipoSocio
        End Get
    End Property

    Private _mibelor As Integer
    ReadOnly Property Mibelor As Integer
        Get
            Return _mibelor
        End Get
    End Property

    Private _saldo As Decimal
    ReadOnly Property Saldo As Decimal
        Get
            Return _saldo
        End Get
    End Property

    Private _fecha As Date
    ReadOnly Property Fecha As Date
        Get
            Return _fecha
        End Get
    End Property

    ''' <summary>
    ''' Requires a name or company name, and also a phone or email; Nothing and empty strings both
    ''' count as missing. For example, empresa "Bar" with an empty nombre and only an email gives
    ''' True, while a name with neither phone nor email gives False. Or and And evaluate every
    ''' operand, which does not change the result here because IsNullOrEmpty has no side effects.
    ''' </summary>
    Public Function IsValid() As Boolean
        If (Not String.IsNullOrEmpty(_nombre) Or Not String.IsNullOrEmpty(_empresa)) And (Not String.IsNullOrEmpty(_telefono) Or Not String.IsNullOrEmpty(_email)) Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
