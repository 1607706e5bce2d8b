Imports System.Globalization
Imports Norrolio

''' <summary>
''' The cashier's day: closing and opening the till from Principal with a counted drawer, the
''' drawer count and cash control, withdrawals and deposits, the shift totals, and past receipts
''' (merchant copy, reproduction, full and partial refund) from the sell screen.
''' </summary>
Public Class CashierDayTests

    ''' <summary>
    ''' Formats with the invariant culture so decimals always use a point, whatever the machine's
    ''' culture. For example 2.6 gives "2.6" and never "2,6". The joined expectations below and the
    ''' values typed on the keypad depend on that.
    ''' </summary>
    Private Shared Function Texto(valor As Double) As String
        Return valor.ToString(CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Leaves the sell screen by its exit button, back to Principal.</summary>
    Private Shared Sub SalirDeVenta()
        ' Returns early when the sell screen is missing or already disposed, so a test can call
        ' this whether or not the screen is still open.
        Dim v = Programa.P.FormaVender
        If v Is Nothing OrElse v.IsDisposed Then Return
        Venta.Confirmar()
        Venta.Boton(v, "ButtonSalir")
    End Sub

    ''' <summary>Types a number on the keypad a box opens when touched.</summary>
    Private Shared Sub Teclear(form As Form, caja As String, valor As String)
        ' The value is handed over before the box is clicked, because the click is what opens the
        ' keypad that takes it.
        Venta.Teclear(valor)
        Ui.MouseClick(Ui.Find(Of Control)(form, caja))
    End Sub

    ''' <summary>Counts the drawer in DiaCalcDrawer (boxes and counts in pairs) and saves it.</summary>
    Private Shared Sub Contar(f As Form, ParamArray conteo() As String)
        ' Arguments come in pairs of box name and value, so the loop steps by two. An odd count
        ' would make conteo(i + 1) run past the end of the array.
        Venta.Confirmar()
        Ui.Click(f, "Button2")
        For i = 0 To conteo.Length - 1 Step 2
            Teclear(f, conteo(i), conteo(i + 1))
        Next
        Venta.Confirmar()
        Venta.Confirmar()
        Ui.Click(f, "ButtonX4")
    End Sub

    Private Shared Sub CeldaClick(grid As DataGridView, fila As Integer)
        ' Setting CurrentCell alone does not raise CellClick in WinForms. The protected
        ' OnCellClick is therefore invoked through reflection on column 1 of the chosen row, so
        ' the form's click handler runs as it would for a real touch.
        grid.CurrentCell = grid(1, fila)
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(1, fila)})
    End Sub

    <Fact>
    Public Sub Closing_counts_the_drawer_and_the_next_opening_counts_a_new_float()
        ' cerrado keeps the operation id before closing and abierto the one after reopening. The
        ' database checks after Ui.Run compare the two.
        Dim cerrado, abierto As Integer
        Ui.Run(Sub()
                   Venta.Abrir()
                   SalirDeVenta()
                   Dim p = Programa.P
                   Ui.Expect("DiaCerrarCaja", Sub(f)
                                                  Dim c = DirectCast(f, DiaCerrarCaja)
                                                  Ui.Expect("DiaCalcDrawer", Sub(d) Contar(d, "TextBox2", "1", "TextBox7", "3"))
                                                  Ui.Click(f, "ButtonX7")
                                                  ' Once the drawer has been counted, CashPerdido is
                                                  ' negative: the count falls short of what the till
                                                  ' expects.
                                                  Assert.True(c.CashPerdido < 0)
                                                  ' The batch total is the registered debit plus
                                                  ' credit, rounded to cents. INTERAC is then given
                                                  ' one more than the registered debit, so the
                                                  ' terminal check fails until the value is corrected
                                                  ' further down.
                                                  Teclear(f, "TOtalbacth", Texto(Math.Round(c.DebitRegistrado + c.CreditRegistrado, 2)))
                                                  Teclear(f, "TotalINTERAC", Texto(c.DebitRegistrado + 1))
                                                  Teclear(f, "TotalTips", Texto(c.TipsRegistrados))
                                                  ' A shortage needs a reason, and the terminal's totals must match.
                                                  Venta.Aceptar("DiaMensaje")
                                                  ' This first attempt has a shortage and no comment.
                                                  ' It is refused, and the comment box is coloured
                                                  ' red.
                                                  Ui.Click(f, "ButtonX2")
                                                  Assert.Equal(Color.Red, Ui.Find(Of Control)(f, "TextBoxComent").BackColor)
                                                  Ui.Find(Of Control)(f, "TextBoxComent").Text = "Manque au tiroir"
                                                  Venta.Aceptar("DiaMensaje")
                                                  ' With the comment filled in, the INTERAC mismatch
                                                  ' still blocks the closing, so the dialog stays
                                                  ' visible.
                                                  Ui.Click(f, "ButtonX2")
                                                  Assert.True(f.Visible)
                                                  Teclear(f, "TotalINTERAC", Texto(c.DebitRegistrado))
                                                  ' Only after INTERAC matches the registered debit
                                                  ' does the closing go through.
                                                  Ui.Click(f, "ButtonX2")
                                              End Sub)
                   cerrado = p.PID
                   Ui.Click(p.ButtonCloseCashier)
                   ' After closing, the current operation id is 0, and the database function also
                   ' reports no open till for cashier 1.
                   Assert.Equal(0, p.PID)
                   Assert.Equal(0, CInt(Programa.Valor("SELECT app_get_CajaAbierta(1)")))

                   Ui.Expect("DiaOpenCashiers", Sub(f)
                                                    Venta.Confirmar()
                                                    Ui.Click(f, "Button2")
                                                    Teclear(f, "TextBox1", "1")
                                                    Teclear(f, "TextBox5", "2")
                                                    Teclear(f, "vGoal", "800")
                                                    Teclear(f, "Withdrawal", "300")
                                                    ' The initial cash box is computed from the counts
                                                    ' typed into TextBox1 and TextBox5; it is checked
                                                    ' here to read 110 before the goal and withdrawal
                                                    ' are used.
                                                    Assert.Equal("110", Ui.Find(Of Control)(f, "VInitialCash").Text)
                                                    Ui.Find(Of Control)(f, "TextBox12").Text = "Fond compté"
                                                    ' 110 counted against 53 at the last closing: asked twice.
                                                    Venta.Confirmar()
                                                    Venta.Confirmar()
                                                    Venta.Aceptar("DiaMensaje")
                                                    Ui.Click(f, "ButtonX2")
                                                End Sub)
                   Ui.Click(p.ButtonOpenCashier)
                   abierto = p.PID
                   ' The goal typed at opening, 800, becomes the current goal.
                   Assert.Equal(800.0, p.GOAL)
               End Sub)
        Assert.Equal("Manque au tiroir", Programa.Valor("SELECT CLOSINGCOMMENTS FROM pos_cashiers_operations WHERE idcashier = 1 AND id = @p0 AND CLOSEDATE IS NOT NULL", cerrado))
        ' The calculator total stored for the closed operation is the 53 counted in DiaCalcDrawer
        ' during the closing.
        Assert.Equal(53D, CDec(Programa.Valor("SELECT app_calculator_GetTotalCalculatorClose(1, @p0)", cerrado)))
        ' Reopening creates the next operation id, one above the one just closed.
        Assert.Equal(cerrado + 1, abierto)
        ' The open operation row stores the counted float, the goal, the withdrawal level and the
        ' opening comment. Each amount is written with two decimals.
        Assert.Equal("110.00|800.00|300.00|Fond compté", Programa.Valor("SELECT CONCAT_WS('|', INITIALCASH, GOAL, WITHDRAWAL, OPENCOMMENTS) FROM pos_cashiers_operations WHERE idcashier = 1 AND id = @p0 AND CLOSEDATE IS NULL", abierto))
        Assert.Equal(110D, CDec(Programa.Valor("SELECT app_calculator_GetTotalCalculatorOpen(1, @p0)", abierto)))
    End Sub

    <Fact>
    Public Sub A_drawer_count_is_saved_as_a_cut_with_its_cash_difference()
        Dim attendu As Double
        ' The cut count is read before the run, so the check at the end can tell that exactly one
        ' cut was added.
        Dim antes = CLng(Programa.Valor("SELECT COUNT(*) FROM pos_calculator_cuts"))
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   Ui.Expect("DiaCashControl", Sub(f)
                                                   ' The expected cash is read before any counting,
                                                   ' because the saved cut's cashdiff is measured
                                                   ' against it.
                                                   attendu = CDbl(Ui.Find(Of Control)(f, "CurrentCash").Text)
                                                   Dim filas = Ui.Find(Of DataGridView)(f, "DataGridView1").Rows.Count
                                                   Ui.Expect("DiaCalcDrawer", Sub(d) Contar(d, "TextBox2", "2", "TextBox8", "3"))
                                                   Ui.Click(f, "ButtonX9")
                                                   ' Saving a count adds one row to the cuts grid.
                                                   Assert.Equal(filas + 1, Ui.Find(Of DataGridView)(f, "DataGridView1").Rows.Count)
                                                   ' A recount that is cancelled keeps the saved count.
                                                   Ui.Expect("DiaCalcDrawer", Sub(d)
                                                                                  Venta.Confirmar()
                                                                                  Ui.Click(d, "Button2")
                                                                                  Venta.Confirmar()
                                                                                  Ui.Click(d, "ButtonX3")
                                                                              End Sub)
                                                   Ui.Click(f, "ButtonX9")
                                                   ' The 2 typed into TextBox2 in the first count is
                                                   ' still there after the cancelled recount.
                                                   Assert.Equal(2, Programa.P.Total050)
                                                   Ui.Click(f, "OK_Button")
                                               End Sub)
                   Venta.Boton(v, "Button10")
               End Sub)
        Assert.Equal(antes + 1, CLng(Programa.Valor("SELECT COUNT(*) FROM pos_calculator_cuts")))
        ' cashdiff is the counted total minus the expected cash, rounded to cents. For example, if
        ' CurrentCash showed 98.50, the cut holds 100.75 − 98.50 = 2.25. The newest cut with Total
        ' 100.75 is taken, in case earlier runs left cuts with the same total.
        Assert.Equal(CDec(Math.Round(100.75 - attendu, 2)), CDec(Programa.Valor("SELECT cashdiff FROM pos_calculator_cuts WHERE idcashier = 1 AND Total = 100.75 ORDER BY Recorddate DESC LIMIT 1")))
    End Sub

    <Fact>
    Public Sub A_withdrawal_and_a_deposit_are_recorded_and_print_their_slip()
        ' The start time is moved back one second, so printed output from this run falls inside
        ' the window that Cobro.Impreso searches.
        Dim desde As DateTime = DateTime.Now.AddSeconds(-1)
        ' IFNULL gives 0 on an empty table. Every later query filters on id > antes, so it sees
        ' only the rows this test writes.
        Dim antes = CInt(Programa.Valor("SELECT IFNULL(MAX(id), 0) FROM pos_withdrawals"))
        Dim slip As String = ""
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   Ui.Expect("DiaWithdrawals", Sub(f)
                                                   ' A category must be chosen through a real cell
                                                   ' click, so its detail grid fills before a
                                                   ' subcategory is selected in it.
                                                   CeldaClick(Ui.Find(Of DataGridView)(f, "DataGridViewCate"), 0)
                                                   Ui.Find(Of DataGridView)(f, "DataGridViewCateDetail").CurrentCell = Ui.Find(Of DataGridView)(f, "DataGridViewCateDetail")(1, 0)
                                                   Ui.Find(Of Control)(f, "Description").Text = "Coffre"
                                                   Teclear(f, "withdrawal", "20")
                                                   Venta.Confirmar()
                                                   Ui.Click(f, "OK_Button")
                                                   ' The slip text is read straight after the
                                                   ' withdrawal, before ButtonX4 is clicked and the
                                                   ' form moves on to the next entry.
                                                   slip = Ui.Find(Of Control)(f, "IMPRI").Text
                                                   Ui.Click(f, "ButtonX4")
                                                   ' With DEPOSITO checked, the 5 is stored as −5.00,
                                                   ' which is how the deposit is told apart from a
                                                   ' withdrawal in pos_withdrawals.
                                                   Ui.Find(Of CheckBox)(f, "DEPOSITO").Checked = True
                                                   Teclear(f, "withdrawal", "5")
                                                   Venta.Confirmar()
                                                   Ui.Click(f, "OK_Button")
                                                   ' An empty amount is refused with a message.
                                                   Ui.Find(Of Control)(f, "withdrawal").Text = ""
                                                   Venta.Aceptar("DiaMensaje")
                                                   ' The empty amount draws a message and saves no row,
                                                   ' which is why the query below finds exactly two
                                                   ' rows.
                                                   Ui.Click(f, "OK_Button")
                                                   Ui.Click(f, "ButtonX1")
                                               End Sub)
                   Venta.Boton(v, "Button13")
               End Sub)
        ' Ordering by id puts the withdrawal before the deposit. Both keep subcategory 1 and the
        ' description "Coffre", because the form still holds them when the deposit is entered.
        Assert.Equal("20.00|1|Coffre;-5.00|1|Coffre", Programa.Valor("SELECT GROUP_CONCAT(CONCAT_WS('|', amount, subcategory_id, description) ORDER BY id SEPARATOR ';') FROM pos_withdrawals WHERE id > @p0", antes))
        Assert.Contains("RETRAIT", slip)
        Assert.Contains("20.00", slip)
        Assert.NotEqual("", Cobro.Impreso(desde, "RETRAIT / WITHDRAWAL", "DESCRIPTION: Coffre", "20.00"))
        ' The deposit row's first printed line carries the deposit heading. The withdrawal's slip
        ' instead carries the RETRAIT heading.
        Assert.Contains("DÉPÔT", CStr(Programa.Valor("SELECT line1 FROM pos_withdrawals WHERE id > @p0 AND amount < 0", antes)))
    End Sub

    <Fact>
    Public Sub Shift_totals_add_each_sale_to_its_tender()
        Dim antes, despues As New Dictionary(Of String, Double)
        Dim campos = {"TotalCash", "CashQty", "Debit", "DebitQty", "TotalMoney", "Surplus", "CurrentCash"}
        ' Each reading opens DiaTotals with Button9, copies the seven fields into the dictionary
        ' given and closes the dialog. The expectation is registered before the button is pressed.
        Dim leer = Sub(valores As Dictionary(Of String, Double))
                       Ui.Expect("DiaTotals", Sub(f)
                                                  For Each c In campos
                                                      valores(c) = CDbl(Ui.Find(Of Control)(f, c).Text)
                                                  Next
                                                  Ui.Click(f, "ButtonX2")
                                              End Sub)
                   End Sub
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   leer(antes)
                   Venta.Boton(v, "Button9")
                   ' A muffin in cash (2.58, 2.60 rounded) and a juice by debit (2.30).
                   Venta.Tocar(v, 9)
                   Cobro.Pagar(v, "Cash")
                   Venta.Tocar(v, 8)
                   Cobro.Pagar(v, "Debit")
                   leer(despues)
                   Venta.Boton(v, "Button9")
               End Sub)
        ' Each difference is rounded to cents, because subtracting Doubles such as 4.88 and 0 can
        ' leave binary noise. That noise would spoil the text comparison.
        Dim cambio = campos.Select(Function(c) Texto(Math.Round(despues(c) - antes(c), 2)))
        ' TotalCash, Surplus and CurrentCash each grow by the rounded cash 2.60, and debit grows
        ' by 2.30. TotalMoney grows by 4.88, which is the unrounded 2.58 plus 2.30. Each tender
        ' counts one sale.
        Assert.Equal("2.6|1|2.3|1|4.88|2.6|2.6", String.Join("|", cambio))
    End Sub

    <Fact>
    Public Sub A_past_receipt_is_found_and_copied_for_the_merchant_and_reproduced()
        Dim desde As DateTime = DateTime.Now.AddSeconds(-1)
        Dim recibo As Integer
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   Venta.Tocar(v, 1)
                   Cobro.Pagar(v, "Cash", "Button19")
                   Venta.Tocar(v, 9)
                   Cobro.Pagar(v, "Cash", "Button19")
                   ' The last sale's number is the reference point: the finder opens on it, and
                   ' the copies take the next two numbers.
                   recibo = Cobro.UltimaVenta()
                   Ui.Expect("DiaReciboFind", Sub(f)
                                                  Dim r = DirectCast(f, DiaReciboFind)
                                                  Assert.Equal(recibo, r.NumeroOrden)
                                                  Ui.Click(f, "ButtonMenos1")
                                                  ' ButtonMenos1 steps back one receipt and
                                                  ' ButtonAgregar steps forward again, so the finder
                                                  ' is on the last sale before the copy is made.
                                                  Assert.Equal(recibo - 1, r.NumeroOrden)
                                                  Ui.Click(f, "ButtonAgregar")
                                                  Assert.Equal(recibo, r.NumeroOrden)
                                                  Ui.Expect("DiaYesNo", Sub(y) Ui.Click(y, "OK_Button"))
                                                  Ui.Click(f, "ButtonCopieMerchant")
                                                  ' The merchant copy is saved as a new bill, and the
                                                  ' finder moves to that new number.
                                                  Assert.Equal(recibo + 1, r.NumeroOrden)
                                                  Ui.Click(f, "ButtonMenos1")
                                                  Ui.Expect("DiaYesNo", Sub(y) Ui.Click(y, "OK_Button"))
                                                  Ui.Click(f, "REproButton")
                                                  ' After stepping back to the original, the
                                                  ' reproduction becomes the bill after the merchant
                                                  ' copy.
                                                  Assert.Equal(recibo + 2, r.NumeroOrden)
                                                  Ui.Click(f, "ButtonX1")
                                              End Sub)
                   Venta.Boton(v, "Button7")
               End Sub)
        For Each copia In {recibo + 1, recibo + 2}
            ' Each copy points back to the original receipt, carries its total, and is marked as
            ' sent and printed. It also has its own journal rows.
            Assert.Equal(recibo, CInt(Cobro.Campo(copia, "idpurchase_ref")))
            Assert.Equal(CDec(Cobro.Campo(recibo, "total")), CDec(Cobro.Campo(copia, "total")))
            Assert.Equal("Yes|Yes", Cobro.Campo(copia, "CONCAT(SentToRevenueQuebec, '|', printed)"))
            Assert.True(CLng(Programa.Valor("SELECT COUNT(*) FROM norrelix_journal WHERE bills_id = @p0", copia)) > 0)
        Next
        ' The print mode tells the copies apart: DUP for the merchant copy and RPR for the
        ' reproduction.
        Assert.Equal("DUP", Cobro.Campo(recibo + 1, "modImpr"))
        Assert.Equal("RPR", Cobro.Campo(recibo + 2, "modImpr"))
        Assert.NotEqual("", Cobro.Impreso(desde, "*** COPIE DU COMMERÇANT ***", "COPIE DE LA FACTURE " & recibo))
        Assert.NotEqual("", Cobro.Impreso(desde, "*** REPRODUCTION ***", "COPIE DE LA FACTURE " & recibo))
    End Sub

    <Fact>
    Public Sub A_full_refund_makes_a_credit_note_and_cancels_the_sale()
        Dim desde As DateTime
        Dim recibo As Integer
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   Venta.Tocar(v, 8)
                   Venta.Tocar(v, 9)
                   Cobro.Pagar(v, "Credit")
                   recibo = Cobro.UltimaVenta()
                   ' desde is taken after the sale, so only the refund slip can match the printed
                   ' check at the end.
                   desde = DateTime.Now
                   Ui.Expect("DiaReciboFind", Sub(f)
                                                  Ui.Expect("DiaYesNo", Sub(y) Ui.Click(y, "OK_Button"))
                                                  Ui.Click(f, "CreditButton")
                                                  Ui.Click(f, "ButtonX1")
                                              End Sub)
                   Venta.Boton(v, "Button7")
               End Sub)
        ' The credit note takes the next bill number after the refunded sale.
        Dim nota = recibo + 1
        Assert.Equal("ANN", Cobro.Campo(nota, "modImpr"))
        Assert.Equal("CANCELED", Cobro.Campo(recibo, "status"))
        ' The note's total and credit total are the negatives of the sale's. The printed −4.88 is
        ' the juice's 2.30 plus the muffin's 2.58, paid by credit with no cash rounding.
        Assert.Equal(-CDec(Cobro.Campo(recibo, "total")), CDec(Cobro.Campo(nota, "total")))
        Assert.Equal(-CDec(Cobro.Campo(recibo, "totalcredit")), CDec(Cobro.Campo(nota, "totalcredit")))
        Assert.Equal("Yes|Yes", Cobro.Campo(nota, "CONCAT(SentToRevenueQuebec, '|', printed)"))
        Assert.True(CLng(Programa.Valor("SELECT COUNT(*) FROM norrelix_journal WHERE bills_id = @p0", nota)) > 0)
        Assert.NotEqual("", Cobro.Impreso(desde, "REMBOURSEMENT / REFUND", "REF. RECEIPT " & recibo & " ", "-4.88"))
    End Sub

    <Fact>
    Public Sub A_partial_refund_credits_the_lines_kept_on_screen()
        Dim desde As DateTime
        Dim recibo As Integer
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   Venta.Tocar(v, 8)
                   Venta.Tocar(v, 9)
                   Cobro.Pagar(v, "Cash", "Button19")
                   recibo = Cobro.UltimaVenta()
                   desde = DateTime.Now
                   Ui.Expect("DiaReciboFind", Sub(f) Ui.Click(f, "REFUND_PARTIAL"))
                   Venta.Boton(v, "Button7")
                   ' Loading a partial refund marks the original receipt as the one being changed
                   ' and puts its lines, juice then muffin, back on the sell screen.
                   Assert.Equal(recibo, Programa.P.Purchase_ref_modifying)
                   Assert.Equal("Jus|Muffin", String.Join("|", v.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value)))
                   ' The muffin stays with the customer; the juice is refunded.
                   v.DataGridView1.CurrentCell = v.DataGridView1(2, 1)
                   Venta.Confirmar()
                   Venta.Boton(v, "ButtonEliminar")
                   Ui.Expect("DiaYesNo", Sub(y) Ui.Click(y, "OK_Button"))
                   Cobro.Recibo()
                   Venta.Boton(v, "ButtonVender")
                   ' Selling the refund clears the receipt being changed back to 0 and empties the
                   ' grid.
                   Assert.Equal(0, Programa.P.Purchase_ref_modifying)
                   Assert.Equal(0, v.DataGridView1.Rows.Count)
                   ' A receipt with a discount comes back with its own discount, not the one given last.
                   Dim descontar = Sub(unidades As Integer)
                                       ' Selects the first line of the original order and clicks
                                       ' ButtonX6 once for each unit, then ButtonX9 and ButtonX2
                                       ' to apply the discount.
                                       Ui.Expect("DiaItemsDiscounts", Sub(f)
                                                                          Dim original = Ui.Find(Of DataGridView)(f, "DataGridOrderOriginal")
                                                                          original.CurrentCell = original(0, 0)
                                                                          For i = 1 To unidades
                                                                              Ui.Click(f, "ButtonX6")
                                                                          Next
                                                                          Ui.Click(f, "ButtonX9")
                                                                          Ui.Click(f, "ButtonX2")
                                                                      End Sub)
                                       Venta.Boton(v, "PorcenBoton")
                                   End Sub
                   Venta.Tocar(v, 1)
                   Venta.Tocar(v, 1)
                   descontar(2)
                   Cobro.Pagar(v, "Cash", "Button19")
                   Dim rebajado = Cobro.UltimaVenta()
                   Venta.Tocar(v, 9)
                   descontar(1)
                   Cobro.Pagar(v, "Cash", "Button19")
                   Ui.Expect("DiaReciboFind", Sub(f)
                                                  ' Stepping back from the newest receipt reaches
                                                  ' rebajado, the sale with the two-unit discount.
                                                  Ui.Click(f, "ButtonMenos1")
                                                  Ui.Click(f, "REFUND_PARTIAL")
                                              End Sub)
                   Venta.Boton(v, "Button7")
                   Assert.Equal(rebajado, Programa.P.Purchase_ref_modifying)
                   ' The reloaded subtotal reflects rebajado's own discount on two units of item
                   ' 1. The one-unit discount given last to item 9 is not used.
                   Assert.Equal("4,00", v.LabelSUBTOTAL.Text)
                   ' The screen is cleared without selling, so this second partial refund leaves
                   ' no bill behind.
                   Venta.Limpiar(v)
               End Sub)
        Dim nota = recibo + 1
        ' The note gets status PARTIAL-REFUND but prints as a normal invoice, FAC.
        Assert.Equal("PARTIAL-REFUND|FAC", Cobro.Campo(nota, "CONCAT(status, '|', modImpr)"))
        Assert.Equal(recibo, CInt(Cobro.Campo(nota, "idpurchase_ref")))
        ' Only the juice comes back: −2.30 in total and in cash, over −1 item.
        Assert.Equal("-2.30|-2.30|-1.00", Cobro.Campo(nota, "CONCAT_WS('|', total, totalcash, items)"))
        ' A partial refund leaves the original sale's status empty, unlike a full refund, which
        ' marks the sale CANCELED.
        Assert.Equal("", Cobro.Campo(recibo, "status"))
        Assert.Equal("Yes|Yes", Cobro.Campo(nota, "CONCAT(SentToRevenueQuebec, '|', printed)"))
        Assert.True(CLng(Programa.Valor("SELECT COUNT(*) FROM norrelix_journal WHERE bills_id = @p0", nota)) > 0)
        Assert.NotEqual("", Cobro.Impreso(desde, "PARTIAL REFUND", "REF. RECEIPT " & recibo & " ", "-2.30"))
    End Sub

    <Fact>
    Public Sub Withdrawal_threshold_cash_difference_and_refunds_in_the_period_sums()
        ' Till 9, period 1: float 100, withdrawal due above 50 of net cash. A cash sale of 80 with its
        ' merchant copy, a sale of 30 refunded in full (cancelled + credit note), a partial refund of 10.
        For Each tabla In {"pos_cashiers_operations", "pos_purchases", "pos_withdrawals", "pos_calculator"}
            ' Rows for till 9 are deleted first, so the sums below see only the data inserted
            ' here. AssemblyInfo turns off test parallelization, so no other test writes to the
            ' shared database at the same time.
            Programa.Ejecutar("DELETE FROM " & tabla & " WHERE idcashier = 9")
        Next
        Programa.Ejecutar("INSERT INTO pos_cashiers_operations (idcashier, id, OPENDATE, INITIALCASH, GOAL, WITHDRAWAL) VALUES (9, 1, NOW(), 100, 500, 50)")
        Programa.Ejecutar("INSERT INTO pos_purchases (idcashier, idpurchase, id_batch, fecha, total, totalcash, typepayment, status, modImpr) VALUES " &
                          "(9, 1, 1, NOW(), 80, 80, 'CASH', '', 'FAC'), (9, 2, 1, NOW(), 80, 80, 'CASH', '', 'DUP'), " &
                          "(9, 3, 1, NOW(), 30, 30, 'CASH', 'CANCELED', 'FAC'), (9, 4, 1, NOW(), -30, -30, 'CASH', '', 'ANN'), " &
                          "(9, 5, 1, NOW(), -10, -10, 'CASH', 'PARTIAL-REFUND', 'FAC')")
        Ui.Run(Sub()
                   Programa.Iniciar()
                   ' 70 = 80 from the cash sale, with its DUP copy not counted a second time. The
                   ' cancelled 30 and its −30 ANN note add nothing between them, and the partial
                   ' refund takes off 10.
                   Assert.Equal(70.0, DatabaseSql.ObtenerMontoVendido(9, 1))
                   Assert.Equal(70.0, DatabaseSql.ObtenerMontoVendidoCash(9, 1))
                   DatabaseSql.NORRELIX_CREATE_WITHDRAWAL(9, "1", 15, 1, "Coffre", 1)
                   DatabaseSql.NORRELIX_CREATE_WITHDRAWAL(9, "1", -5, 1, "Monnaie", 1)
                   ' 70 - 10 = 60 is above 50: a withdrawal is due; at 50 exactly it is not.
                   Assert.True(DataBase.HacerWithdrawal(9, 1))
                   DatabaseSql.NORRELIX_CREATE_WITHDRAWAL(9, "1", 10, 1, "Coffre", 1)
                   ' Net withdrawals are now 20, which leaves exactly 50 and so no withdrawal is
                   ' due.
                   Assert.False(DataBase.HacerWithdrawal(9, 1))
                   ' The sum keeps the sign of each row: 15 − 5 + 10 = 20.
                   Assert.Equal(20.0, DatabaseSql.WithdrawalsAmount(9, 1))
                   ' Expected in the drawer: 100 + 70 - 20 = 150; 148 counted is 2 short.
                   Assert.Equal(150.0, DatabaseSql.TotalCurrentCash(9, 1))
                   DatabaseSql.UpdateCalculator(9, 1, 1, 0, 2, 0, 1, 0, 3, 0, 0, 0, 0)
                   ' The difference is the counted cash minus the expected 150, so a shortage
                   ' comes out negative.
                   Assert.Equal(-2.0, DatabaseSql.GetCashDiffActual(9, 1))
               End Sub)
    End Sub
End Class
