''' <summary>
''' Records one cash movement with a mandatory comment. The save handler reads an optional incoming
''' and outgoing amount and refuses valid amounts of zero or less, or both at once. It folds them
''' into one signed figure (positive in, negative out), asks for confirmation, stores it through
''' db.InsertOtroMovimiento and clears the inputs. The constructor first fills the header through
''' CargaCabecera.
''' </summary>
Public Class frmOtroMotivo

#Region "Propiedades"
    ''' <summary>
    ''' Constructor por defecto
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CargaCabecera(Cabecera, "")

    End Sub

#End Region

#Region "Guardar"
    ''' <summary>
    ''' Guarda el motivo 
    ''' </summary>
    Private Sub btGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btGuardar.Click

        Dim textoComentarios As String = String.Empty
        ' Amounts stay at 0 when their field is not valid, so 0 later means "not entered".
        Dim textoImporteEntrada As Decimal = 0.0
        Dim textoImporteSalida As Decimal = 0.0
        Dim textoImporteFinal As Decimal = 0.0

        If (txtImporteEntrada.IsValid) Then
            'Si el importe está vacío o es negativo
            If (CDec(txtImporteEntrada.Text) > 0) Then
                textoImporteEntrada = txtImporteEntrada.Text
            Else
                MessageBox.Show("No se admiten valores negativos o cero", "Sólo valores positivos", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If

        If txtImporteSalida.IsValid Then
            If (CDec(txtImporteSalida.Text) > 0) Then
                textoImporteSalida = txtImporteSalida.Text
            Else
                MessageBox.Show("No se admiten valores negativos o cero", "Sólo valores positivos", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If

        'Si los dos tienen importe no se puede registrar el movimiento
        If (textoImporteEntrada <= 0) OrElse (textoImporteSalida <= 0) Then
        Else
            ' Reached only when both amounts are above zero; if either is 0 the movement goes on.
            MessageBox.Show("No puede introducir a la vez una entrada y una salida", "Sólo un movimiento a la vez", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If (textoImporteEntrada > 0) Then
            textoImporteFinal = Math.Round(textoImporteEntrada, 2)
        ElseIf (textoImporteSalida > 0) Then
            ' Exits are negated before rounding to two decimals, e.g. an exit of 12.346 becomes
            ' -12.35.
            textoImporteFinal = Math.Round(textoImporteSalida * -1, 2)
        End If

        ' The comment is checked after the amounts, so an amount error is reported first.
        If txtComentarios.IsValid Then
            textoComentarios = txtComentarios.Text
        Else
            MessageBox.Show("Debe introducir un comentario", "Comentario obligatorio", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' A final value of 0 means neither amount was given, which is confirmed as an opening
        ' without money; the exit prompt shows the amount as positive.
        If (textoImporteFinal > 0) Then
            If MessageBox.Show(String.Format("¿Confirma una entrada de {0}€ en caja?", textoImporteFinal), "Confirmar entrada", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        ElseIf (textoImporteFinal < 0) Then
            If MessageBox.Show(String.Format("¿Confirma una salida de {0}€ de caja?", textoImporteFinal * -1), "Confirmar salida", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        Else
            If MessageBox.Show("¿Confirma una apertura de caja sin entrada ni salida de dinero?", "Confirmar apertura", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        End If

        ' The stored amount keeps its sign, and clearing the fields leaves the form ready for the
        ' next movement.
        db.InsertOtroMovimiento(textoImporteFinal, CStr(txtComentarios.Text))
        txtComentarios.Clear()
        txtImporteEntrada.Clear()
        txtImporteSalida.Clear()
        MessageBox.Show("Apertura registrada", "Apertura registrada", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

#End Region

End Class
