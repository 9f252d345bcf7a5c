''' <summary>
''' Company details. The id stays -1 and the strings stay empty until loaded or set.
''' </summary>
Public Class Empresa

    ''' <summary>
    ''' Setting id back to -1 through the property looks the same as a record that was never loaded,
    ''' because nothing else marks whether values were loaded.
    ''' </summary>
    Private _id As Integer = -1
    Private _nombre As String = String.Empty
    Private _cif As String = String.Empty
    Private _direccion As String = String.Empty
    Private _codigopostal As String = String.Empty
    Private _poblacion As String = String.Empty
    Private _provincia As String = String.Empty
    Private _telefono As String = String.Empty
    Private _email As String = String.Empty
    Private _web As String = String.Empty
    Private _adminPass As String = String.Empty
    ''' <summary>
    ''' Nothing on a Date gives Date.MinValue, not a null.
    ''' </summary>
    Private _fechaRenovacion As Date = Nothing
    ''' <summary>
    ''' This starts at 0 rather than -1, so a zero Version does not by itself show whether values
    ''' were set.
    ''' </summary>
    Private _version As Integer = 0

    ''' <summary>
    ''' Every property below is a plain pass-through. The setters accept any value, Nothing
    ''' included, so a string property can return Nothing despite its String.Empty default.
    ''' </summary>
    Public Property id As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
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

    Public Property CIF As String
        Get
            Return _cif
        End Get
        Set(ByVal value As String)
            _cif = value
        End Set
    End Property

    Public Property Direccion As String
        Get
            Return _direccion
        End Get
        Set(ByVal value As String)
            _direccion = value
        End Set
    End Property

    Public Property CodigoPostal As String
        Get
            Return _codigopostal
        End Get
        Set(ByVal value As String)
            _codigopostal = value
        End Set
    End Property

    Public Property Poblacion As String
        Get
            Return _poblacion
        End Get
        Set(ByVal value As String)
            _poblacion = value
        End Set
    End Property

    Public Property Provincia As String
        Get
            Return _provincia
        End Get
        Set(ByVal value As String)
            _provincia = value
        End Set
    End Property

    Public Property Telefono As String
        Get
            Return _telefono
        End Get
        Set(ByVal value As String)
            _telefono = value
        End Set
    End Property

    Public Property Email As String
        Get
            Return _email
        End Get
        Set(ByVal value As String)
            _email = value
        End Set
    End Property

    Public Property Web As String
        Get
            Return _web
        End Get
        Set(ByVal value As String)
            _web = value
        End Set
    End Property


    Public Property AdminPass As String
        Get
            Return _adminPass
        End Get
        Set(ByVal value As String)
            _adminPass = value
        End Set
    End Property


    ''' <summary>
    ''' Comparing with Date.MinValue, or with Nothing, which VB turns into the same value, tells
    ''' whether the date was never set. The setter does no range check.
    ''' </summary>
    Public Property FechaRenovacion As Date
        Get
            Return _fechaRenovacion
        End Get
        Set(ByVal value As Date)
            _fechaRenovacion = value
        End Set
    End Property

    Public Property Version As Integer
        Get
            Return _version
        End Get
        Set(ByVal value As Integer)
            _version = value
        End Set
    End Property


    ''' <summary>
    ''' Copies every value as given. Nothing is checked or trimmed.
    ''' </summary>
    Public Sub New(ByVal id As Integer, _
                   ByVal Nombre As String, _
                   ByVal CIF As String, _
                   ByVal Direccion As String, _
                   ByVal CodigoPostal As String, _
                   ByVal Poblacion As String, _
                   ByVal Provincia As String, _
                   ByVal Telefono As String, _
                   ByVal Email As String, _
                   ByVal Web As String, _
                   ByVal AdminPass As String, _
                   ByVal FechaRenovacion As Date, _
                   ByVal Version As Integer)

        ' An argument passed as Nothing is stored as Nothing, not replaced by String.Empty.
        _id = id
        _nombre = Nombre
        _cif = CIF
        _direccion = Direccion
        _codigopostal = CodigoPostal
        _poblacion = Poblacion
        _provincia = Provincia
        _telefono = Telefono
        _email = Email
        _web = Web
        _adminPass = AdminPass
        _fechaRenovacion = FechaRenovacion
        _version = Version

    End Sub

    ''' <summary>
    ''' Reads only the first row and ignores the rest. An empty table leaves every default in place,
    ''' id -1 included. AdminPass, FechaRenovacion and Version are not read here and keep their
    ''' defaults. A DBNull in any read column throws InvalidCastException on assignment.
    ''' </summary>
    Public Sub New(ByVal dt As DataTable)

        ' A Nothing table throws NullReferenceException here, before any field changes.
        If dt.Rows.Count > 0 Then

            ' With evaluates dt.Rows(0) once. Each .Item call looks up its column by name, so a
            ' column missing from the table throws ArgumentException.
            With dt.Rows(0)
                ' Item returns Object, and assigning it straight to an Integer compiles only with
                ' Option Strict Off. The runtime conversion turns 7 or "7" into 7, but "abc"
                ' throws InvalidCastException.
                _id = .Item("id")
                _nombre = .Item("Nombre")
                ' Non-string values are stored as their text form, so a numeric CIF column holding
                ' 12345 becomes "12345".
                _cif = .Item("CIF")
                _direccion = .Item("Direccion")
                _codigopostal = .Item("CodigoPostal")
                _poblacion = .Item("Poblacion")
                _provincia = .Item("Provincia")
                _telefono = .Item("Telefono")
                _email = .Item("Email")
                _web = .Item("Web")
            End With

        End If

    End Sub

    ''' <summary>
    ''' List and combo controls with no DisplayMember show this name.
    ''' </summary>
    Public Overrides Function ToString() As String
        ' This gives an empty string for a fresh or unloaded instance, and Nothing if Nombre was
        ' set to Nothing.
        Return _nombre
    End Function

End Class
