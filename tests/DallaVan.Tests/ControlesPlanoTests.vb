Imports Xunit

''' <summary>
''' Floor plan: PanelContenedor places the rows of GetDetallePlano as Mesa controls (Mesa) and
''' reports a click on a table to the TPV screens.
''' </summary>
Public Class ControlesPlanoTests

    ''' <summary>
    ''' Rows with the columns GetDetallePlano returns (PD.* plus the active ticket's columns), saved
    ''' against an 800x400 panel: table 5 occupied, table 6 free, a square wall.
    ''' </summary>
    Private Shared Function Plano() As DataTable
        Dim dt As New DataTable
        For Each c As String In {"id", "idPlano", "numero", "comensales", "color", "forma", "colorFondo", "izquierda", "arriba", "ancho", "alto", "pnlAlto", "pnlAncho", "Estado"}
            dt.Columns.Add(c, GetType(Integer))
        Next
        dt.Columns.Add("GUID", GetType(String))
        For Each c As String In {"UA", "UC", "Activo", "Bebidas", "Entrantes", "Primeros", "Segundos", "Postres", "idTicket"}
            dt.Columns.Add(c, GetType(Object))
        Next
        Dim blanco As Integer = Color.White.ToArgb, fondo As Integer = Color.Transparent.ToArgb
        dt.Rows.Add(1, 1, 5, 4, blanco, -1, fondo, 200, 100, 80, 60, 400, 800, 1, "guid-5")
        dt.Rows.Add(2, 1, 6, 2, blanco, -1, fondo, 400, 100, 60, 60, 400, 800, 0, "guid-6")
        dt.Rows.Add(3, 1, 0, 0, Color.Gray.ToArgb, 2, fondo, 0, 200, 27, 108, 400, 800, 0, "guid-muro")
        Return dt
    End Function

    Private Shared Function Mesa(ByVal Zona As MisControles.PanelContenedor, ByVal Numero As Integer) As Global.Mesa.Mesa
        Return Zona.Controls.OfType(Of Global.Mesa.Mesa)().First(Function(m) m.Numero = Numero AndAlso m.Tipo = Global.Mesa.Mesa.TipoElemento.Mesa)
    End Function

    <Fact>
    Public Sub ClickEnMesaDaGuidNumeroYEstadoDeLaMesa()
        Using f As New Form With {.Size = New Size(1100, 600)}
            Dim Zona As New MisControles.PanelContenedor With {.Size = New Size(1000, 500)}
            f.Controls.Add(Zona)
            f.Show()
            Dim recibido As String = Nothing
            AddHandler Zona.ClickEnMesa, Sub(guid, Numero, Comensales, Estado) recibido = String.Format("{0}|{1}|{2}|{3}", guid, Numero, Comensales, Estado)

            ' As frmMenuTPV.LoadPlano: locked live floor in TPV mode.
            Zona.Aforo = 10
            Zona.LoadPlano(Plano(), , True, True)
            Assert.Equal(3, Zona.Controls.Count)
            Assert.Equal(6, Zona.Comensales)

            ' The click the table's label passes on as MesaClick; the panel answers after the mouse-up.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Mesa(Zona, 5), {EventArgs.Empty})
            Application.DoEvents()

            Assert.Equal("guid-5|5|4|Ocupada", recibido)
        End Using
    End Sub

    <Fact>
    Public Sub MesaEscalaElPlanoAlPanelYAlRedimensionarlo()
        Using f As New Form With {.Size = New Size(1100, 600)}
            Dim Zona As New MisControles.PanelContenedor With {.Size = New Size(1000, 500)}
            f.Controls.Add(Zona)
            f.Show()
            ' Editor, as frmPlanos.
            Zona.LoadPlano(Plano(), False, False, False)

            ' Saved against 800x400, shown in 1000x500: everything grows by 1.25.
            Assert.Equal(New Rectangle(250, 125, 100, 75), Mesa(Zona, 5).Bounds)

            ' Back to the saved panel size: back to the saved coordinates.
            Zona.Size = New Size(800, 400)
            Assert.Equal(New Rectangle(200, 100, 80, 60), Mesa(Zona, 5).Bounds)

            ' Dragged, then resized from its left edge, at this size: the next panel size scales
            ' where it was left.
            Dim m As Global.Mesa.Mesa = Mesa(Zona, 5)
            Dim Suelta = Sub(Manejador As String) GetType(Global.Mesa.Mesa).GetMethod(Manejador, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(m, {m, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
            m.Location = New Point(240, 120)
            Suelta("lbInfo_MouseUp")
            Zona.Size = New Size(1000, 500)
            Assert.Equal(New Rectangle(300, 150, 100, 75), m.Bounds)
            Zona.Size = New Size(800, 400)
            m.Bounds = New Rectangle(220, 120, 100, 60)
            Suelta("Mesa_MouseUp")
            Zona.Size = New Size(1000, 500)
            Assert.Equal(New Rectangle(275, 150, 125, 75), m.Bounds)
        End Using
    End Sub

    <Fact>
    Public Sub MenuDeLaMesaCambiaComensalesSoloEnElEditorYAvisaAlPanel()
        Using f As New Form With {.Size = New Size(1100, 600)}
            Dim Zona As New MisControles.PanelContenedor With {.Size = New Size(1000, 500)}
            f.Controls.Add(Zona)
            f.Show()
            Dim m As Global.Mesa.Mesa = Nothing
            Dim menu As ContextMenuStrip = Nothing
            Dim abreMenu = Sub()
                               Dim campo = Function(n As String) GetType(Global.Mesa.Mesa).GetField(n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(m)
                               menu = CType(campo("cms"), ContextMenuStrip)
                               menu.Close()
                               GetType(Global.Mesa.Mesa).GetMethod("lbInfo_MouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(m, {campo("_lbInfo"), New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)})
                           End Sub

            ' En el TPV (bloqueada) el doble clic no abre el menú.
            Zona.LoadPlano(Plano(), , True, True)
            m = Mesa(Zona, 6)
            abreMenu()
            Assert.False(menu.Visible)

            ' En el editor, "Número de comensales" pide el valor y el panel recalcula el aforo.
            Zona.LoadPlano(Plano(), False, False, False)
            Dim avisos As Integer = 0
            AddHandler Zona.AforoModificado, Sub() avisos += 1
            m = Mesa(Zona, 6)
            abreMenu()
            Assert.True(menu.Visible)
            Dim modal As New Modal(Sub(d)
                                       d.Controls.OfType(Of ComboBox)().First().SelectedItem = 5
                                       d.Controls.OfType(Of Button)().First().PerformClick()
                                   End Sub)
            CType(menu.Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = "Número de comensales"), ToolStripMenuItem).PerformClick()
            modal.Termina()
            Application.DoEvents()

            Assert.Equal(5, m.Comensales)
            Assert.Equal(9, Zona.Comensales)
            Assert.True(avisos > 0)
        End Using
    End Sub

End Class
