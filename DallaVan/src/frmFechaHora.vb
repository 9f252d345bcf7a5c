''' <summary>
''' Lets the user set a working date and time, which is kept as a whole-second offset from the
''' system clock, along with a time-format choice. The constructor reads both values from the first
''' config row, using 0 when a value is null or non-numeric. Load shows the system clock shifted by
''' that offset. Saving recomputes the offset from the picked date and time and stores it together
''' with the selected format index.
''' </summary>
Public Class frmFechaHora
    Dim config As DataTable = Nothing
    Dim DiferenciaHoraria As Integer = 0
    Dim FormatoHora As Integer = 0

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        config = db.GetConfig
        If config.Rows.Count > 0 Then
            If Not IsDBNull(config.Rows(0).Item("DiferenciaHoraria")) AndAlso IsNumeric(config.Rows(0).Item("DiferenciaHoraria")) Then
                DiferenciaHoraria = config.Rows(0).Item("DiferenciaHoraria")
            Else
                DiferenciaHoraria = 0
            End If
            If Not IsDBNull(config.Rows(0).Item("FormatoHora")) AndAlso IsNumeric(config.Rows(0).Item("FormatoHora")) Then
                FormatoHora = config.Rows(0).Item("FormatoHora")
            End If
        End If
        ' Add any initialization after the InitializeComponent() call.
    End Sub


    Private Sub frmFechaHora_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim ahora As DateTime = Date.Now
        ' Rebuilding the value from its parts drops the milliseconds, so the offset stays in whole
        ' seconds.
        Dim dt As DateTime = New DateTime(ahora.Year, ahora.Month, ahora.Day, ahora.Hour, ahora.Minute, ahora.Second)
        dt = dt.AddSeconds(DiferenciaHoraria)

        dtCalendar.Value = dt
        dtHour.Value = dt
        ' The stored format is used directly as a combo index, and stays 0 when no valid value was
        ' read.
        cboFormato.SelectedIndex = FormatoHora
    End Sub

    Private Sub btGuardar_Click(sender As Object, e As EventArgs) Handles btGuardar.Click
        Dim ahora As DateTime = Date.Now
        Dim dtDif As DateTime = New DateTime(ahora.Year, ahora.Month, ahora.Day, ahora.Hour, ahora.Minute, ahora.Second)
        Dim dtdtTrabajo As DateTime = New DateTime(dtCalendar.Value.Year, dtCalendar.Value.Month, dtCalendar.Value.Day, dtHour.Value.Hour, dtHour.Value.Minute, dtHour.Value.Second)

        ' Example: with the system clock at 10:00:00 and 10:05:30 picked on the same day, the
        ' offset is 330. A picked time in the past gives a negative offset.
        DiferenciaHoraria = DateDiff(DateInterval.Second, dtDif, dtdtTrabajo)

        db.UpdateDiferenciaHoraria(DiferenciaHoraria, cboFormato.SelectedIndex)
        MessageBox.Show("Configuración de fecha/hora guardada correctamente", "Guardado", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
