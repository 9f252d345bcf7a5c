Public Class frmAbrirSesion

    Private Objetivo As Decimal

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CargaCabecera(Cabecera, "")
    End Sub

    Private Sub frmAbrirSesion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'No permitimos que se abra más de una sesión por máquina
        If SesionAbierta() Then
            ' SesionAbierta has already told the user why, so the form just closes.
            Me.Close()
        Else
            Dim Tabla As DataTable = db.GetConfig

            If Tabla.Rows.Count = 0 Then
                MessageBox.Show("No se puede abrir sesión en este TPV porque no ha sido configurado por un administrador", "No se puede abrir sesión", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Close()
                Me.Dispose()
            Else
                ' A non-numeric Efectivo value makes the expected cash 0.
                If IsNumeric(Tabla.Rows(0).Item("Efectivo")) Then
                    Objetivo = CDec(Tabla.Rows(0).Item("Efectivo"))
                Else
                    Objetivo = 0
                End If

                txtObjetivo.Text = String.Format("{0}€", FormatNumber(Objetivo, 2))
            End If

        End If
    End Sub

    Private Sub textboxes_KeyUp(sender As Object, e As KeyEventArgs) Handles txt01.KeyUp, txt02.KeyUp, txt05.KeyUp, txt010.KeyUp, txt020.KeyUp, txt050.KeyUp, txt1.KeyUp, txt2.KeyUp, txt5.KeyUp, txt10.KeyUp, txt20.KeyUp, txt50.KeyUp, txt100.KeyUp, txt200.KeyUp, txt500.KeyUp
        ' The total is rebuilt from zero on every key release, so editing a box never counts
        ' earlier entries twice.
        txtTotal.Text = CStr(0)

        AddValue(txt01.Text, 1)
        AddValue(txt02.Text, 1)
        AddValue(txt05.Text, 1)
        AddValue(txt010.Text, 1)
        AddValue(txt020.Text, 1)
        AddValue(txt050.Text, 1)
        AddValue(txt1.Text, 1)
        AddValue(txt2.Text, 1)
        AddValue(txt5.Text, 1)
        AddValue(txt10.Text, 1)
        AddValue(txt20.Text, 1)
        AddValue(txt50.Text, 1)
        AddValue(txt100.Text, 1)
        AddValue(txt200.Text, 1)
        AddValue(txt500.Text, 1)
    End Sub

    Private Sub textboxes_click(sender As Object, e As EventArgs) Handles txt01.Click, txt02.Click, txt05.Click, txt010.Click, txt020.Click, txt050.Click, txt1.Click, txt2.Click, txt5.Click, txt10.Click, txt20.Click, txt50.Click, txt100.Click, txt200.Click, txt500.Click
        ' Selecting all on click lets the next key press replace the default 0 instead of
        ' appending to it.
        DirectCast(sender, TextBox).SelectAll()
    End Sub

    Private Sub AddValue(ByVal iValue As String, ByVal iFactor As Decimal)
        ' Empty or non-numeric boxes add nothing and leave the expected-total colour as it was.
        If IsNumeric(iValue) Then
            txtTotal.Text = String.Format("{0}€", FormatNumber(CDec(txtTotal.Text) + (CDec(iValue) * iFactor), 2))

            ' The match is on the displayed text, so both totals must be formatted alike to count
            ' as equal.
            If txtTotal.Text <> txtObjetivo.Text Then
                txtObjetivo.ForeColor = Color.Crimson
            Else
                txtObjetivo.ForeColor = Color.FromArgb(54, 69, 88)
            End If
        End If
    End Sub

    Private Sub btGuardar_Click(sender As Object, e As EventArgs) Handles btGuardar.Click
        db.InsertSesion( _
            txt01.Text, txt02.Text, txt05.Text, txt010.Text, txt020.Text, txt050.Text, _
            txt1.Text, txt2.Text, txt5.Text, txt10.Text, txt20.Text, txt50.Text, txt100.Text, txt200.Text, txt500.Text, _
            txtIncidencias.Text)

        MessageBox.Show("Se ha abierto sesión", "Sesión abierta", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Hide()
        Me.Close()
        NewForm(Me.Owner, Formulario.frmMenuTPV, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    ''' <summary>
    ''' Returns True and shows who opened the session and when if any open session row comes back;
    ''' an empty table gives False.
    ''' </summary>
    Private Function SesionAbierta() As Boolean
        Dim Tabla As DataTable = db.GetSesionAbierta("")
        SesionAbierta = False

        If Tabla.Rows.Count = 0 Then
        Else
            With Tabla.Rows(0)
                MessageBox.Show(String.Format("Ya existe una sesión abierta por {0} en esta máquina{2}{2}{1}", _
                                             .Item("Nombre"), _
                                             .Item("FechaApertura"), _
                                             vbCrLf), _
                                       "No se puede abrir otra sesión", MessageBoxButtons.OK, _
                                       MessageBoxIcon.Exclamation)
            End With
            SesionAbierta = True
        End If
    End Function
End Class
