''' <summary>
''' Dialog that offers percentages from 0 to 100 in a combo box, starting at 0, and returns the
''' chosen text through Tag on Accept. Focus is moved to the combo by a one-shot 200 ms timer
''' started in Load, not directly.
''' </summary>
Public Class frmDescuentoPorcentaje

    Private WithEvents t As Timer = Nothing

    Private Sub frmDescuentoPorcentaje_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        t = New Timer
        t.Interval = 200
        t.Start()

    End Sub

    Private Sub t_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t.Tick

        cboDescuentoPorcentaje.Focus()

        ' Stopping and disposing the timer makes the focus move happen only once.
        t.Stop()
        t.Dispose()

    End Sub

    Private Sub Me_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        pnContenedor.Left = CInt((Me.Width / 2) - (pnContenedor.Width / 2))

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' Tag receives the combo's text rather than a number, so callers get a string.
        Me.Tag = cboDescuentoPorcentaje.Text
        Me.Close()

    End Sub

    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        For i As Integer = 0 To 100
            cboDescuentoPorcentaje.Items.Add(i)
        Next

        ' Preselects 0, so Accept without a choice returns "0".
        cboDescuentoPorcentaje.SelectedIndex = 0

    End Sub
End Class
