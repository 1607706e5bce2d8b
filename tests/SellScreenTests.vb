Imports Norrolio

''' <summary>
''' The sell screen: tiles, sizes, combos, variable prices, line changes, discounts, price change,
''' training mode and the running totals.
''' </summary>
Public Class SellScreenTests

    <Fact>
    Public Sub Products_a_size_a_combo_and_a_variable_price_fill_the_cart_and_the_totals()
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   ' Two taps on the same tile make one Café line with quantity 2, not two lines.
                   Venta.Tocar(v, 1)
                   Venta.Tocar(v, 1)
                   ' The size dialog answers the tap on tile 3; the button tagged 5 gives the line
                   ' the name Sandwich grand.
                   Ui.Expect("DiaTamano", Sub(f) Ui.Click(f.Controls.Find("FlowLayoutPanel1", True).First().Controls.Cast(Of Control).First(Function(c) CInt(c.Tag) = 5)))
                   Venta.Tocar(v, 3)
                   Ui.Expect("DiaCombos", Sub(f)
                                              ' Two components go straight into the combo dialog's
                                              ' grid before ButtonX2 accepts it for the tap on
                                              ' tile 6.
                                              Ui.Find(Of DataGridView)(f, "DataGridView1").Rows.Add(8, 1, "Jus", 3)
                                              Ui.Find(Of DataGridView)(f, "DataGridView1").Rows.Add(9, 1, "Muffin", 3)
                                              Ui.Click(f, "ButtonX2")
                                          End Sub)
                   Venta.Tocar(v, 6)
                   ' The typed amount becomes the price of the variable-price tile tapped next.
                   Venta.Teclear("3.50")
                   Venta.Tocar(v, 7)

                   ' Column 1 holds the name, 2 the quantity, 5 the price and 8 the combo id.
                   Assert.Equal("Café|Sandwich grand|Combo déjeuner|Divers", String.Join("|", v.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value)))
                   Assert.Equal(2, CInt(Venta.Fila(v, 0).Cells(2).Value))
                   Assert.Equal("Sandwich grand", Venta.Fila(v, 1).Cells(1).Value)
                   Assert.NotEqual(0, CInt(Venta.Fila(v, 2).Cells(8).Value))
                   ' The combo line's id links it to its two components held in ArregloCombos.
                   Assert.Equal(2, v.ArregloCombos.Where(Function(c) c.Combo_id = CInt(Venta.Fila(v, 2).Cells(8).Value)).Count())
                   Assert.Equal(3.5, CDbl(Venta.Fila(v, 3).Cells(5).Value))
                   ' 2 x 2.50 + 8.50 + 9.99 + 3.50 = 26.99; TPS 1.35, TVQ 2.69.
                   Assert.Equal("26,99", v.LabelSUBTOTAL.Text)
                   Assert.Equal("1,35", v.LabelTPS.Text)
                   Assert.Equal("2,69", v.LABELTVQ.Text)
                   ' 26.99 + 1.35 + 2.69 = 31.03, from 26.99 × 0.05 = 1.3495 and 26.99 × 0.09975 =
                   ' 2.6923…, each rounded to the cent.
                   Assert.Equal("$ 31,03", v.LTotalTotal1.Text)
                   Assert.True(Programa.P.Transsaction_Open)
                   ' Clicking the combo's row shows its components.
                   v.DataGridView1.CurrentCell = v.DataGridView1(1, 2)
                   ' OnCellClick is protected, so it is called by reflection to raise CellClick as
                   ' a mouse click would.
                   GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(v.DataGridView1, {New DataGridViewCellEventArgs(1, 2)})
                   Assert.Contains("Muffin", v.Informacion.Text)
                   ' A price typed and then cancelled adds nothing, not even to the line at that price.
                   Ui.Expect("DiaNumericoDecimal", Sub(f)
                                                       Ui.Find(Of TextBox)(f, "Resultado").Text = "3.50"
                                                       Ui.Click(f, "Cancel_Button")
                                                   End Sub)
                   Venta.Tocar(v, 7)
                   Assert.Equal(4, v.DataGridView1.Rows.Count)
                   ' The existing 3.50 line is unchanged at quantity 1.
                   Assert.Equal(1, CInt(Venta.Fila(v, 3).Cells(2).Value))
                   Venta.Limpiar(v)
               End Sub)
    End Sub

    <Fact>
    Public Sub Plus_minus_and_delete_change_the_lines()
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   Venta.Tocar(v, 1)
                   Venta.Tocar(v, 9)
                   ' Selecting a cell in row 0 makes the plus and minus buttons act on the Café
                   ' line.
                   v.DataGridView1.CurrentCell = v.DataGridView1(2, 0)
                   Venta.Boton(v, "ButtonAgregar")
                   Assert.Equal(2, CInt(Venta.Fila(v, 0).Cells(2).Value))
                   Venta.Boton(v, "ButtonMenos1")
                   Assert.Equal(1, CInt(Venta.Fila(v, 0).Cells(2).Value))
                   ' Going below 1 removes the line, so Confirmar is set up before the press.
                   Venta.Confirmar()
                   Venta.Boton(v, "ButtonMenos1")
                   Assert.Equal(1, v.DataGridView1.Rows.Count)
                   Assert.Equal("Muffin", Venta.Fila(v, 0).Cells(1).Value)
                   Venta.Confirmar()
                   ' Delete removes the one remaining line, and the total falls to $ 0,00.
                   Venta.Boton(v, "ButtonEliminar")
                   Assert.Equal(0, v.DataGridView1.Rows.Count)
                   Assert.Equal("$ 0,00", v.LTotalTotal1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub A_discount_lowers_the_subtotal_and_the_taxes()
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   Venta.Tocar(v, 1)
                   Venta.Tocar(v, 1)
                   Ui.Expect("DiaItemsDiscounts", Sub(f)
                                                      Dim original = Ui.Find(Of DataGridView)(f, "DataGridOrderOriginal")
                                                      ' The first original line is selected so the keys
                                                      ' apply to it. ButtonX2 closes the dialog that
                                                      ' PorcenBoton opens.
                                                      original.CurrentCell = original(0, 0)
                                                      Ui.Click(f, "ButtonX6")
                                                      Ui.Click(f, "ButtonX6")
                                                      Ui.Click(f, "ButtonX9")
                                                      Ui.Click(f, "ButtonX2")
                                                  End Sub)
                   Venta.Boton(v, "PorcenBoton")
                   ' 20 % off two coffees: 4.00, TPS 0.20, TVQ 0.40.
                   Assert.Equal("4,00", v.LabelSUBTOTAL.Text)
                   Assert.Equal("0,20", v.LabelTPS.Text)
                   ' 4.00 + 0.20 + 0.40 = 4.60.
                   Assert.Equal("$ 4,60", v.LTotalTotal1.Text)
                   ' Removing the discount brings back the full 2 × 2.50.
                   Venta.Boton(v, "NoDescuentoboton")
                   Assert.Equal("5,00", v.LabelSUBTOTAL.Text)
                   Venta.Limpiar(v)
               End Sub)
    End Sub

    <Fact>
    Public Sub Taxes_stop_from_the_quantity_threshold()
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   For i = 1 To 5
                       Venta.Tocar(v, 2)
                   Next
                   ' Five doughnuts are taxed; the sixth makes the line zero-rated.
                   Assert.Equal("0,38", v.LabelTPS.Text)
                   Venta.Tocar(v, 2)
                   ' Six at 1.50 gives 9.00 with no tax at all.
                   Assert.Equal("9,00", v.LabelSUBTOTAL.Text)
                   Assert.Equal("0,00", v.LabelTPS.Text)
                   Assert.Equal("0,00", v.LABELTVQ.Text)
                   Venta.Limpiar(v)
               End Sub)
    End Sub

    <Fact>
    Public Sub Changing_a_price_updates_the_line_and_the_catalogue()
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   Venta.Tocar(v, 9)
                   ' Tile 9 is Muffin at 2.25. Button12 starts the price change, which runs
                   ' through a message, the typed 2.75, a yes/no and a last message, all
                   ' registered before it.
                   Venta.Aceptar("DiaMensaje")
                   Venta.Teclear("2.75")
                   Ui.Expect("DiaYesNo", Sub(f) Ui.Click(f, "OK_Button"))
                   Venta.Aceptar("DiaMensaje")
                   Venta.Boton(v, "Button12")
                   Assert.Equal(2.75, CDbl(Venta.Fila(v, 0).Cells(5).Value))
                   Assert.Equal("2,75", v.LabelSUBTOTAL.Text)
                   ' The new price is also written to the product's JSON attributes in the
                   ' catalogue.
                   Assert.Equal(2.75D, CDec(Programa.Valor("SELECT JSON_VALUE(attributes, '$.price') FROM norrelix_products WHERE id = 9")))
                   ' The old 2.25 is put back in the database and in the screen's loaded product
                   ' list, so later sales price Muffin as before.
                   Programa.Ejecutar("UPDATE norrelix_products SET attributes = JSON_SET(attributes, '$.price', 2.25) WHERE id = 9")
                   v.ArregloProductos(v.BuscarIndice(9)).Price = 2.25
                   Venta.Limpiar(v)
               End Sub)
    End Sub

    <Fact>
    Public Sub Training_mode_switches_between_sales_only()
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   ' Button14 turns training mode on and paints the screen red.
                   Venta.Boton(v, "Button14")
                   Assert.True(Programa.P.NORRELIX_TrainingMode)
                   Assert.Equal("Yes", Programa.P.NORRELIX_TrainingMode_string)
                   Assert.Equal(Color.Red, v.BackColor)
                   Venta.Tocar(v, 1)
                   Venta.Aceptar("DiaMensaje")
                   ' While a line is in the cart, pressing Button14 again leaves training mode on.
                   Venta.Boton(v, "Button14")
                   Assert.True(Programa.P.NORRELIX_TrainingMode)
                   Venta.Limpiar(v)
                   ' Once the cart is cleared, the same button turns training mode off and the
                   ' colour goes back to black.
                   Venta.Boton(v, "Button14")
                   Assert.False(Programa.P.NORRELIX_TrainingMode)
                   Assert.Equal(Color.Black, v.BackColor)
               End Sub)
    End Sub

    ''' <summary>The control lies whole on the screen, cut by none of its containers.</summary>
    Private Shared Sub Entero(c As Control)
        ' Bounds are in the parent's coordinates, so they are turned into screen coordinates to
        ' compare with each ancestor's client area.
        Dim r As Rectangle = c.Parent.RectangleToScreen(c.Bounds)
        Dim p As Control = c.Parent
        ' Every container up to the form must hold the whole rectangle in its client area.
        While p IsNot Nothing
            Assert.True(p.RectangleToScreen(p.ClientRectangle).Contains(r), c.Name & " " & r.ToString() & " cut by " & p.Name)
            p = p.Parent
        End While
        ' Last, the rectangle must also lie inside the primary screen.
        Assert.True(Screen.PrimaryScreen.Bounds.Contains(r), c.Name & " " & r.ToString() & " off the screen")
    End Sub

    <Fact>
    Public Sub The_sell_screen_and_its_dialogs_show_their_buttons_whole()
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   ' The panel is held as Object, so Expanded is set by late binding without
                   ' naming the panel's type.
                   Dim panel As Object = v.Controls.Find("ExpandablePanel1", True).First()
                   panel.Expanded = True
                   v.TabControl3.SelectedTab = v.TabPage1
                   Dim operaciones = v.TabPage1.Controls.OfType(Of Button)().Where(Function(b) b.Visible).ToList()
                   ' ButtonSalir and ButtonMenos1 are checked along with the visible Operations
                   ' buttons while the panel is expanded.
                   For Each b In v.Controls.Find("ButtonSalir", True).Concat(v.Controls.Find("ButtonMenos1", True)).Concat(operaciones)
                       Entero(b)
                   Next
                   ' Each button of the Operations page has a slot of its own.
                   Assert.Empty(From a In operaciones, b In operaciones Where a IsNot b AndAlso a.Bounds.IntersectsWith(b.Bounds) Select a.Name & "/" & b.Name)
                   panel.Expanded = False
                   ' Each product tile's picture, name and price shows in its category page: none runs past
                   ' the page's right edge, and the middle of each lies above the page's bottom edge.
                   For Each pagina As TabPage In v.TabControl1.TabPages
                       v.TabControl1.SelectedTab = pagina
                       ' A tile fails if its right edge passes the page width, or if its vertical
                       ' middle lies below the page height.
                       Assert.Empty(From c In pagina.Controls.Cast(Of Control)() Where c.Visible AndAlso (c.Right > pagina.ClientSize.Width OrElse c.Top + c.Height \ 2 > pagina.ClientSize.Height) Select pagina.Text & " " & c.Text & " " & c.Bounds.ToString() & " in " & pagina.ClientSize.ToString())
                   Next
                   ' The combo dialog opened by tile 6 must show both of its buttons whole;
                   ' ButtonX1 closes it.
                   Ui.Expect("DiaCombos", Sub(f)
                                              Entero(Ui.Find(Of Control)(f, "ButtonX1"))
                                              Entero(Ui.Find(Of Control)(f, "ButtonX2"))
                                              Ui.Click(f, "ButtonX1")
                                          End Sub)
                   Venta.Tocar(v, 6)
                   ' DiaTotals, opened by Button9, must show its ButtonX2 whole.
                   Ui.Expect("DiaTotals", Sub(f)
                                              Entero(Ui.Find(Of Control)(f, "ButtonX2"))
                                              Ui.Click(f, "ButtonX2")
                                          End Sub)
                   Venta.Boton(v, "Button9")
                   Venta.Limpiar(v)
               End Sub)
    End Sub
End Class
