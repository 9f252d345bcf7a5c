''' <summary>
''' Top header of the TPV screens: company, restaurant, terminal and session, and the button that
''' closes the form ("Salir" on the general menu, "Volver" elsewhere). Filled by CargaCabecera.
''' </summary>
Public Class CabeceraTPV
    Inherits UserControl

    Private lbEmpresa As New Label
    Private lbRestaurante As New Label
    Private lbTPV As New Label
    Private lbSesion As New Label
    Private WithEvents btCerrar As New Button
    Private _esMenuGeneral As Boolean = False

    Public Sub New()
        Me.BackColor = Color.FromArgb(38, 50, 66)
        Me.ForeColor = Color.White
        Me.Size = New Size(1024, 133)
        Me.Font = New Font("Segoe UI", 12.0!)
        lbEmpresa.Font = New Font("Segoe UI", 20.0!, FontStyle.Bold)
        lbEmpresa.SetBounds(20, 10, 760, 40)
        lbRestaurante.SetBounds(20, 52, 760, 25)
        lbTPV.SetBounds(20, 78, 760, 25)
        lbSesion.SetBounds(20, 104, 760, 25)
        btCerrar.SetBounds(904, 30, 100, 70)
        btCerrar.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        btCerrar.FlatStyle = FlatStyle.Flat
        btCerrar.BackColor = Color.FromArgb(54, 69, 88)
        btCerrar.TabStop = False
        btCerrar.Text = "Volver"
        Me.Controls.AddRange(New Control() {lbEmpresa, lbRestaurante, lbTPV, lbSesion, btCerrar})
    End Sub

    Public Property NombreEmpresa As String
        Get
            Return lbEmpresa.Text
        End Get
        Set(value As String)
            lbEmpresa.Text = value
        End Set
    End Property

    Public Property NombreRestaurante As String
        Get
            Return lbRestaurante.Text
        End Get
        Set(value As String)
            lbRestaurante.Text = value
        End Set
    End Property

    Public Property NombreTPV As String
        Get
            Return lbTPV.Text
        End Get
        Set(value As String)
            lbTPV.Text = value
        End Set
    End Property

    Public Property Sesion As String
        Get
            Return lbSesion.Text
        End Get
        Set(value As String)
            lbSesion.Text = value
        End Set
    End Property

    Public Property TipoAcceso As String
    Public Property CambioAutomatico As Boolean
    Public Property EsMenuTPV As Boolean
    Public Property EsZonas As Boolean

    Public Property EsMenuGeneral As Boolean
        Get
            Return _esMenuGeneral
        End Get
        Set(value As Boolean)
            _esMenuGeneral = value
            btCerrar.Text = If(value, "Salir", "Volver")
        End Set
    End Property

    Private Sub btCerrar_Click(sender As Object, e As EventArgs) Handles btCerrar.Click
        If Me.FindForm() IsNot Nothing Then Me.FindForm().Close()
    End Sub
End Class

''' <summary>
''' Title header that NewForm adds to the back-office screens, with the button that closes them.
''' </summary>
Public Class CabeceraConfiguracion
    Inherits UserControl

    Private lbTitulo As New Label
    Private WithEvents btCerrar As New Button

    Public Sub New()
        Me.BackColor = Color.FromArgb(38, 50, 66)
        Me.ForeColor = Color.White
        Me.Size = New Size(1024, 133)
        lbTitulo.Font = New Font("Segoe UI", 20.0!, FontStyle.Bold)
        lbTitulo.SetBounds(20, 0, 860, 133)
        lbTitulo.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        lbTitulo.TextAlign = ContentAlignment.MiddleLeft
        btCerrar.SetBounds(904, 0, 100, 40)
        btCerrar.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        btCerrar.FlatStyle = FlatStyle.Flat
        btCerrar.BackColor = Color.FromArgb(54, 69, 88)
        btCerrar.Font = New Font("Segoe UI", 12.0!)
        btCerrar.TabStop = False
        btCerrar.Text = "Cerrar"
        Me.Controls.AddRange(New Control() {btCerrar, lbTitulo})
    End Sub

    Public Property Titulo As String
        Get
            Return lbTitulo.Text
        End Get
        Set(value As String)
            lbTitulo.Text = value
        End Set
    End Property

    Private Sub btCerrar_Click(sender As Object, e As EventArgs) Handles btCerrar.Click
        If Me.FindForm() IsNot Nothing Then Me.FindForm().Close()
    End Sub
End Class
