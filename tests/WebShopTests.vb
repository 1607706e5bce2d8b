Imports Newtonsoft.Json.Linq
Imports Norrolio

''' <summary>
''' Web-shop orders from the back office (its stand-in): found from the sell screen, shown,
''' acknowledged into holds, printed, opened in detail and paid; and the back office's contacts.
''' Every order a test adds is acknowledged before it ends, so the sell screen's timer finds none.
''' </summary>
Public Class WebShopTests

    ''' <summary>Adds a new order to the back office: 2 Café, 1 Muffin, delivery 5.00 and a 2.00 tip.</summary>
    Private Sub NuevoPedido(id As Integer)
        ' An order reaches the program only through this JSON file, which is read, extended and
        ' written back whole.
        Dim datos = JObject.Parse(IO.File.ReadAllText(Programa.BackOfficeData))
        ' The dispatch date is two days ahead, in the form year-month-day.
        Dim dia As String = DateTime.Today.AddDays(2).ToString("yyyy-MM-dd")
        ' Builds one item line; the sku is the upper-cased name with É made E, so "Café" gives
        ' "CAFE".
        Dim linea = Function(n As Integer, producto As String, cantidad As String, precio As String) JObject.FromObject(New With {
            .id = n, .name = producto, .sku = producto.ToUpper().Replace("É", "E"), .quantity = cantidad, .price = precio, .variant_title = "",
            .combo_details = "[]", .dispatch_method = "delivery", .dispatch_date = dia, .dispatch_time = "10:30"})
        ' The order's sums agree: subtotal 12.25 = 2×2.50 + 2.25 + 5.00 delivery, and 12.25 + 0.61
        ' + 1.22 + 2.00 tip = 16.08.
        CType(datos("orders"), JArray).Add(JObject.FromObject(New With {
            .id = id, .order_number = id.ToString, .name = "#W" & id, .status = "new", .store_destination = "1",
            .customer_first_name = "Ana", .customer_last_name = "Roy", .customer_phone = "514-555-0101",
            .customer_email = "ana@example.com", .customer_shipping_address = "12 rue Principale Montreal",
            .customer_comments = "", .dispatch_method = "delivery", .dispatch_date = dia, .dispatch_time = "10:30",
            .subtotal_price = "12.25", .total_tps = "0.61", .total_tvq = "1.22", .total_tip_received = "2.00",
            .shipment_price = "5.00", .shipment_qty = "1", .total_price = "16.08", .email_body = "<p>Merci Ana</p>",
            .order_items = New JArray(linea(1, "Café", "2", "2.50"), linea(2, "Muffin", "1", "2.25"))}))
        IO.File.WriteAllText(Programa.BackOfficeData, datos.ToString())
    End Sub

    Private Function EstadoEnServidor(id As Integer) As String
        Dim datos = JObject.Parse(IO.File.ReadAllText(Programa.BackOfficeData))
        ' First throws when no order in the file has this id.
        Return CType(datos("orders"), JArray).OfType(Of JObject)().First(Function(o) CInt(o("id")) = id)("status").ToString()
    End Function

    ''' <summary>
    ''' Set by the DiaMensaje action in Reconocer and read after Ui.Run returns, once the UI work is
    ''' over.
    ''' </summary>
    Private confirmadas As String

    ''' <summary>Acknowledges the orders shown (the message that follows is kept and closed), then closes.</summary>
    Private Sub Reconocer(f As Form)
        ' Registered before the click that shows the message. Made inside an action, it is queued
        ' ahead of expectations made earlier at the outer level.
        Ui.Expect("DiaMensaje", Sub(m)
            confirmadas = CType(m, DiaMensaje).Message
            Ui.Click(m, "ButtonX1")
        End Sub)
        ' ButtonX5 acknowledges the listed orders, and the DiaMensaje expectation above answers
        ' the message that follows; ButtonX2 then closes the dialog.
        Ui.Click(f, "ButtonX5")
        Ui.Click(f, "ButtonX2")
    End Sub

    ''' <summary>The address the dialog's web view was sent to.</summary>
    Private Function Pagina(f As Form) As String
        ' Single throws unless Panel2 holds exactly one web view; Source is the address it was
        ' sent to.
        Return Ui.Find(Of Control)(f, "Panel2").Controls.OfType(Of Microsoft.Web.WebView2.WinForms.WebView2)().Single().Source.ToString()
    End Function

    ''' <summary>Opens the sell screen with no holds left, so its hold button is disabled.</summary>
    Private Function AbrirSinHolds() As PrFormSell
        ' Both hold tables are emptied, so the sell screen opens with no holds.
        Programa.Ejecutar("DELETE FROM pos_hold_on_det")
        Programa.Ejecutar("DELETE FROM pos_hold_on")
        Dim v = Venta.Abrir()
        ' Checked here, so a later Enabled = True shows that acknowledging made a hold.
        Assert.False(v.ButtonHoldOn.Enabled)
        Return v
    End Function

    Private Sub Invocar(c As Object, metodo As String, args As EventArgs)
        ' Calls a protected event-raising method such as OnTick, OnDoubleClick or OnCellClick
        ' through reflection. This fires the event without waiting for a timer or moving the
        ' mouse.
        c.GetType().GetMethod(metodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {args})
    End Sub

    <Fact>
    Public Sub Button6_shows_new_orders_and_acknowledging_makes_them_holds_once()
        ' Values are copied out inside Ui.Run and asserted afterwards, on the test thread, once
        ' the UI work has returned.
        Dim texto As String = Nothing, web As String = Nothing, despues As String = Nothing
        Ui.Run(Sub()
            Dim v = Venta.Abrir()
            NuevoPedido(901)
            ' Answers the first Button6 click: the dialog's text and web address are read, then
            ' the order is acknowledged.
            Ui.Expect("DiaOrdersAcknowledge", Sub(f)
                texto = Ui.Find(Of RichTextBox)(f, "RichTextBox1").Text
                web = Pagina(f)
                Reconocer(f)
            End Sub)
            Venta.Boton(v, "Button6")
            ' Queued after the first click has returned. Order 901 is acknowledged by then, so
            ' this dialog should list nothing.
            Ui.Expect("DiaOrdersAcknowledge", Sub(f)
                despues = Ui.Find(Of RichTextBox)(f, "RichTextBox1").Text
                Ui.Click(f, "ButtonX2")
            End Sub)
            Venta.Boton(v, "Button6")
        End Sub)
        Assert.Contains("#W901", texto)
        Assert.Contains("websites_orders", web)
        Assert.Equal("acknowledged", EstadoEnServidor(901))
        ' An empty list on the second click shows that an acknowledged order is never offered
        ' again.
        Assert.Equal("", despues)
        ' The hold: the order's total less the tip, the tip apart, four items, its text.
        Assert.Equal("14.08|2.00|Yes|4.00", Programa.Valor("SELECT CONCAT_WS('|', TOTAL, TOTAL_TIPS, Ecom, ITEMS) FROM pos_hold_on WHERE NAME = '#W901'"))
        ' Matched by price, the lines are Café ×2 at 2.50, Muffin ×1 at 2.25 and delivery ×1 at
        ' 5.00; IDPRODUCT orders them.
        Assert.Equal("1x2.00@2.50,9x1.00@2.25,10x1.00@5.00", Programa.Valor("SELECT GROUP_CONCAT(CONCAT(IDPRODUCT, 'x', QUANTITY, '@', COST) ORDER BY IDPRODUCT) FROM pos_hold_on_det WHERE NAME = '#W901'"))
        ' The hold's first text line mentions the delivery.
        Assert.Contains("Livraison", Convert.ToString(Programa.Valor("SELECT line1 FROM pos_hold_on WHERE NAME = '#W901'")))
    End Sub

    <Fact>
    Public Sub The_new_order_timer_opens_the_acknowledge_dialog_only_when_orders_wait()
        Dim aviso As String = Nothing
        Dim retenible As Boolean
        Ui.Run(Sub()
            Dim v = AbrirSinHolds()
            NuevoPedido(902)
            ' Answers the dialog the tick opens for the waiting order.
            Ui.Expect("DiaOrdersAcknowledge", Sub(f) Reconocer(f))
            ' The tick is raised by hand, so the test need not wait for the timer's interval.
            Invocar(v.EcomNewOrderTimer, "OnTick", EventArgs.Empty)
            aviso = v.RichTextBox1.Text
            ' Read right after the tick; the hold button is disabled at the start, so Enabled here
            ' means acknowledging made a hold.
            retenible = v.ButtonHoldOn.Enabled
            ' Nothing new: no dialog, and the list of waiting orders empties.
            Invocar(v.EcomNewOrderTimer, "OnTick", EventArgs.Empty)
            ' The second tick finds no new order and clears the list.
            Assert.Equal("", v.RichTextBox1.Text)
            ' The repeating sound timer is stopped so it does not keep firing on the shared UI
            ' thread after this test.
            v.TimerSoundREpetition.Enabled = False
        End Sub)
        Assert.Contains("#W902", aviso)
        Assert.True(retenible)
        Assert.Equal("acknowledged", EstadoEnServidor(902))
    End Sub

    <Fact>
    Public Sub New_orders_print_and_a_picked_order_opens_its_details()
        ' Set one second back, so a page written in the same second as the start still passes the
        ' >= test in UltimoPdf.
        Dim desde As DateTime = DateTime.Now.AddSeconds(-1)
        Dim campos As String = Nothing
        Ui.Run(Sub()
            Dim v = Venta.Abrir()
            NuevoPedido(903)
            NuevoPedido(904)
            Ui.Expect("DiaOrdersAcknowledge", Sub(f)
                ' ButtonX6 prints the listed orders; the page is checked after Ui.Run.
                Ui.Click(f, "ButtonX6")
                ' A double click in the second order's text.
                Dim caja = Ui.Find(Of RichTextBox)(f, "RichTextBox1")
                ' Both orders have the same customer, so the name is searched from "#W904" onward.
                ' This puts the caret in the second order's text.
                caja.SelectionStart = caja.Text.IndexOf("Ana Roy", caja.Text.IndexOf("#W904"))
                ' Queued inside this action, so it goes ahead of the DiaMensaje that Reconocer
                ' queues later.
                Ui.Expect("DiaOrderDetails", Sub(d)
                    campos = String.Join("|", From n In {"LOrderno", "Lcontact", "ldispatchmethod"} Select Ui.Find(Of Control)(d, n).Text) & "|" & Pagina(d)
                    Ui.Click(d, "ButtonX2")
                End Sub)
                ' The double click opens the details of the order under the caret.
                Invocar(caja, "OnDoubleClick", EventArgs.Empty)
                ' Both orders are acknowledged before the dialog closes, so none is left waiting.
                Reconocer(f)
            End Sub)
            Venta.Boton(v, "Button6")
        End Sub)
        ' UltimoPdf waits for the newest non-empty page written since desde.
        Dim texto = Cobro.UltimoPdf(desde)
        Assert.Contains("ECOM ORDER", texto)
        Assert.Contains("#W903", texto)
        Assert.Contains("#W904", texto)
        ' The three label texts joined by "|", then the page address; the dispatch method is shown
        ' in capitals.
        Assert.StartsWith("#W904|Ana Roy|DELIVERY|", campos)
        ' The details page's address carries the picked order's id.
        Assert.Contains("orders_id=904", campos)
        Assert.Equal("acknowledged", EstadoEnServidor(904))
    End Sub

    <Fact>
    Public Sub The_sell_screen_captions_and_the_acknowledged_orders_message_show_texts_not_keys()
        Dim botones As String = Nothing
        Ui.Run(Sub()
            Dim v = Venta.Abrir()
            ' Captions are read from the open screen and compared after Ui.Run.
            botones = String.Join("|", v.ButtonHoldOn.Text, v.Button13.Text, v.Button6.Text, v.Label5.Text)
            NuevoPedido(906)
            Ui.Expect("DiaOrdersAcknowledge", Sub(f) Reconocer(f))
            Venta.Boton(v, "Button6")
        End Sub)
        Assert.Equal("En Attente|Retrait|Commandes Web|Tps", botones)
        Assert.Equal("Commandes Confirmées : 906", confirmadas)
    End Sub

    <Fact>
    Public Sub An_acknowledged_web_order_is_resumed_at_once_from_the_holds_and_paid_with_its_tip()
        Dim recibo, filas As Integer
        Dim retenible As Boolean
        Ui.Run(Sub()
            Dim v = AbrirSinHolds()
            NuevoPedido(905)
            Ui.Expect("DiaOrdersAcknowledge", Sub(f) Reconocer(f))
            Venta.Boton(v, "Button6")
            ' Read right after acknowledging, before any hold is resumed.
            retenible = v.ButtonHoldOn.Enabled
            Ui.Expect("DiaHoldOn", Sub(f)
                Dim grilla = Ui.Find(Of DataGridView)(f, "DataGridView1")
                ' The hold is found by the order name in its first cell.
                Dim fila = grilla.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = "#W905")
                grilla.CurrentCell = fila.Cells(0)
                ' The current cell is set and the cell click raised, as when a user picks the row;
                ' ButtonX2 then resumes the hold.
                Invocar(grilla, "OnCellClick", New DataGridViewCellEventArgs(0, fila.Index))
                Ui.Click(f, "ButtonX2")
            End Sub)
            Venta.Boton(v, "ButtonHoldOn")
            ' Three cart rows, one for each of the hold's detail lines.
            filas = v.DataGridView1.Rows.Count
            ' By card the order's amount and its tip are taken as they stand.
            Ui.Expect("DiaTipoPago", Sub(f) Ui.Click(f, "ButtonCredit"))
            ' For a card payment the cash dialog is closed with ButtonX2 and no note button is
            ' picked.
            Ui.Expect("DiaPayByCash", Sub(f) Ui.Click(f, "ButtonX2"))
            Venta.Confirmar()
            Cobro.Recibo()
            Venta.Boton(v, "ButtonVender")
            ' Read after ButtonVender has returned with the sale recorded.
            recibo = Cobro.UltimaVenta()
        End Sub)
        Assert.True(retenible)
        Assert.Equal(3, filas)
        ' The tip is stored apart from total, and the card pays 14.08, the total without the tip.
        Assert.Equal("14.08|2.00|14.08", Cobro.Campo(recibo, "CONCAT_WS('|', total, amountpaytip, totalcredit)"))
        ' A resumed and paid hold is removed.
        Assert.Equal(0L, CLng(Programa.Valor("SELECT COUNT(*) FROM pos_hold_on WHERE NAME = '#W905'")))
    End Sub
End Class
