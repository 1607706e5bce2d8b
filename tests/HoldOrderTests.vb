Imports System.Reflection
Imports Norrolio

''' <summary>
''' Held orders (save, list, split, resume, delete), customers' orders brought to the sell screen
''' and paid, and customers found and created, all from the sell screen's operation buttons.
''' </summary>
Public Class HoldOrderTests

    ''' <summary>Saves the cart as a hold under that name through SAVEHOLD.</summary>
    Private Shared Sub Guardar(v As PrFormSell, nombre As String)
        ' The answer for the name dialog is registered before SAVEHOLD is pressed, because that
        ' press opens the dialog and the handler has to be waiting for it.
        Ui.Expect("DiaHoldOnName", Sub(f)
                                       ' The name is typed as given, but the tests later find it
                                       ' in upper case ("Table 1" is looked up as "TABLE 1").
                                       Ui.Find(Of Control)(f, "HoldName").Text = nombre
                                       Ui.Click(f, "Ok_button")
                                   End Sub)
        Venta.Boton(v, "SAVEHOLD")
    End Sub

    ''' <summary>Touches a row of a grid, as a user's click on it.</summary>
    Private Shared Sub Elegir(grid As DataGridView, fila As Integer)
        ' Setting CurrentCell only moves the selection and does not raise CellClick. The protected
        ' OnCellClick is then invoked through reflection on column 0 of that row, so handlers on
        ' CellClick run as they would for a mouse click.
        grid.CurrentCell = grid(0, fila)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(0, fila)})
    End Sub

    ''' <summary>
    ''' Returns the index of the first row whose cell in that column, read as a string, equals the
    ''' text. A null cell reads as an empty string. If no row matches, First throws, which fails the
    ''' test at that point.
    ''' </summary>
    Private Shared Function FilaDe(grid As DataGridView, columna As Integer, texto As String) As Integer
        Return grid.Rows.Cast(Of DataGridViewRow).First(Function(r) Convert.ToString(r.Cells(columna).Value) = texto).Index
    End Function

    ''' <summary>Picks the named hold in DiaHoldOn, then runs the rest of the answer.</summary>
    Private Shared Sub EnLista(nombre As String, resto As Action(Of Form))
        ' Only registers the answer for the list dialog. The caller must then press ButtonHoldOn,
        ' which opens the list. The row is clicked before the rest of the answer runs, so that
        ' answer sees the hold's preview.
        Ui.Expect("DiaHoldOn", Sub(f)
                                   Dim lista = Ui.Find(Of DataGridView)(f, "DataGridView1")
                                   Elegir(lista, FilaDe(lista, 0, nombre))
                                   resto(f)
                               End Sub)
    End Sub

    Private Shared Function Lineas(v As PrFormSell) As String
        ' Builds one "name xqty @price" entry per cart row from columns 1, 2 and 5 and joins them
        ' with "|". The price goes through CDbl and the invariant culture, so 2.50 prints as "2.5"
        ' and 2.00 as "2" on any machine, as in "Muffin x1 @2.25|Café x2 @2.5".
        Return String.Join("|", v.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value & " x" & r.Cells(2).Value & " @" & CDbl(r.Cells(5).Value).ToString(Globalization.CultureInfo.InvariantCulture)))
    End Function

    Private Shared Function Retenidas(nombre As String) As Long
        ' Counts header rows of pos_hold_on with that name, passed as parameter @p0. A result of 0
        ' means the hold was paid or deleted.
        Return CLng(Programa.Valor("SELECT COUNT(*) FROM pos_hold_on WHERE NAME = @p0", nombre))
    End Function

    <Fact>
    Public Sub A_held_cart_is_printed_and_comes_back_with_its_lines_combo_and_total_and_is_gone_once_paid()
        Dim recibo As Integer
        Dim impreso As String = Nothing
        ' This lower bound goes to Cobro.Impreso. It is taken one second early so that a print
        ' made during this run falls after it.
        Dim desde As DateTime = DateTime.Now.AddSeconds(-1)
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   Venta.Tocar(v, 1)
                   Venta.Tocar(v, 1)
                   ' The combo dialog's answer is set up before product 6 is touched, since
                   ' touching that product opens it. The two rows added, with ids 8 and 9 and
                   ' quantity 1, become the combo's parts, and ButtonX2 accepts them.
                   Ui.Expect("DiaCombos", Sub(f)
                                              Ui.Find(Of DataGridView)(f, "DataGridView1").Rows.Add(8, 1, "Jus", 3)
                                              Ui.Find(Of DataGridView)(f, "DataGridView1").Rows.Add(9, 1, "Muffin", 3)
                                              Ui.Click(f, "ButtonX2")
                                          End Sub)
                   Venta.Tocar(v, 6)
                   ' The lines and total are captured before saving, to prove that resuming
                   ' restores exactly this cart.
                   Dim antes = Lineas(v)
                   Dim total = v.LTotalTotal1.Text
                   Guardar(v, "Table 1")
                   ' Saving empties the cart and closes the open transaction. The hold button
                   ' stays enabled because a hold now exists.
                   Assert.Equal(0, v.DataGridView1.Rows.Count)
                   Assert.False(Programa.P.Transsaction_Open)
                   Assert.True(v.ButtonHoldOn.Enabled)

                   ' The preview must name the combo. ButtonX4 prints the hold, and its printed
                   ' text is read back at once before ButtonX2 resumes it.
                   EnLista("TABLE 1", Sub(f)
                                          Assert.Contains("Combo déjeuner", Ui.Find(Of Control)(f, "IMPRI").Text)
                                          Ui.Click(f, "ButtonX4")
                                          impreso = Cobro.Impreso(desde, "TABLE 1")
                                          Ui.Click(f, "ButtonX2")
                                      End Sub)
                   Venta.Boton(v, "ButtonHoldOn")
                   Assert.Equal(antes, Lineas(v))
                   Assert.Equal(total, v.LTotalTotal1.Text)
                   ' Resuming records the hold's stored, upper-case name as the current hold.
                   Assert.Equal("TABLE 1", Programa.P.ACTUALHOLDON)
                   ' Row 1 is read as the combo line, and its cell 8 gives the combo id. The parts
                   ' kept in ArregloCombos for that id must come back in order, Jus then Muffin.
                   Dim combo = CInt(Venta.Fila(v, 1).Cells(8).Value)
                   Assert.Equal("Jus|Muffin", String.Join("|", v.ArregloCombos.Where(Function(c) c.Combo_id = combo).Select(Function(c) c.Combo_Product_Name)))
                   Assert.True(Programa.P.Transsaction_Open)

                   Cobro.Pagar(v, "Credit")
                   recibo = Cobro.UltimaVenta()
               End Sub)
        ' 2 x 2.50 + 9.99 = 14.99; TPS 0.75, TVQ 1.50.
        Assert.Equal(17.24D, CDec(Cobro.Campo(recibo, "total")))
        ' The paid detail row for product 6 stores its combo parts as a JSON array. A length of 2
        ' shows that both parts survived the hold.
        Assert.Equal(2L, CLng(Programa.Valor("SELECT JSON_LENGTH(combo_details) FROM pos_purchases_det WHERE idcashier = 1 AND idpurchase = @p0 AND idproduct = 6", recibo)))
        ' Paying a resumed hold removes it from pos_hold_on.
        Assert.Equal(0L, Retenidas("TABLE 1"))
        Assert.Contains("Combo déjeuner", impreso)
    End Sub

    <Fact>
    Public Sub A_split_hold_becomes_two_holds_each_resumed_at_catalogue_price_and_paid_alone()
        Dim recibo As Integer
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   ' The cart is two of product 1 and one of product 9 (the Muffin), which the
                   ' split divides one line each way.
                   Venta.Tocar(v, 1)
                   Venta.Tocar(v, 1)
                   Venta.Tocar(v, 9)
                   Guardar(v, "Table 2")

                   ' One muffin goes to the new hold; both holds are named again and saved.
                   EnLista("TABLE 2", Sub(f)
                                          Ui.Expect("DiaHoldOnSplit", Sub(s)
                                                                          Assert.Equal("TABLE 2-SPLIT-1", Ui.Find(Of Control)(s, "LabelHoldOnCopyName").Text)
                                                                          Dim ori = Ui.Find(Of DataGridView)(s, "DataGridHoldOri")
                                                                          ' The Muffin row is found by its name in column 1
                                                                          ' and made current. ButtonX6 then moves it to the
                                                                          ' new hold.
                                                                          ori.CurrentCell = ori(0, FilaDe(ori, 1, "Muffin"))
                                                                          Ui.Click(s, "ButtonX6")
                                                                          Ui.Expect("DiaHoldOnName", Sub(n) Ui.Click(n, "Ok_button"))
                                                                          Ui.Expect("DiaHoldOnName", Sub(n) Ui.Click(n, "Ok_button"))
                                                                          Ui.Click(s, "ButtonX2")
                                                                      End Sub)
                                          Ui.Click(f, "ButtonX3")
                                          Dim lista = Ui.Find(Of DataGridView)(f, "DataGridView1")
                                          ' After the split, the list has the new hold, and
                                          ' clicking it previews only what was moved.
                                          Elegir(lista, FilaDe(lista, 0, "TABLE 2-SPLIT-1"))
                                          Assert.Contains("Muffin", Ui.Find(Of Control)(f, "IMPRI").Text)
                                          Ui.Click(f, "ButtonX1")
                                      End Sub)
                   Venta.Boton(v, "ButtonHoldOn")
                   ' Leaving the list resumes nothing, and no hold is taken as the current one.
                   Assert.Equal(0, v.DataGridView1.Rows.Count)
                   ' Leaving the list with ButtonX1 clears the current hold name, so a later save
                   ' is not tied to TABLE 2.
                   Assert.Null(Programa.P.ACTUALHOLDON)

                   EnLista("TABLE 2-SPLIT-1", Sub(f) Ui.Click(f, "ButtonX2"))
                   Venta.Boton(v, "ButtonHoldOn")
                   ' The moved Muffin comes back at 2.25, the catalogue price.
                   Assert.Equal("Muffin x1 @2.25", Lineas(v))
                   Cobro.Pagar(v, "Credit")
                   recibo = Cobro.UltimaVenta()

                   ' A hold resumed onto a cart joins its lines.
                   Venta.Tocar(v, 9)
                   EnLista("TABLE 2", Sub(f) Ui.Click(f, "ButtonX2"))
                   Venta.Boton(v, "ButtonHoldOn")
                   ' The cart's own line stays first and the hold's lines follow. Café x2 shows
                   ' that TABLE 2 kept both units of product 1 after giving up the Muffin.
                   Assert.Equal("Muffin x1 @2.25|Café x2 @2.5", Lineas(v))
                   ' The cart is cleared without paying, so TABLE 2 stays held with 2 items, as
                   ' the check after the run shows.
                   Venta.Limpiar(v)
               End Sub)
        ' Only the split hold was paid, so the subtotal is the single Muffin at 2.25.
        Assert.Equal(2.25D, CDec(Cobro.Campo(recibo, "subtotal")))
        Assert.Equal(0L, Retenidas("TABLE 2-SPLIT-1"))
        Assert.Equal(2D, CDec(Programa.Valor("SELECT ITEMS FROM pos_hold_on WHERE NAME = 'TABLE 2'")))
        ' TABLE 2 was never paid, so both its header and its detail rows are deleted here.
        Programa.Ejecutar("DELETE FROM pos_hold_on WHERE NAME = 'TABLE 2'")
        Programa.Ejecutar("DELETE FROM pos_hold_on_det WHERE NAME = 'TABLE 2'")
    End Sub

    <Fact>
    Public Sub A_hold_saved_again_or_split_keeps_its_stored_lines_when_a_line_is_refused()
        ' Returns the stored lines of TABLE 6 as "idproductxquantity" pairs in product order. It
        ' is used as a snapshot to compare before and after the refused inserts.
        Dim lineas As String = "SELECT GROUP_CONCAT(idproduct, 'x', quantity ORDER BY idproduct) FROM pos_hold_on_det WHERE NAME = 'TABLE 6'"
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   ' The hold starts with one juice (product 8) and two of product 9. The juice
                   ' line is the one the trigger below will refuse.
                   Venta.Tocar(v, 8)
                   Venta.Tocar(v, 9)
                   Venta.Tocar(v, 9)
                   Guardar(v, "Table 6")
               End Sub)
        ' This snapshot is taken before the trigger exists, while all lines could still be
        ' written.
        Dim antes = Programa.Valor(lineas)
        ' From here the database refuses a line of juice, as it would any insert that fails.
        Programa.Ejecutar("CREATE TRIGGER hold_line_refused BEFORE INSERT ON pos_hold_on_det FOR EACH ROW IF NEW.idproduct = 8 THEN SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'refused'; END IF")
        ' The Finally drops the trigger and removes TABLE 6 even when an assertion fails. Without
        ' it, the trigger would keep refusing juice lines in every later test.
        Try
            Ui.Run(Sub()
                       Dim v = Venta.Abrir()
                       EnLista("TABLE 6", Sub(f)
                                              ' The split moves a Muffin and accepts the new name.
                                              ' Rewriting the lines then hits the refused juice
                                              ' insert, and the message box that follows is
                                              ' closed. ButtonX2 and then ButtonX1 leave the split
                                              ' dialog.
                                              Ui.Expect("DiaHoldOnSplit", Sub(s)
                                                                              Dim ori = Ui.Find(Of DataGridView)(s, "DataGridHoldOri")
                                                                              ori.CurrentCell = ori(0, FilaDe(ori, 1, "Muffin"))
                                                                              Ui.Click(s, "ButtonX6")
                                                                              Ui.Expect("DiaHoldOnName", Sub(n) Ui.Click(n, "Ok_button"))
                                                                              Ui.Expect("MessageBoxForm", Sub(m) m.Close())
                                                                              Ui.Click(s, "ButtonX2")
                                                                              Ui.Click(s, "ButtonX1")
                                                                          End Sub)
                                              Ui.Click(f, "ButtonX3")
                                              Ui.Click(f, "ButtonX1")
                                          End Sub)
                       Venta.Boton(v, "ButtonHoldOn")
                       ' After the failed split, TABLE 6's stored lines still match the snapshot,
                       ' so no line was lost when the rewrite failed.
                       Assert.Equal(antes, Programa.Valor(lineas))

                       EnLista("TABLE 6", Sub(f) Ui.Click(f, "ButtonX2"))
                       Venta.Boton(v, "ButtonHoldOn")
                       ' The hold is resumed, a product 9 is added, and it is saved again. The
                       ' name dialog and the DiaMensaje answers are registered before SAVEHOLD
                       ' opens them.
                       Venta.Tocar(v, 9)
                       Ui.Expect("DiaHoldOnName", Sub(n) Ui.Click(n, "Ok_button"))
                       Venta.Aceptar("DiaMensaje")
                       Venta.Boton(v, "SAVEHOLD")
                       ' The re-save also tries to write the juice line and is refused. The stored
                       ' lines stay as they were, and only one header row remains.
                       Assert.Equal(antes, Programa.Valor(lineas))
                       Assert.Equal(1L, Retenidas("TABLE 6"))
                       Venta.Limpiar(v)
                   End Sub)
        Finally
            Programa.Ejecutar("DROP TRIGGER hold_line_refused")
            Programa.Ejecutar("DELETE FROM pos_hold_on WHERE NAME = 'TABLE 6'")
            Programa.Ejecutar("DELETE FROM pos_hold_on_det WHERE NAME = 'TABLE 6'")
        End Try
    End Sub

    <Fact>
    Public Sub A_hold_name_is_not_taken_twice_and_a_hold_is_deleted_from_the_sell_screen_or_from_the_list()
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   Venta.Tocar(v, 9)
                   Guardar(v, "Table 3")
                   ' A juice is added so there is something new to save under a second name.
                   Venta.Tocar(v, 8)
                   Ui.Expect("DiaHoldOnName", Sub(f)
                                                  ' The message answer is registered inside the name
                                                  ' dialog, before the taken name is typed. It must be
                                                  ' ready when that text is entered.
                                                  Venta.Aceptar("DiaMensaje")
                                                  Ui.Find(Of Control)(f, "HoldName").Text = "Table 3"
                                                  ' Typing a name that is already held disables Ok,
                                                  ' and ButtonX1 leaves without saving.
                                                  Assert.False(Ui.Find(Of Control)(f, "Ok_button").Enabled)
                                                  Ui.Click(f, "ButtonX1")
                                              End Sub)
                   Venta.Boton(v, "SAVEHOLD")
                   ' The cancelled save added nothing to TABLE 3. It still has its one line.
                   Assert.Equal(1L, CLng(Programa.Valor("SELECT COUNT(*) FROM pos_hold_on_det WHERE NAME = 'TABLE 3'")))
                   ' The juice still in the cart becomes TABLE 4, which is deleted from the list
                   ' later.
                   Guardar(v, "Table 4")

                   EnLista("TABLE 3", Sub(f) Ui.Click(f, "ButtonX2"))
                   Venta.Boton(v, "ButtonHoldOn")
                   ' The confirmation is registered before the delete button asks for it. Deleting
                   ' the resumed hold also empties the cart.
                   Venta.Confirmar()
                   Venta.Boton(v, "BotonEliminarHold")
                   Assert.Equal(0, v.DataGridView1.Rows.Count)
                   Assert.Equal(0L, Retenidas("TABLE 3"))

                   EnLista("TABLE 4", Sub(f)
                                          ' The confirmation must be in place before ButtonX5
                                          ' deletes the selected row. The list refreshes without
                                          ' TABLE 4.
                                          Venta.Confirmar()
                                          Ui.Click(f, "ButtonX5")
                                          Assert.DoesNotContain("TABLE 4", Ui.Find(Of DataGridView)(f, "DataGridView1").Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells(0).Value)))
                                          Ui.Click(f, "ButtonX1")
                                      End Sub)
                   Venta.Boton(v, "ButtonHoldOn")
                   Assert.Equal(0L, Retenidas("TABLE 4"))
                   ' The delete paths remove detail rows as well as headers, for both holds.
                   Assert.Equal(0L, CLng(Programa.Valor("SELECT COUNT(*) FROM pos_hold_on_det WHERE NAME IN ('TABLE 3', 'TABLE 4')")))
                   ' With the resumed hold deleted no sale is open: the exit button leaves.
                   Venta.Confirmar()
                   Venta.Boton(v, "ButtonSalir")
                   Assert.True(v.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub A_customer_created_in_Clients_gets_an_order_from_Commandes_that_is_changed_and_paid_at_its_total()
        Dim recibo, orden As Integer
        Dim persona As Double
        Dim pedidos As String = Nothing
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   ' Inside the customer search, the create dialog is registered before ButtonX3
                   ' opens it. The new first name shows in upper case in column 1 of the results.
                   Ui.Expect("DiaFindPersonas", Sub(f)
                                                    Ui.Expect("DiaCreatePersonas", Sub(c)
                                                                                       Ui.Find(Of Control)(c, "LName").Text = "Sophie"
                                                                                       Ui.Find(Of Control)(c, "FamilyName").Text = "Roy"
                                                                                       Ui.Find(Of Control)(c, "PHONE").Text = "(819) 555-0177"
                                                                                       Ui.Click(c, "OK_Button")
                                                                                   End Sub)
                                                    Ui.Click(f, "ButtonX3")
                                                    Assert.Equal("SOPHIE", Ui.Find(Of DataGridView)(f, "DataGrid_Personas").Rows(0).Cells(1).Value)
                                                    Ui.Click(f, "Cancel_Button")
                                                End Sub)
                   Venta.Boton(v, "ButtonX5")

                   Ui.Expect("DiaOrders", Sub(f)
                                              ' The order's customer is found again, by phone, among the back office's contacts.
                                              Ui.Expect("DiaFindPersonas", Sub(b)
                                                                               ' A partial phone, "819 555", finds the number
                                                                               ' stored as "(819) 555-0177". Exactly one row must
                                                                               ' match, with the upper-case family name in column
                                                                               ' 2.
                                                                               Ui.Find(Of Control)(b, "PHONE").Text = "819 555"
                                                                               Ui.Click(b, "ButtonX4")
                                                                               Dim personas = Ui.Find(Of DataGridView)(b, "DataGrid_Personas")
                                                                               Assert.Equal(1, personas.Rows.Count)
                                                                               Assert.Equal("ROY", personas.Rows(0).Cells(2).Value)
                                                                               Elegir(personas, 0)
                                                                               ' Typing a new search drops the choice until a row is clicked again.
                                                                               Ui.Find(Of Control)(b, "PHONE").Text = "0000000"
                                                                               Assert.False(Ui.Find(Of Control)(b, "OK_Button").Enabled)
                                                                               Ui.Find(Of Control)(b, "PHONE").Text = "819 555"
                                                                               Elegir(personas, 0)
                                                                               ' The search's SQL and the chosen person id are
                                                                               ' kept. The person id finds the new order, and the
                                                                               ' SQL is reused after the run to list that
                                                                               ' customer's orders.
                                                                               pedidos = DirectCast(b, DiaFindPersonas).SQL
                                                                               persona = DirectCast(b, DiaFindPersonas).VIdPersona
                                                                               Ui.Click(b, "OK_Button")
                                                                           End Sub)
                                              ' The order editor is registered before ButtonNew,
                                              ' and the item picker before ButtonX4. Clicking
                                              ' product 9 twice and product 8 once gives the 3
                                              ' items checked after ButtonX5.
                                              Ui.Expect("DiaOrdersUpdate", Sub(u)
                                                                               Ui.Expect("DiaItemsFind", Sub(i)
                                                                                                             Dim buscar = DirectCast(i, DiaItemsFind)
                                                                                                             Ui.Click(buscar.ArregloProductos(buscar.BuscarIndice(9)).Imagen)
                                                                                                             Ui.Click(buscar.ArregloProductos(buscar.BuscarIndice(9)).Imagen)
                                                                                                             Ui.Click(buscar.ArregloProductos(buscar.BuscarIndice(8)).Imagen)
                                                                                                             Ui.Click(i, "ButtonX2")
                                                                                                         End Sub)
                                                                               ' The editor is filled in with the chosen customer's
                                                                               ' full name in upper case.
                                                                               Assert.Equal("SOPHIE ROY", Ui.Find(Of Control)(u, "LName").Text)
                                                                               Ui.Click(u, "ButtonX4")
                                                                               Venta.Aceptar("DiaMensaje")
                                                                               Ui.Click(u, "ButtonX5")
                                                                               Assert.Equal("3", Ui.Find(Of Control)(u, "TextBoxItems").Text)
                                                                               Ui.Click(u, "ButtonX2")
                                                                           End Sub)
                                              Ui.Click(f, "ButtonNew")
                                              ' The newest order id for that person is taken as
                                              ' the order just created.
                                              orden = CInt(Programa.Valor("SELECT MAX(order_id) FROM pos_orders WHERE person_id = @p0", persona))
                                              Dim lista = Ui.Find(Of DataGridView)(f, "DataGridView1")
                                              ' The row is found again on each call, because
                                              ' ButtonUpdate reloads the grid and row indexes can
                                              ' shift.
                                              Dim fila = Function() lista.Rows.Cast(Of DataGridViewRow).First(Function(r) CDbl(r.Cells("person_id").Value) = persona AndAlso CInt(r.Cells("order_id").Value) = orden)
                                              lista.CurrentCell = lista(0, fila().Index)
                                              ' Changed: one more juice.
                                              Ui.Expect("DiaOrdersUpdate", Sub(u)
                                                                               Dim lineas = Ui.Find(Of DataGridView)(u, "DataGridView1")
                                                                               Assert.Equal(2, lineas.Rows.Count)
                                                                               ' The juice line is found by the name in column 2
                                                                               ' and made current. ButtonAgregar then adds one
                                                                               ' unit, so there are two.
                                                                               lineas.CurrentCell = lineas(1, FilaDe(lineas, 2, "Jus"))
                                                                               Ui.Click(u, "ButtonAgregar")
                                                                               Venta.Aceptar("DiaMensaje")
                                                                               Ui.Click(u, "ButtonX5")
                                                                               Ui.Click(u, "ButtonX2")
                                                                           End Sub)
                                              Ui.Click(f, "ButtonUpdate")
                                              ' 2 x 2.25 + 2 x 2.00 at the catalogue's prices.
                                              Assert.Equal(8.5D, CDec(fila().Cells("total").Value))
                                              ' The row is selected again after the reload before
                                              ' ButtonPay sends the order to the sell screen.
                                              lista.CurrentCell = lista(0, fila().Index)
                                              Ui.Click(f, "ButtonPay")
                                          End Sub)
                   Venta.Boton(v, "Button3")
                   ' The paid lines are the order's lines at catalogue prices. Their total, 8.5,
                   ' is the one shown in DataGridOrders.
                   Assert.Equal("Muffin x2 @2.25|Jus x2 @2", Lineas(v))
                   Assert.Equal(1, v.DataGridOrders.Rows.Count)
                   Assert.Equal(8.5, CDbl(v.DataGridOrders.Rows(0).Cells(1).Value))
                   ' Shown above the information box that shares its place.
                   Assert.Equal(0, v.DataGridOrders.Parent.Controls.GetChildIndex(v.DataGridOrders))
                   Cobro.Pagar(v, "Credit")
                   recibo = Cobro.UltimaVenta()
                   ' Paying the sale clears the order from the sell screen's order list.
                   Assert.Equal(0, v.DataGridOrders.Rows.Count)
               End Sub)
        ' The created customer is also written to the back office data file.
        Assert.Contains("Sophie", IO.File.ReadAllText(Programa.BackOfficeData))
        Assert.Equal(8.5D, CDec(Cobro.Campo(recibo, "subtotal")))
        ' The order is the one Clients lists for that contact, paid by the sale.
        Assert.Equal(orden, CInt(Programa.Valor("SELECT order_id FROM (" & pedidos & ") o WHERE paid = 'Y' AND idpurchase = @p0", recibo)))
    End Sub

    <Fact>
    Public Sub A_cancelled_order_stays_listed_unpayable_until_activated_again_and_paid()
        ' Order 901 is inserted directly for person 2, with one product 9 at 2.25, so it can be
        ' cancelled and then reactivated.
        Programa.Ejecutar("INSERT INTO pos_orders (order_id, person_id, dateorder, datedelivery, items, total) VALUES (901, 2, NOW(), NOW(), 1, 2.25)")
        Programa.Ejecutar("INSERT INTO pos_orders_det (order_id, person_id, idproduct, quantity, cost) VALUES (901, 2, 9, 1, 2.25)")
        Dim recibo As Integer
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   Ui.Expect("DiaOrders", Sub(f)
                                              Dim lista = Ui.Find(Of DataGridView)(f, "DataGridView1")
                                              Dim fila = Function() FilaDe(lista, 1, "901")
                                              ' Each pass toggles the status with BStatus and
                                              ' confirms the yes/no prompt. The first pass gives
                                              ' Canceled and the second gives Posted. Both the
                                              ' editor label and the refreshed list must show the
                                              ' new status.
                                              For Each paso In {"Canceled", "Posted"}
                                                  lista.CurrentCell = lista(0, fila())
                                                  Ui.Expect("DiaOrdersUpdate", Sub(u)
                                                                                   Ui.Expect("DiaYesNo", Sub(y) Ui.Click(y, "OK_Button"))
                                                                                   Ui.Click(u, "BStatus")
                                                                                   Assert.Equal(paso, Ui.Find(Of Control)(u, "LStatus").Text)
                                                                                   ' Rating a cancelled order leaves it cancelled.
                                                                                   If paso = "Canceled" Then Ui.Click(u, "ButtonHappyFace")
                                                                                   Ui.Click(u, "ButtonX2")
                                                                               End Sub)
                                                  Ui.Click(f, "ButtonUpdate")
                                                  Assert.Equal(paso, lista.Rows(fila()).Cells("status").Value)
                                                  lista.CurrentCell = lista(0, fila())
                                                  ' Paying a cancelled order leaves the dialog open,
                                                  ' so the loop goes on. Paying a posted one closes it
                                                  ' and sends the order to the sell screen.
                                                  Ui.Click(f, "ButtonPay")
                                                  Assert.Equal(paso = "Posted", f.IsDisposed OrElse Not f.Visible)
                                              Next
                                          End Sub)
                   Venta.Boton(v, "Button3")
                   Assert.Equal("Muffin x1 @2.25", Lineas(v))
                   Cobro.Pagar(v, "Credit")
                   recibo = Cobro.UltimaVenta()
               End Sub)
        ' The order is marked paid and linked to the receipt of the sale that paid it.
        Assert.Equal("Y", Programa.Valor("SELECT paid FROM pos_orders WHERE order_id = 901 AND idpurchase = @p0", recibo))
    End Sub

    <Fact>
    Public Sub The_pending_temporary_bills_are_listed()
        ' A purchase with the TMPRECEIPT payment type is inserted to stand as a pending temporary
        ' bill.
        Programa.Ejecutar("INSERT INTO pos_purchases (idcashier, idpurchase, fecha, total, typepayment) VALUES (1, 90001, NOW(), 3.45, 'TMPRECEIPT')")
        Try
            Ui.Run(Sub()
                       Dim v = Venta.Abrir()
                       Ui.Expect("DiaPendingTempBills", Sub(f)
                                                            Dim lista = Ui.Find(Of DataGridView)(f, "DataGridView1")
                                                            Assert.Equal(1, lista.Rows.Count)
                                                            ' The list shows the id as text, so "90001" is
                                                            ' compared as a string.
                                                            Assert.Equal("90001", lista.Rows(0).Cells("IdPurchase").Value)
                                                            Ui.Click(f, "ButtonX1")
                                                        End Sub)
                       Venta.Boton(v, "Button15")
                   End Sub)
        Finally
            ' The temporary bill is removed even if an assertion failed.
            Programa.Ejecutar("DELETE FROM pos_purchases WHERE idcashier = 1 AND idpurchase = 90001")
        End Try
    End Sub
End Class
