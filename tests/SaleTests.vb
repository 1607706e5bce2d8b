Imports Newtonsoft.Json.Linq
Imports Norrolio

''' <summary>
''' Paying and recording a sale from the sell screen's pay button: the tender dialogs, the order,
''' the tax-authority report and the printed receipt.
''' </summary>
Public Class SaleTests

    <Fact>
    Public Sub A_cash_sale_gives_change_records_the_sale_and_prints_the_receipt()
        ' The mark is one second back, so a receipt PDF written during this test is newer than it
        ' and is found by UltimoPdf.
        Dim desde As DateTime = DateTime.Now.AddSeconds(-1)
        Dim recibo As Integer
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   Venta.Tocar(v, 1)
                   Venta.Tocar(v, 9)
                   ' 2.50 + 2.25 = 4.75, TPS 0.24, TVQ 0.47: 5.46, rounded to 5.45 in cash.
                   Cobro.Pagar(v, "Cash", "Button19")
                   recibo = Cobro.UltimaVenta()
                   ' After payment the cart is emptied and the transaction is closed. The order
                   ' label already shows the next receipt number.
                   Assert.Equal(0, v.DataGridView1.Rows.Count)
                   Assert.False(Programa.P.Transsaction_Open)
                   Assert.Equal((recibo + 1).ToString, v.LabelOrderNumber.Text)
               End Sub)
        Assert.Equal("CASH", Cobro.Campo(recibo, "typepayment"))
        Assert.Equal(5.46D, CDec(Cobro.Campo(recibo, "total")))
        ' The change of 4.55 plus the cash-rounded 5.45 makes 10.00, the amount Button19 tendered.
        Assert.Equal(4.55D, CDec(Cobro.Campo(recibo, "vuelto")))
        ' The adjustment is the cash rounding, 5.45 − 5.46.
        Assert.Equal(-0.01D, CDec(Cobro.Campo(recibo, "adjustment")))
        Assert.Equal(5.45D, CDec(Cobro.Campo(recibo, "totalcash")))
        ' There is one detail row for each of the two products, under cashier 1.
        Assert.Equal(2L, CLng(Programa.Valor("SELECT COUNT(*) FROM pos_purchases_det WHERE idcashier = 1 AND idpurchase = @p0", recibo)))
        Assert.Equal("Yes", Cobro.Campo(recibo, "SentToRevenueQuebec"))
        Assert.Equal("Yes", Cobro.Campo(recibo, "printed"))
        Dim texto = Cobro.UltimoPdf(desde)
        Assert.Contains("Muffin", texto)
        ' Commas are turned into points, so the check holds whatever decimal separator the PDF
        ' uses.
        Assert.Contains("5.46", texto.Replace(",", "."))
    End Sub

    <Fact>
    Public Sub A_card_payment_found_on_the_terminal_is_recorded_as_credit_once()
        Dim desde As DateTime = DateTime.Now.AddSeconds(-1)
        Dim tarjetas As New List(Of String), recibos As New List(Of Integer)
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   ' The terminal took one Café (2.87) by card (once the program, and so the back office, has started).
                   Dim datos = JObject.Parse(IO.File.ReadAllText(Programa.BackOfficeData))
                   ' Amounts are in cents: 287 is 2.87 with 0.37 of tax, one Café at 2.50 with TPS
                   ' 0.125 rounded to 0.12 and TVQ 0.249375 rounded to 0.25.
                   CType(datos("payments"), JArray).Add(JObject.FromObject(New With {.id = "PAYT1", .amount = 287, .tipAmount = 0, .taxAmount = 37,
                       .result = "SUCCESS", .cardTransaction = New With {.last4 = "4242", .cardType = "VISA", .transactionNo = "000123", .authCode = "AUTH77"}}))
                   IO.File.WriteAllText(Programa.BackOfficeData, datos.ToString())
                   ' The next Café by card is not matched to the same payment: its amount is entered.
                   For Each exacto In {False, True}
                       Venta.Tocar(v, 1)
                       Ui.Expect("DiaTipoPago", Sub(f) Ui.Click(f, "ButtonCredit"))
                       Ui.Expect("DiaPayByCash", Sub(f)
                                                     ' CARD_INFO is read before closing. It holds the
                                                     ' matched card, and it is empty once that payment
                                                     ' has been taken.
                                                     tarjetas.Add(Ui.Find(Of Control)(f, "CARD_INFO").Text)
                                                     If exacto Then Ui.Click(f, "OK_Button")
                                                     Ui.Click(f, "ButtonX2")
                                                 End Sub)
                       ' Confirmar and Recibo are set up before ButtonVender, which opens the
                       ' dialogs registered above.
                       Venta.Confirmar()
                       Cobro.Recibo()
                       Venta.Boton(v, "ButtonVender")
                       recibos.Add(Cobro.UltimaVenta())
                   Next
               End Sub)
        Assert.Equal({"VISA ****4242 AUTH77", ""}, tarjetas)
        Assert.Equal("CREDIT", Cobro.Campo(recibos(0), "typepayment"))
        Assert.Equal(2.87D, CDec(Cobro.Campo(recibos(0), "totalcredit")))
        ' The receipt keeps the id of the back-office payment it was matched to.
        Assert.Equal("PAYT1", Cobro.Campo(recibos(0), "NORRELIX_PAYMENT_INFO_ID"))
        Assert.Matches("CREDIT +2\.87", Cobro.Impreso(desde, "RECEIPT " & recibos(0) & " ", "CREDIT"))
        ' The second sale has no payment id, so one terminal payment backs one receipt only.
        Assert.IsType(Of DBNull)(Cobro.Campo(recibos(1), "NORRELIX_PAYMENT_INFO_ID"))
    End Sub

    <Fact>
    Public Sub A_split_payment_records_each_tender_and_keeps_the_cash_less_the_change()
        Dim recibo As Integer
        Dim total As String = Nothing
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   Venta.Tocar(v, 8)
                   Venta.Tocar(v, 8)
                   ' 4.00 + 0.20 + 0.40 = 4.60: 3.00 by debit, 5.00 in cash, 3.40 back.
                   Ui.Expect("DiaTipoPago", Sub(f) Ui.Click(f, "ButtonOther"))
                   Ui.Expect("DiaPayOther", Sub(f)
                                                ' The total is read as displayed, so it keeps the
                                                ' comma separator.
                                                total = Ui.Find(Of Control)(f, "TEXTTOTAL").Text
                                                ' Each amount is typed first; the tender clicked
                                                ' next takes it.
                                                Venta.Teclear("3")
                                                Ui.MouseClick(Ui.Find(Of Control)(f, "Debit1"))
                                                Venta.Teclear("5")
                                                Ui.MouseClick(Ui.Find(Of Control)(f, "Cash"))
                                                Ui.Click(f, "ButtonX2")
                                            End Sub)
                   Venta.Confirmar()
                   Cobro.Recibo()
                   Venta.Boton(v, "ButtonVender")
                   recibo = Cobro.UltimaVenta()
                   ' With no debit part, credit and cash are taken as well.
                   Venta.Tocar(v, 8)
                   Venta.Tocar(v, 8)
                   Ui.Expect("DiaTipoPago", Sub(f) Ui.Click(f, "ButtonOther"))
                   Ui.Expect("DiaPayOther", Sub(f)
                                                Venta.Teclear("3")
                                                Ui.MouseClick(Ui.Find(Of Control)(f, "Credit1"))
                                                Venta.Teclear("5")
                                                Ui.MouseClick(Ui.Find(Of Control)(f, "Cash"))
                                                Ui.Click(f, "ButtonX2")
                                            End Sub)
                   Venta.Confirmar()
                   Cobro.Recibo()
                   Venta.Boton(v, "ButtonVender")
               End Sub)
        Assert.Equal(3D, CDec(Cobro.Campo(Cobro.UltimaVenta(), "totalcredit")))
        ' Cash keeps 1.60, the 4.60 total less 3.00 on credit, not the 5.00 handed over.
        Assert.Equal(1.6D, CDec(Cobro.Campo(Cobro.UltimaVenta(), "totalcash")))
        Assert.Equal("4,60", total)
        Assert.Equal("OTHER", Cobro.Campo(recibo, "typepayment"))
        Assert.Equal(3D, CDec(Cobro.Campo(recibo, "totaldebit")))
        ' The cash part is 5.00 less the 3.40 change, so debit and cash add up to the 4.60 total.
        Assert.Equal(1.6D, CDec(Cobro.Campo(recibo, "totalcash")))
        Assert.Equal(3.4D, CDec(Cobro.Campo(recibo, "vuelto")))
        Assert.Equal(4.6D, CDec(Cobro.Campo(recibo, "total")))
    End Sub

    <Fact>
    Public Sub An_e_commerce_company_payment_records_the_company_and_the_amount()
        Dim recibo As Integer
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   Venta.Tocar(v, 8)
                   Ui.Expect("DiaTipoPago", Sub(f) Ui.Click(f, "ButtonEcom"))
                   ' The company is chosen by the Tag of its button in FlowLayoutPanel1, not by
                   ' its position.
                   Ui.Expect("DiaPaymentTypeEcom", Sub(f) Ui.Click(f.Controls.Find("FlowLayoutPanel1", True).First().Controls.Cast(Of Control).First(Function(c) CStr(c.Tag) = "UBER")))
                   Cobro.Recibo()
                   Venta.Boton(v, "ButtonVender")
                   recibo = Cobro.UltimaVenta()
               End Sub)
        Assert.Equal("UBER", Cobro.Campo(recibo, "typepayment"))
        ' One product 8 at 2.00, plus TPS 0.10 and TVQ 0.20, gives 2.30. All of it is on the
        ' company and none is in cash.
        Assert.Equal(2.3D, CDec(Cobro.Campo(recibo, "totalecom")))
        Assert.Equal(0D, CDec(Cobro.Campo(recibo, "totalcash")))
    End Sub

    <Fact>
    Public Sub Cancel_voids_an_entered_transaction_and_clears_an_empty_one()
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   Dim antes = Cobro.UltimaVenta()
                   Venta.Tocar(v, 1)
                   ' DiaYesNo is registered before ButtonCancelar, so its OK confirms the void.
                   Ui.Expect("DiaYesNo", Sub(f) Ui.Click(f, "OK_Button"))
                   Venta.Boton(v, "ButtonCancelar")
                   Dim anulada = Cobro.UltimaVenta()
                   ' The void takes the next receipt number for itself.
                   Assert.Equal(antes + 1, anulada)
                   Assert.Equal("CANCELED-TRANS", Cobro.Campo(anulada, "typepayment"))
                   Assert.Equal("Yes", Cobro.Campo(anulada, "end_cycle"))
                   Assert.Equal("Yes", Cobro.Campo(anulada, "SentToRevenueQuebec"))
                   ' At least one journal row is written for the voided receipt.
                   Assert.True(CLng(Programa.Valor("SELECT COUNT(*) FROM norrelix_journal WHERE bills_id = @p0", anulada)) > 0)
                   Assert.Equal(0, v.DataGridView1.Rows.Count)
                   Assert.False(Programa.P.Transsaction_Open)
               End Sub)
    End Sub

    <Fact>
    Public Sub A_past_receipt_can_be_paid_again_with_another_tender()
        Dim original, nuevo As Integer
        Ui.Run(Sub()
                   Dim v = Venta.Abrir()
                   Venta.Tocar(v, 9)
                   Cobro.Pagar(v, "Cash", "Button19")
                   original = Cobro.UltimaVenta()
                   ' Button7 opens the receipt search. CHANGETYPEPAYMENT_BUTTON there puts the
                   ' screen in payment-change mode for the receipt just paid, as the two asserts
                   ' below check.
                   Ui.Expect("DiaReciboFind", Sub(f) Ui.Click(f, "CHANGETYPEPAYMENT_BUTTON"))
                   Venta.Boton(v, "Button7")
                   Assert.True(Programa.P.Purchase_ref_modifying_PAYMENT_TYPE)
                   Assert.Equal(original, Programa.P.Purchase_ref_modifying)
                   Cobro.Pagar(v, "Credit")
                   nuevo = Cobro.UltimaVenta()
               End Sub)
        Assert.Equal(original + 1, nuevo)
        Assert.Equal("CREDIT", Cobro.Campo(nuevo, "typepayment"))
        ' The new receipt points back to the original and carries its whole total on credit.
        Assert.Equal(original, CInt(Cobro.Campo(nuevo, "idpurchase_ref")))
        Assert.Equal(CDec(Cobro.Campo(original, "total")), CDec(Cobro.Campo(nuevo, "totalcredit")))
    End Sub
End Class
