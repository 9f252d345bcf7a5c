''' <summary>
''' Shows and toggles whether each payment method is enabled, keeping the database flag and a
''' colored button in step. On load, each row from db.GetFormasPago sets one button's caption and
''' color from its Activa column, matched by id 1 to 6. Each toggle handler treats its button's
''' caption as the current state, writes the opposite flag through db.UpdateFormaPago with that
''' method's fixed id, then flips caption and color so the next click reverses it. Two more buttons
''' open the gift card and discount coupon forms through NewForm.
''' </summary>
Public Class frmFormasPago


    ''' <summary>
    ''' Opens the gift card form with NewForm, passing zero, empty or Nothing for the remaining
    ''' arguments.
    ''' </summary>
    Private Sub btConfig5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btConfig5.Click
        NewForm(Me, Formulario.frmTarjetasRegalo, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    ''' <summary>
    ''' Opens the discount coupon form, with the same NewForm arguments as the gift card button.
    ''' </summary>
    Private Sub btConfig6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btConfig6.Click
        NewForm(Me, Formulario.frmCuponesDescuento, 0, 0, 0, Nothing, Nothing, "", "", Nothing, 0D, False, 1, 0, False, "", "")
    End Sub

    ''' <summary>
    ''' Toggles payment method id 6. The sender cast only works because this handler is wired to a
    ''' Button.
    ''' </summary>
    Private Sub btnCupon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCupon.Click
        ' The caption is the only record of the state here, so it must exactly match "Activado" as
        ' set on load; any other caption, including the designer default, is treated as disabled
        ' and a click enables it.
        If CType(sender, Button).Text = "Activado" Then
            ' The database is written before the caption changes. If the call throws, the button
            ' keeps its old caption and color, so it still matches the stored flag.
            db.UpdateFormaPago(6, 0)
            CType(sender, Button).Text = "Desactivado"
            ' Red marks disabled and green (92, 184, 92) marks enabled, the same pair the load
            ' handler uses.
            CType(sender, Button).BackColor = Color.FromArgb(217, 83, 79)
        Else
            db.UpdateFormaPago(6, 1)
            CType(sender, Button).Text = "Activado"
            CType(sender, Button).BackColor = Color.FromArgb(92, 184, 92)
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as the coupon button, for payment method id 5.
    ''' </summary>
    Private Sub btnTarjetaRegalo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTarjetaRegalo.Click
        If CType(sender, Button).Text = "Activado" Then
            db.UpdateFormaPago(5, 0)
            CType(sender, Button).Text = "Desactivado"
            CType(sender, Button).BackColor = Color.FromArgb(217, 83, 79)
        Else
            db.UpdateFormaPago(5, 1)
            CType(sender, Button).Text = "Activado"
            CType(sender, Button).BackColor = Color.FromArgb(92, 184, 92)
        End If
    End Sub

    ''' <summary>
    ''' Same toggle, for payment method id 4.
    ''' </summary>
    Private Sub btnPendiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPendiente.Click
        If CType(sender, Button).Text = "Activado" Then
            db.UpdateFormaPago(4, 0)
            CType(sender, Button).Text = "Desactivado"
            CType(sender, Button).BackColor = Color.FromArgb(217, 83, 79)
        Else
            db.UpdateFormaPago(4, 1)
            CType(sender, Button).Text = "Activado"
            CType(sender, Button).BackColor = Color.FromArgb(92, 184, 92)
        End If
    End Sub

    ''' <summary>
    ''' Same toggle, for payment method id 3.
    ''' </summary>
    Private Sub btnCheque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheque.Click
        If CType(sender, Button).Text = "Activado" Then
            db.UpdateFormaPago(3, 0)
            CType(sender, Button).Text = "Desactivado"
            CType(sender, Button).BackColor = Color.FromArgb(217, 83, 79)
        Else
            db.UpdateFormaPago(3, 1)
            CType(sender, Button).Text = "Activado"
            CType(sender, Button).BackColor = Color.FromArgb(92, 184, 92)
        End If
    End Sub

    ''' <summary>
    ''' Same toggle, for payment method id 2.
    ''' </summary>
    Private Sub btnTarjeta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTarjeta.Click
        If CType(sender, Button).Text = "Activado" Then
            db.UpdateFormaPago(2, 0)
            CType(sender, Button).Text = "Desactivado"
            CType(sender, Button).BackColor = Color.FromArgb(217, 83, 79)
        Else
            db.UpdateFormaPago(2, 1)
            CType(sender, Button).Text = "Activado"
            CType(sender, Button).BackColor = Color.FromArgb(92, 184, 92)
        End If
    End Sub

    ''' <summary>
    ''' Same toggle, for payment method id 1.
    ''' </summary>
    Private Sub btnEfectivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEfectivo.Click
        If CType(sender, Button).Text = "Activado" Then
            db.UpdateFormaPago(1, 0)
            CType(sender, Button).Text = "Desactivado"
            CType(sender, Button).BackColor = Color.FromArgb(217, 83, 79)
        Else
            db.UpdateFormaPago(1, 1)
            CType(sender, Button).Text = "Activado"
            CType(sender, Button).BackColor = Color.FromArgb(92, 184, 92)
        End If
    End Sub

    ''' <summary>
    ''' Same toggle, for payment method id 7. The load handler has no case for id 7, so this
    ''' button's caption is not set from the database.
    ''' </summary>
    Private Sub btnMibelor_Click(sender As System.Object, e As System.EventArgs)
        If CType(sender, Button).Text = "Activado" Then
            db.UpdateFormaPago(7, 0)
            CType(sender, Button).Text = "Desactivado"
            CType(sender, Button).BackColor = Color.FromArgb(217, 83, 79)
        Else
            db.UpdateFormaPago(7, 1)
            CType(sender, Button).Text = "Activado"
            CType(sender, Button).BackColor = Color.FromArgb(92, 184, 92)
        End If
    End Sub

    ''' <summary>
    ''' Sets each button to match the stored flags, so the caption checks in the click handlers
    ''' start from the database state.
    ''' </summary>
    Private Sub frmFormasPago_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = db.GetFormasPago

        ' Each row updates at most one button. If an id appears twice, the later row wins, and a
        ' button with no row keeps its designer caption.
        For Each DRC As DataRow In dt.Rows
            ' Rows with ids outside 1 to 6 match no case and are skipped.
            Select Case DRC.Item("id")
                Case 1
                    ' Only an Activa value of 1 counts as enabled. Any other integer, such as 0 or
                    ' 2, shows the button as disabled.
                    If CInt(DRC.Item("Activa")) = 1 Then
                        Me.btnEfectivo.Text = "Activado"
                        Me.btnEfectivo.BackColor = Color.FromArgb(92, 184, 92)
                    Else
                        Me.btnEfectivo.Text = "Desactivado"
                        Me.btnEfectivo.BackColor = Color.FromArgb(217, 83, 79)
                    End If
                Case 2
                    If CInt(DRC.Item("Activa")) = 1 Then
                        Me.btnTarjeta.Text = "Activado"
                        Me.btnTarjeta.BackColor = Color.FromArgb(92, 184, 92)
                    Else
                        Me.btnTarjeta.Text = "Desactivado"
                        Me.btnTarjeta.BackColor = Color.FromArgb(217, 83, 79)
                    End If
                Case 3
                    If CInt(DRC.Item("Activa")) = 1 Then
                        Me.btnCheque.Text = "Activado"
                        Me.btnCheque.BackColor = Color.FromArgb(92, 184, 92)
                    Else
                        Me.btnCheque.Text = "Desactivado"
                        Me.btnCheque.BackColor = Color.FromArgb(217, 83, 79)
                    End If
                Case 4
                    If CInt(DRC.Item("Activa")) = 1 Then
                        Me.btnPendiente.Text = "Activado"
                        Me.btnPendiente.BackColor = Color.FromArgb(92, 184, 92)
                    Else
                        Me.btnPendiente.Text = "Desactivado"
                        Me.btnPendiente.BackColor = Color.FromArgb(217, 83, 79)
                    End If
                Case 5
                    If CInt(DRC.Item("Activa")) = 1 Then
                        Me.btnTarjetaRegalo.Text = "Activado"
                        Me.btnTarjetaRegalo.BackColor = Color.FromArgb(92, 184, 92)
                    Else
                        Me.btnTarjetaRegalo.Text = "Desactivado"
                        Me.btnTarjetaRegalo.BackColor = Color.FromArgb(217, 83, 79)
                    End If
                ' Id 6 maps to the coupon button, which btnCupon_Click writes back under the same
                ' id.
                Case 6
                    If CInt(DRC.Item("Activa")) = 1 Then
                        Me.btnCupon.Text = "Activado"
                        Me.btnCupon.BackColor = Color.FromArgb(92, 184, 92)
                    Else
                        Me.btnCupon.Text = "Desactivado"
                        Me.btnCupon.BackColor = Color.FromArgb(217, 83, 79)
                    End If

            End Select
        Next
    End Sub
End Class
