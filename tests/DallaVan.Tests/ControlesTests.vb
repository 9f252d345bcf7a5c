Imports System.Reflection
Imports Xunit

''' <summary>
''' Rules of the styled controls that the screens rest on: the Tag validation of the fields and
''' the on-screen keyboards typing into the focused box.
''' </summary>
Public Class ControlesTests

    <Fact>
    Public Sub CajaTextoValidaSegunSuTagYSeColorea()
        ' The starting BackColor is a distinct blue-grey, so the later check proves a valid value
        ' restores the box's own colour after the LightCoral flag.
        Dim c As New MisControles.CajaTexto With {.BackColor = Color.FromArgb(222, 229, 239)}
        c.Tag = "EMPTY"
        ' Under the "EMPTY" rule, text of only spaces counts as empty, and the test expects it to
        ' be refused.
        c.Text = "  "
        Assert.False(c.IsValid())
        Assert.Equal(Color.LightCoral.ToArgb, c.BackColor.ToArgb)
        c.Text = "Mesa"
        Assert.True(c.IsValid())
        Assert.Equal(Color.FromArgb(222, 229, 239).ToArgb, c.BackColor.ToArgb)

        ' "Numbers" alone lets an empty box pass but refuses text that is not a number.
        c.Tag = "Numbers"
        c.Text = ""
        Assert.True(c.IsValid())
        c.Text = "abc"
        Assert.False(c.IsValid())
        ' Formatting a decimal with ToString uses the current culture's separator, so "12.5" or
        ' "12,5" is accepted on any locale.
        c.Text = (12.5D).ToString()
        Assert.True(c.IsValid())

        ' Both words together make empty invalid as well. The tags in these tests use mixed case
        ' ("EMPTY", "Empty", "numbers empty"), and the test expects each of them to apply.
        c.Tag = "numbers empty"
        c.Text = ""
        Assert.False(c.IsValid())

        ' Sin reglas (o un importe guardado en el Tag) todo vale.
        c.Tag = 25.3D
        ' A Tag that is not a rule string, such as the decimal set just above, imposes no check,
        ' so any text passes.
        c.Text = "TRANSFERIDO"
        Assert.True(c.IsValid())
    End Sub

    <Fact>
    Public Sub ComboObligatorioNecesitaSeleccionYEncuentraElValorComoTexto()
        Using f As New Form()
            Dim cbo As New MisControles.Combo With {.Tag = "Empty", .DropDownStyle = ComboBoxStyle.DropDownList}
            f.Controls.Add(cbo)
            Dim dt As New DataTable()
            dt.Columns.Add("id", GetType(Integer))
            dt.Columns.Add("Nombre", GetType(String))
            dt.Rows.Add(3, "Kilos")
            dt.Rows.Add(7, "Litros")
            cbo.DataSource = dt
            cbo.ValueMember = "id"
            cbo.DisplayMember = "Nombre"
            f.Show()
            ' Binding a DataSource selects a row, so the index is cleared to leave the required
            ' combo with nothing chosen.
            cbo.SelectedIndex = -1
            Assert.False(cbo.IsValid())

            ' The value is given as the string "7" although the id column is Integer; the combo is
            ' expected to match it to the row 7 / "Litros".
            cbo.SelectedValue = "7"
            Assert.Equal("Litros", cbo.Text)
            Assert.True(cbo.IsValid())
        End Using
    End Sub

    ''' <summary>
    ''' Shows the form with the X input focus (Xvfb has no window manager to give it) and the box
    ''' focused, then presses the keys by name.
    ''' </summary>
    Private Shared Sub Pulsa(ByVal f As Form, ByVal caja As TextBox, ByVal teclado As Control, ParamArray teclas() As String)
        f.Show()
        Application.DoEvents()
        ' --sync makes xdotool wait until the window really has input focus, so the caja.Focus
        ' call after it can take effect.
        Process.Start("xdotool", "windowfocus --sync " & f.Handle.ToInt64).WaitForExit()
        caja.Focus()
        Application.DoEvents()
        For Each t As String In teclas
            ' Each key is found by its caption; First throws if the keyboard has no key with that
            ' text.
            Dim tecla As Control = teclado.Controls.Cast(Of Control)().First(Function(k) k.Text = t)
            ' OnClick is protected, so it is called through reflection, which fires Click as a tap
            ' would without moving focus with the mouse.
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tecla, {EventArgs.Empty})
            Application.DoEvents()
        Next
        ' Messages are pumped for about 200 ms so that anything the keys posted reaches the box
        ' before the caller asserts.
        For i As Integer = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub

    <Fact>
    Public Sub TecladoEscribeEnLaCajaConElFocoSinQuitarselo()
        Using f As New Form With {.Size = New Size(1024, 400)}
            Dim caja As New MisControles.CajaTexto With {.Location = New Point(10, 10)}
            Dim teclado As New Teclado.Teclado With {.Location = New Point(0, 100), .Size = New Size(1024, 246)}
            f.Controls.AddRange({caja, teclado})
            Dim teclasSoltadas As Integer = 0
            AddHandler caja.KeyUp, Sub() teclasSoltadas += 1

            ' Trace: H, O, L, A give "HOLA", Espacio adds a space, "1" is typed and then removed
            ' by Borrar, and "2" ends it as "HOLA 2".
            Pulsa(f, caja, teclado, "H", "O", "L", "A", "Espacio", "1", "Borrar", "2")

            Assert.Equal("HOLA 2", caja.Text)
            ' The keyboard must leave focus on the box, or later keys would go nowhere.
            Assert.True(caja.Focused)
            ' Each of the 8 keys should raise KeyUp on the box.
            Assert.True(teclasSoltadas >= 8)
        End Using
    End Sub

    <Fact>
    Public Sub TecladoNumericoEscribeImportesConComa()
        Using f As New Form With {.Size = New Size(600, 400)}
            Dim caja As New MisControles.CajaTexto With {.Location = New Point(10, 10)}
            Dim teclado As New TecladoNumerico.TecladoNumerico With {.Location = New Point(0, 100), .Size = New Size(252, 196)}
            f.Controls.AddRange({caja, teclado})
            ' The separator key's caption is taken from the current culture, so the lookup in
            ' Pulsa finds it on any locale.
            Dim coma As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator

            ' Trace: 9, 1, 2, the separator and 5 give "912,5", and ← removes the last character,
            ' leaving "912" plus the separator.
            Pulsa(f, caja, teclado, "9", "1", "2", coma, "5", "←")
            Assert.Equal("912" & coma, caja.Text)

            ' "C" clears the box before 7 is typed, so only "7" remains.
            Pulsa(f, caja, teclado, "C", "7")
            Assert.Equal("7", caja.Text)
        End Using
    End Sub
    <Fact>
    Public Sub TablaMantieneOcultasLasColumnasQueLaPantallaOculta()
        Using f As New Form()
            Dim dgv As New MisControles.Tabla()
            f.Controls.Add(dgv)
            Dim dt As New DataTable()
            dt.Columns.Add("id", GetType(Integer))
            dt.Columns.Add("Nombre", GetType(String))
            dt.Rows.Add(1, "Sala")
            ' Como hacen las pantallas en su constructor, antes de mostrarse.
            dgv.DataSource = dt
            ' The column is hidden before the form shows, so this checks that creating and showing
            ' the grid does not make it visible again.
            dgv.Columns("id").Visible = False
            f.Show()
            Application.DoEvents()
            Assert.False(dgv.Columns("id").Visible)
            Assert.True(dgv.Columns("Nombre").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub TablaRepartePorSuAnchoLasColumnasVisibles()
        Using f As New Form()
            Dim dgv As New MisControles.Tabla() With {.Dock = DockStyle.Fill, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .RowHeadersVisible = False}
            f.Controls.Add(dgv)
            Dim dt As New DataTable()
            For Each c As String In {"id", "Nombre", "Poblacion", "CIF", "Telefono", "Email", "Web", "Horario"}
                dt.Columns.Add(c)
            Next
            ' Como frmRestaurantes: enlaza y oculta al cargar.
            AddHandler f.Load, Sub()
                                   dgv.DataSource = dt
                                   For Each c As DataGridViewColumn In dgv.Columns
                                       c.Visible = (c.Name = "Nombre" OrElse c.Name = "Poblacion")
                                   Next
                               End Sub
            f.Show()
            dgv.Refresh()
            ' In Fill mode the two visible columns split the client width. For example, with a
            ' client width of 300, Nombre must be 148 to 150 wide; the 4-pixel slack covers
            ' rounding.
            Assert.InRange(dgv.Columns("Nombre").Width * 2, dgv.ClientSize.Width - 4, dgv.ClientSize.Width)
        End Using
    End Sub
End Class
