Imports Norrolio

''' <summary>
''' Reporting to the tax authority (WEB-SRM): a sale's report and receipt, pending sales and their
''' resend, the error popup, the certificate wizard and the yearly user report.
''' </summary>
Public Class WebSrmTests

    ''' <summary>Pays the cart in cash; recibo sees the receipt dialog, luego expects what follows it.</summary>
    Private Sub PagarEnEfectivo(v As PrFormSell, Optional recibo As Action(Of Form) = Nothing, Optional luego As Action = Nothing)
        ' The expectations are queued in the order the dialogs appear: payment type, cash,
        ' confirmation, receipt. Unlike Cobro.Recibo, the receipt here is required.
        Ui.Expect("DiaTipoPago", Sub(f) Ui.Click(f, "ButtonCash"))
        Ui.Expect("DiaPayByCash", Sub(f)
            Ui.Click(f, "OK_Button")
            Ui.Click(f, "ButtonX2")
        End Sub)
        Venta.Confirmar()
        ' recibo runs before ButtonX2 closes the receipt, so it can still read the receipt's
        ' controls.
        Ui.Expect("DiaRecibo", Sub(f)
            If recibo IsNot Nothing Then recibo(f)
            Ui.Click(f, "ButtonX2")
        End Sub)
        ' Whatever luego expects is queued after the receipt, then ButtonVender starts the sale.
        If luego IsNot Nothing Then luego()
        Venta.Boton(v, "ButtonVender")
    End Sub

    Private Function Json(tabla As String, columna As String, clave As String, id As Integer) As String
        ' Table and column are written into the SQL; the JSON path "$." & clave and the id are
        ' passed as parameters. Purchases are keyed by idpurchase and other tables by id.
        ' Convert.ToString turns a null or DBNull result into "".
        Return Convert.ToString(Programa.Valor("SELECT JSON_UNQUOTE(JSON_EXTRACT(" & columna & ", @p1)) FROM " & tabla & " WHERE " &
                                               If(tabla = "pos_purchases", "idpurchase", "id") & " = @p0", id, "$." & clave))
    End Function

    ''' <summary>The images of the newest printed page (read after Cobro.UltimoPdf).</summary>
    Private Function ImagenesPdf() As Integer
        Dim carpeta As String = If(Environment.GetEnvironmentVariable("NORROLIO_PDF_DIR"), IO.Path.Combine(Programa.RunDir, "pdf"))
        ' Takes the newest page; Last throws when the folder has no PDF, so this is read only
        ' after UltimoPdf has found one.
        Dim archivo = IO.Directory.GetFiles(carpeta, "*.pdf").OrderBy(Function(a) IO.File.GetLastWriteTime(a)).Last()
        Dim p = Process.Start(New ProcessStartInfo("pdfimages", "-list """ & archivo & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim lista = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        ' pdfimages -list prints two header lines and then one line per image, hence the minus 2.
        Return lista.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length - 2
    End Function

    Private Function Pendientes() As Integer
        ' Counts cashier 1's purchases not yet marked as sent.
        Return CInt(Programa.Valor("SELECT COUNT(*) FROM pos_purchases WHERE idcashier = 1 AND SentToRevenueQuebec = 'No'"))
    End Function

    Private Sub Asistente(accion As Action(Of Form))
        Programa.Iniciar()
        ' Queued before ShowDialog, which blocks until the wizard is closed. The action runs
        ' inside the wizard's own loop, then ButtonX1 closes it.
        Ui.Expect("DiaCertificateWizzard", Sub(f)
            accion(f)
            Ui.Click(f, "ButtonX1")
        End Sub)
        Dim dialogo As New DiaCertificateWizzard
        dialogo.ShowDialog()
        ' ShowDialog does not dispose the form, so it is disposed here.
        dialogo.Dispose()
    End Sub

    <Fact>
    Public Sub A_sale_is_reported_and_its_receipt_shows_the_transaction_and_the_qr()
        Dim desde As DateTime = DateTime.Now.AddSeconds(-1)
        Dim recibo As Integer
        Dim numero As String = Nothing
        Dim qr As Image = Nothing
        Ui.Run(Sub()
            Dim v = Venta.Abrir()
            Venta.Tocar(v, 1)
            PagarEnEfectivo(v, Sub(f)
                ' Read inside the receipt's action, before ButtonX2 closes it.
                numero = Ui.Find(Of Control)(f, "Quebec_NoTrans").Text
                qr = Ui.Find(Of PictureBox)(f, "QRPicture").Image
            End Sub)
            recibo = Cobro.UltimaVenta()
        End Sub)
        Assert.Equal("Yes", Cobro.Campo(recibo, "SentToRevenueQuebec"))
        ' The stored response is JSON, and its StatusCode must be 200.
        Assert.Equal("200", Json("pos_purchases", "srm_response", "StatusCode", recibo))
        Dim psi As String = Json("pos_purchases", "response_transaction", "PsiNoTrans", recibo)
        ' The transaction number is four groups of four digits.
        Assert.Matches("^\d{4}-\d{4}-\d{4}-\d{4}$", psi)
        ' The receipt dialog shows the same number that the stored response holds.
        Assert.Equal(psi, numero)
        Assert.NotNull(qr)
        Dim texto = Cobro.UltimoPdf(desde)
        Assert.Contains("Consulter la transaction en ligne", texto)
        Assert.Contains(psi, texto)
        ' The QR code must be the only image on the printed receipt.
        Assert.Equal(1, ImagenesPdf())
    End Sub

    <Fact>
    Public Sub The_signature_chain_links_each_transaction_to_the_one_before()
        Dim primera, segunda As Integer
        Ui.Run(Sub()
            Dim v = Venta.Abrir()
            Venta.Tocar(v, 9)
            ' Two sales in a row, so the second's request must link to the first's.
            PagarEnEfectivo(v)
            primera = Cobro.UltimaVenta()
            Venta.Tocar(v, 8)
            PagarEnEfectivo(v)
            segunda = Cobro.UltimaVenta()
        End Sub)
        ' Each request the authority answered, by purchase.
        Dim envio = Function(id As Integer, clave As String) Json("pos_purchases_req_rev", "response_transaction", clave,
            CInt(Programa.Valor("SELECT MAX(id) FROM pos_purchases_req_rev WHERE JSON_EXTRACT(response_transaction, '$.IdPurchase') = @p0", id)))
        ' envio takes the latest request row whose response names the purchase and reads one key
        ' from it.
        Dim firma As String = envio(primera, "signa")
        Assert.Equal(88, firma.Length)
        ' The first sale's signature must come back as the second sale's preceding signature.
        Assert.Equal(firma, envio(segunda, "datLotPreced"))
        ' The register's attributes keep the last signature sent, which is the second sale's.
        Assert.Equal(envio(segunda, "signa"), Json("norrelix_cash_registers", "attributes", "last_signa_websrm_sent", 1))
    End Sub

    <Fact>
    Public Sub With_sending_off_sales_stay_pending_are_counted_and_are_resent_from_the_sell_screen()
        Dim recibo, enLista As Integer
        Dim principal As String = Nothing
        Ui.Run(Sub()
            Dim v = Venta.Abrir()
            Try
                ' Sending is turned off inside Try, and Finally turns it back on even if the
                ' payment fails.
                Programa.P.Mev_Web_Enabled = False
                Venta.Tocar(v, 2)
                PagarEnEfectivo(v)
                recibo = Cobro.UltimaVenta()
            Finally
                Programa.P.Mev_Web_Enabled = True
            End Try
            Assert.Equal("No", Cobro.Campo(recibo, "SentToRevenueQuebec"))
            ' The label ends with the same count as the database.
            Assert.EndsWith(": " & Pendientes(), v.NoBatchestosentRevenueLabel.Text)
            ' Button2 lists it; closed, nothing is sent.
            Ui.Expect("DiaPendingRevenue", Sub(f)
                enLista = Ui.Find(Of DataGridView)(f, "DataGridView1").Rows.Count
                ' The list is closed with ButtonX1, which must send nothing.
                Ui.Click(f, "ButtonX1")
            End Sub)
            Venta.Boton(v, "Button2")
            Assert.Equal("No", Cobro.Campo(recibo, "SentToRevenueQuebec"))
            ' Left pending, the main window counts it.
            Ui.Expect("DiaPendingRevenue", Sub(f) Ui.Click(f, "ButtonX1"))
            Venta.Confirmar()
            Venta.Boton(v, "ButtonSalir")
            Assert.EndsWith(": " & Pendientes(), Programa.P.PendingRevenue.Text)
            ' The screen was closed by ButtonSalir, so Abrir makes a new one.
            v = Venta.Abrir()
            ' The count's label resends it.
            Ui.Expect("DiaPendingRevenue", Sub(f)
                ' Inside the list's action, ButtonX2 resends and a DiaMensaje follows, answered by
                ' Aceptar; ButtonX1 then closes the list.
                Venta.Aceptar("DiaMensaje")
                Ui.Click(f, "ButtonX2")
                Ui.Click(f, "ButtonX1")
            End Sub)
            Venta.Boton(v, "NoBatchestosentRevenueLabel")
            ' With nothing pending, the label is empty.
            Assert.Equal("", v.NoBatchestosentRevenueLabel.Text)
            Venta.Confirmar()
            Venta.Boton(v, "ButtonSalir")
            ' The main window's label is read after leaving, and must be empty too.
            principal = Programa.P.PendingRevenue.Text
        End Sub)
        Assert.Equal("", principal)
        Assert.True(enLista >= 1)
        Assert.Equal("Yes", Cobro.Campo(recibo, "SentToRevenueQuebec"))
        Assert.Equal(0, Pendientes())
    End Sub

    <Fact>
    Public Sub A_refused_send_stays_pending_logs_an_error_and_the_popup_lists_and_acknowledges_it()
        Dim recibo, todos As Integer
        Dim mensaje As String = Nothing
        Ui.Run(Sub()
            Dim v = Venta.Abrir()
            ' The serial is saved, so Finally can restore it even if the payment fails.
            Dim serie As String = Programa.P.RevenuQuebecIdentifiers.CertificateSerialNumberWebSRM
            Try
                ' Without the WEB-SRM certificate the authority refuses the transaction.
                Programa.P.RevenuQuebecIdentifiers.CertificateSerialNumberWebSRM = ""
                Venta.Tocar(v, 1)
                ' The popup is expected after the receipt; its Mensa text names the refused
                ' purchase.
                PagarEnEfectivo(v, luego:=Sub() Ui.Expect("DiaPopUp", Sub(f)
                    mensaje = Ui.Find(Of Control)(f, "Mensa").Text
                    Ui.Click(f, "ButtonX2")
                End Sub))
                recibo = Cobro.UltimaVenta()
            Finally
                Programa.P.RevenuQuebecIdentifiers.CertificateSerialNumberWebSRM = serie
            End Try
            Assert.Equal("No", Cobro.Campo(recibo, "SentToRevenueQuebec"))
            ' No error is left unacknowledged once the popup's ButtonX2 has answered it.
            Assert.Equal(0L, CLng(Programa.Valor("SELECT COUNT(*) FROM pos_websrm_error_log WHERE acknowledged = 'No'")))
            ' Button4 lists every message, acknowledged or not.
            Ui.Expect("DiaPopUp", Sub(f)
                todos = Ui.Find(Of DataGridView)(f, "DataGridView1").Rows.Count
                Ui.Click(f, "ButtonX1")
            End Sub)
            Venta.Boton(v, "Button4")
            ' With the serial restored, the resend succeeds and the purchase becomes "Yes".
            RevenueQuebec.SendAllPenginOrdersToRevenueQuebec()
        End Sub)
        ' The popup's message holds a line naming the refused purchase.
        Assert.Contains(vbCrLf & "Id : " & recibo & " - transaction refused", mensaje)
        Assert.True(todos >= 1)
        ' The newest error row is marked for resend.
        Assert.Equal("Yes", Convert.ToString(Programa.Valor("SELECT needs_resend FROM pos_websrm_error_log ORDER BY id DESC LIMIT 1")))
        Assert.Equal("Yes", Cobro.Campo(recibo, "SentToRevenueQuebec"))
    End Sub

    <Fact>
    Public Sub The_certificate_wizard_deletes_enrols_and_replaces_the_certificates()
        ' After each step: grid rows, WEB-SRM serial, NORRELIX serial, valid, serial of the last row.
        Dim pasos As New List(Of Object())
        Ui.Run(Sub()
            Asistente(Sub(f)
                Dim ids = Programa.P.RevenuQuebecIdentifiers
                Dim grilla = Ui.Find(Of DataGridView)(f, "DataGridview1")
                ' A snapshot is taken at the start and after each button, so pasos(1), pasos(2)
                ' and pasos(3) follow ButtonX4, ButtonX3 and ButtonX5.
                Dim anotar = Sub() pasos.Add({grilla.Rows.Count, ids.CertificateSerialNumberWebSRM, ids.CertificateSerialNumberNORRELIX,
                                              Programa.P.RevenueQuebecValid, grilla.Rows.Cast(Of DataGridViewRow).LastOrDefault()?.Cells(0).Value})
                anotar()
                ' Each button asks a DiaYesNo and then shows a DiaMensaje; both are queued before
                ' the click, ahead of the wizard's own close.
                For Each cual In {"ButtonX4", "ButtonX3", "ButtonX5"}
                    Ui.ExpectOk("DiaYesNo")
                    Venta.Aceptar("DiaMensaje")
                    ' Deleting tells of each certificate.
                    If cual = "ButtonX4" Then Venta.Aceptar("DiaMensaje")
                    Ui.Click(f, cual)
                    anotar()
                Next
            End Sub)
        End Sub)
        ' The WEB-SRM serial held before anything was deleted.
        Dim antes = pasos(0)(1)
        Assert.Equal({2, True}, {pasos(0)(0), pasos(0)(3)})
        ' Deleted: no rows, no serials, not valid.
        Assert.Equal({0, "", "", False}, pasos(1).Take(4))
        ' Enrolled: two new certificates.
        Assert.Equal({2, True}, {pasos(2)(0), pasos(2)(3)})
        ' Enrolling gives a WEB-SRM serial that is neither empty nor the old one.
        Assert.DoesNotContain(pasos(2)(1), {"", antes})
        ' Replaced: a new NORRELIX certificate, the same WEB-SRM one.
        Assert.Equal({2, pasos(2)(1), True, pasos(3)(2)}, {pasos(3)(0), pasos(3)(1), pasos(3)(3), pasos(3)(4)})
        ' Replacing changes the NORRELIX serial; the check above shows the last grid row holds the
        ' new one.
        Assert.NotEqual(pasos(2)(2), pasos(3)(2))
        ' After the steps, register 1 has exactly two certificates stored.
        Assert.Equal(2L, CLng(Programa.Valor("SELECT COUNT(*) FROM norrelix_certificates WHERE cash_registers_id = 1")))
    End Sub

    <Fact>
    Public Sub The_certificate_wizard_adds_and_removes_a_user_in_websrm()
        ' After each step: the user's status, create button shown, delete button shown.
        Dim pasos As New List(Of Object())
        Ui.Run(Sub()
            Asistente(Sub(f)
                Dim crear = Ui.Find(Of Control)(f, "ButtonCreateUSerX8")
                Dim borrar = Ui.Find(Of Control)(f, "ButtonDeleteUSerX5")
                ' The user tab is selected before the first snapshot.
                Ui.Find(Of TabControl)(f, "TabControl1").SelectedTab = Ui.Find(Of TabPage)(f, "TabPage2")
                ' Records the user's status from its JSON attributes and which of the two buttons
                ' is shown.
                Dim anotar = Sub() pasos.Add({Json("norrelix_users", "attributes", "status", 1), crear.Visible, borrar.Visible})
                anotar()
                ' Creating asks a DiaYesNo, then shows a DiaMensaje and a DiaPopUp; deleting asks
                ' a DiaYesNo and shows only a DiaPopUp.
                Ui.ExpectOk("DiaYesNo")
                Venta.Aceptar("DiaMensaje")
                Ui.Expect("DiaPopUp", Sub(p) Ui.Click(p, "ButtonX2"))
                Ui.Click(crear)
                anotar()
                Ui.ExpectOk("DiaYesNo")
                Ui.Expect("DiaPopUp", Sub(p) Ui.Click(p, "ButtonX2"))
                Ui.Click(borrar)
                anotar()
            End Sub)
        End Sub)
        Assert.Equal({"Created in NORRELIX", True, False}, pasos(0))
        Assert.Equal({"Created in WebSRM", False, True}, pasos(1))
        ' After deleting, the status and buttons are back as at the start.
        Assert.Equal({"Created in NORRELIX", True, False}, pasos(2))
    End Sub

    <Fact>
    Public Sub The_user_report_is_made_sent_and_printed()
        Dim desde As DateTime
        Dim numero As String = Nothing, fecha As String = Nothing
        Dim qr As Image = Nothing
        Ui.Run(Sub()
            Dim v = Venta.Abrir()
            Venta.Tocar(v, 1)
            PagarEnEfectivo(v)
            ' Taken after the sale's receipt is printed, so UltimoPdf finds the report's page and
            ' not the receipt's.
            desde = DateTime.Now
            ' From the sell screen's Admin dialog.
            Ui.Expect("DiaBackOffice", Sub(a)
                ' Button5 opens DiaBackOffice, and ButtonUserReport inside it opens DiaUserReport.
                ' This expectation is queued within that action, so it comes first.
                Ui.Expect("DiaUserReport", Sub(f)
                    Ui.Click(f, "REFUND_PARTIAL")
                    ' Number, date and QR are read after REFUND_PARTIAL is clicked, so they show
                    ' what that click produced.
                    numero = Ui.Find(Of Control)(f, "Quebec_NoTrans").Text
                    fecha = Ui.Find(Of Control)(f, "Quebec_Date").Text
                    qr = Ui.Find(Of PictureBox)(f, "QRPicture").Image
                    Ui.Click(f, "ButtonX1")
                End Sub)
                Ui.Click(a, "ButtonUserReport")
                ' Cancel_Button closes the Admin dialog once the report dialog is gone.
                Ui.Click(a, "Cancel_Button")
            End Sub)
            Venta.Boton(v, "Button5")
        End Sub)
        ' Takes the newest report for cashier 1.
        Dim id As Integer = CInt(Programa.Valor("SELECT MAX(id) FROM pos_user_reports WHERE idcashier = 1"))
        Assert.Equal(DateTime.Now.Year, CInt(Programa.Valor("SELECT year FROM pos_user_reports WHERE id = @p0", id)))
        Dim noDoc As String = Json("pos_user_reports", "response_transaction", "NoDoc", id)
        Assert.Matches("^\d{4}-\d{4}-\d{4}-\d{4}$", noDoc)
        Assert.Equal(noDoc, numero)
        Dim creado As String = CStr(Programa.Valor("SELECT report_created_at FROM pos_user_reports WHERE id = @p0", id))
        ' The database keeps the time as yyyyMMddHHmmss, and the dialog shows it as yyyy-MM-dd
        ' HH:mm:ss.
        Assert.Equal(DateTime.ParseExact(creado, "yyyyMMddHHmmss", Nothing).ToString("yyyy-MM-dd HH:mm:ss"), fecha)
        Assert.NotNull(qr)
        Assert.Contains("RAPPORT DE L'UTILISATEUR", Cobro.UltimoPdf(desde))
    End Sub
End Class
