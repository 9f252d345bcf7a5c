''' <summary>
''' Prompts for the password of the user given to the constructor; a match stores it in Tag and
''' closes the form, a mismatch shows lbIncorrecta and clears the box.
''' </summary>
Public Class frmPassword
    Private _usuario As Usuario = Nothing
    Private WithEvents t As Timer


    Public Sub New(ByVal iUsuario As Usuario)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _usuario = iUsuario

    End Sub

    Private Sub frmPassword_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        t = New Timer()
        ' Focus goes to the box after 200 ms, and Tick stops the timer so this happens once.
        t.Interval = 200
        t.Start()
    End Sub

    Private Sub t_Tick(sender As Object, e As EventArgs) Handles t.Tick
        txtPassword.Focus()
        t.Stop()
    End Sub

    Private Sub frmPesar_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        pnContenedor.Left = Me.Width / 2 - pnContenedor.Width / 2
        ' Centers within the height above Teclado: form 800, Teclado 300, panel 200 gives Top 150.
        pnContenedor.Top = (Me.Height - Teclado.Height) / 2 - pnContenedor.Height / 2
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click

        If txtPassword.Text = _usuario.Password Then
            lbIncorrecta.Visible = False
            ' Tag is set only here, so after closing it holds the accepted password.
            Me.Tag = txtPassword.Text
            Me.Close()
        Else
            lbIncorrecta.Visible = True
            txtPassword.Clear()
        End If

    End Sub

    Private Sub txtPassword_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter runs the same check as the button.
            btnAceptar_Click(Me, EventArgs.Empty)
        End If
    End Sub
End Class
