' Part of the stand-in for FO_Framework.Demo (see Demo.vb): sending transactions and the user report.
' What the program reads back (external.md §1.5): pos_purchases.SentToRevenueQuebec / srm_response /
' response_transaction, the QR PNG beside the receipt, one pos_purchases_req_rev row per request (test mode reads its
' ProchainCasEssai), the signature chain in norrelix_cash_registers.attributes, and pos_user_reports' response.
Imports System.Collections
Imports System.Globalization
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Namespace FO_Framework

    Partial Public Class Demo

        Private Const StatusOk As String = "{""StatusCode"":""200"",""StatusDescription"":""OK""}"

        ''' <summary>Sends one bill (a batch of one).</summary>
        Public Sub DemoTransaction(billNumber As String, billItems As List(Of Object))
            Try
                Dim bills As New List(Of List(Of Object)) From {If(billItems, _billItems)}
                SendBatch(bills)
            Catch ex As Exception
                LogError("Transaction " & Text(billNumber) & " not recorded: " & ex.Message, "500")
            End Try
        End Sub

        ''' <summary>Sends the current bill first, then the pending ones, as one batch.</summary>
        Public Sub NORRELIX_SEND_BatchTransactionsWithCurrent(billNumber As String, billItems As List(Of Object),
                                                              batches As List(Of List(Of Object)))
            Try
                Dim bills As New List(Of List(Of Object)) From {If(billItems, _billItems)}
                If batches IsNot Nothing Then bills.AddRange(batches)
                SendBatch(bills)
            Catch ex As Exception
                LogError("Batch with transaction " & Text(billNumber) & " not recorded: " & ex.Message, "500")
            End Try
        End Sub

        ''' <summary>Sends the pending bills as one batch.</summary>
        Public Sub NORRELIX_SEND_BatchTransactionsNoCurrent(batches As List(Of List(Of Object)))
            Try
                Dim bills As New List(Of List(Of Object))
                If batches IsNot Nothing Then bills.AddRange(batches)
                SendBatch(bills)
            Catch ex As Exception
                LogError("Batch of pending transactions not recorded: " & ex.Message, "500")
            End Try
        End Sub

        ' One batch: every bill shares the batch date (datLot) and number (noLot, the sequence of its first accepted
        ' transaction). Each bill is accepted or refused on its own; a refused one stays pending ('No').
        Private Sub SendBatch(bills As List(Of List(Of Object)))
            Dim datLot As String = DateTime.Now.ToString("yyyyMMddHHmmss", CultureInfo.InvariantCulture)
            Dim noLot As String = Nothing
            Dim refusal As String = MissingIdentifiers(True)
            For Each bill As List(Of Object) In bills
                Dim header As Object = FirstRow(bill)
                If refusal <> "" Then
                    LogError(BillLabel(header) & " - transaction refused: " & refusal, "400")
                    Continue For
                End If
                Try
                    SendOne(header, datLot, noLot)
                Catch ex As Exception
                    LogError(BillLabel(header) & " - transaction not recorded: " & ex.Message, "500")
                End Try
            Next
        End Sub

        Private Shared Function FirstRow(bill As List(Of Object)) As Object
            If bill Is Nothing Then Return Nothing
            For Each line As Object In bill
                If TypeOf line Is IDictionary Then Return line
            Next
            Return Nothing
        End Function

        Private Shared Function BillLabel(header As Object) As String
            Dim id As String = Text(Field(header, "IdPurchase")).Trim()
            Return "Id : " & If(id = "", "?", id)
        End Function

        Private Sub SendOne(header As Object, datLot As String, ByRef noLot As String)
            Dim label As String = BillLabel(header)

            ' The server's checks on the bill: every field it records must be there.
            Dim missing As New List(Of String)
            Dim idPurchase As Integer
            Dim idtrans As String = Text(Field(header, "idtrans")).Trim()
            Dim subtotal, tps, tvq, total As Decimal
            If header Is Nothing Then missing.Add("bill lines")
            If Not Integer.TryParse(Text(Field(header, "IdPurchase")).Trim(), idPurchase) Then missing.Add("IdPurchase")
            If idtrans = "" Then missing.Add("idtrans")
            If Not TryNumber(Field(header, "subtotal"), subtotal) Then missing.Add("subtotal")
            If Not TryNumber(Field(header, "taxtps"), tps) Then missing.Add("taxtps")
            If Not TryNumber(Field(header, "taxtvq"), tvq) Then missing.Add("taxtvq")
            If Not TryNumber(Field(header, "total"), total) Then missing.Add("total")
            Dim datTrans As String = Timestamp(Field(header, "NORRELIX_WEBSRM_DATTRANS"))
            If datTrans = "" Then datTrans = Timestamp(Field(header, "NORRELIX_DATE_CREATION"))
            If datTrans = "" Then datTrans = Timestamp(Field(header, "fecha"))
            If datTrans = "" Then missing.Add("fecha")
            If missing.Count > 0 Then
                LogError(label & " - transaction refused, required fields missing: " & String.Join(", ", missing), "400")
                Exit Sub
            End If

            ' Transaction number of the till, as on the receipt and in the QR file name.
            Dim prefix As String = Text(Field(header, "idtrans_prefix")).Trim()
            Dim version As String = Text(Field(header, "idtrans_version")).Trim()
            Dim versionSuffix As String = If(version <> "" AndAlso version <> "0", "-" & version, "")
            Dim paddedIdtrans As String = idtrans.PadLeft(6, "0"c)
            Dim noTrans As String = prefix & paddedIdtrans & versionSuffix
            Dim modImpr As String = Text(Field(header, "modImpr")).Trim()
            Dim formImpr As String = Text(Field(header, "formImpr")).Trim()
            Dim trainingMode As String = Param("training_mode")
            If trainingMode = "" Then trainingMode = Text(Field(header, "training_mode")).Trim()
            Dim qrFile As String = _qrPath & _idCashier.ToString(CultureInfo.InvariantCulture) & "." &
                                   idPurchase.ToString(CultureInfo.InvariantCulture) & "." & "CodeQR.Transaction" & noTrans & ".PNG"
            ' Temporary receipts are looked up without prefix and version (DiaPendingTempBills.vb:147).
            Dim tmpQrFile As String = Nothing
            If String.Equals(Text(Field(header, "typepayment")).Trim(), "TMPRECEIPT", StringComparison.OrdinalIgnoreCase) Then
                tmpQrFile = _qrPath & _idCashier.ToString(CultureInfo.InvariantCulture) & "." &
                            idPurchase.ToString(CultureInfo.InvariantCulture) & "." & "CodeQR.Transaction" & paddedIdtrans & ".PNG"
            End If

            Using connection = OpenConnection()
                Dim transaction As MySqlTransaction = connection.BeginTransaction()
                Try
                    Dim state As Object
                    Using cmd = Command("SELECT IFNULL(SentToRevenueQuebec, '') FROM pos_purchases
                                          WHERE idpurchase = @idpurchase AND idcashier = @idcashier FOR UPDATE",
                                        connection, transaction, "@idpurchase", idPurchase, "@idcashier", _idCashier)
                        state = cmd.ExecuteScalar()
                    End Using
                    If state Is Nothing Then
                        Rollback(transaction)
                        LogError(label & " - transaction " & noTrans & " refused: no such purchase for cash register " & _idCashier, "404")
                        Exit Sub
                    End If
                    If String.Equals(Text(state), "Yes", StringComparison.OrdinalIgnoreCase) Then
                        ' Already recorded: the server keeps its first answer.
                        Rollback(transaction)
                        Trace(label & " - transaction " & noTrans & " was already recorded")
                        Exit Sub
                    End If

                    ' Signature chain: the previous signature in, this transaction's out.
                    Dim previousSignature As String = _chainSignature
                    If String.IsNullOrEmpty(previousSignature) Then previousSignature = ReadLastSignature(connection, transaction)
                    Dim signature As String = Sign(previousSignature, Param("idapprl"), noTrans, datTrans, modImpr, formImpr,
                                                   Money(subtotal), Money(tps), Money(tvq), Money(total))

                    ' The server's answer: its own number and date, the next test case and the batch.
                    Dim nextCase As String = NextTestCase(ReadLastTestCase(connection, transaction))
                    Dim sequence As Long = InsertRequestRow(connection, transaction)
                    Dim lot As String = If(noLot, sequence.ToString(CultureInfo.InvariantCulture))
                    Dim psiNoTrans As String = FormatDocumentNumber(sequence)
                    Dim psiDatTrans As String = DateTime.Now.ToString("yyyyMMddHHmmss", CultureInfo.InvariantCulture)
                    Dim response As New JObject From {
                        {"NoTrans", noTrans},
                        {"PsiNoTrans", psiNoTrans},
                        {"PsiDatTrans", psiDatTrans},
                        {"ProchainCasEssai", nextCase},
                        {"datLot", datLot},
                        {"noLot", lot}}

                    Using cmd = Command("UPDATE pos_purchases
                                            SET SentToRevenueQuebec = 'Yes', srm_response = @srm_response,
                                                response_transaction = @response_transaction
                                          WHERE idpurchase = @idpurchase AND idcashier = @idcashier",
                                        connection, transaction,
                                        "@srm_response", StatusOk, "@response_transaction", response.ToString(Formatting.None),
                                        "@idpurchase", idPurchase, "@idcashier", _idCashier)
                        cmd.ExecuteNonQuery()
                    End Using

                    Dim logged As JObject = CType(response.DeepClone(), JObject)
                    logged("IdPurchase") = idPurchase
                    logged("idcashier") = _idCashier
                    logged("datLotPreced") = previousSignature
                    logged("signa") = signature
                    UpdateRequestRow(connection, transaction, sequence, logged)

                    SetCashRegisterAttributes(connection, transaction, "$.last_signa_websrm_sent", signature)

                    Dim qrText As String = BuildQrText("transaction", New Dictionary(Of String, String) From {
                        {"idapprl", Param("idapprl")},
                        {"noTrans", noTrans},
                        {"datTrans", datTrans},
                        {"psiNoTrans", psiNoTrans},
                        {"psiDatTrans", psiDatTrans},
                        {"subtotal", Money(subtotal)},
                        {"tps", Money(tps)},
                        {"tvq", Money(tvq)},
                        {"total", Money(total)},
                        {"modImpr", modImpr},
                        {"training", trainingMode},
                        {"signa", signature}})
                    WriteQrPng(qrText, qrFile)
                    If tmpQrFile IsNot Nothing AndAlso tmpQrFile <> qrFile Then WriteQrPng(qrText, tmpQrFile)

                    transaction.Commit()
                    _chainSignature = signature
                    noLot = lot
                Catch ex As Exception
                    Rollback(transaction)
                    LogError(label & " - transaction " & noTrans & " not recorded: " & ex.Message, "500")
                    Exit Sub
                End Try

                ' The till's number is also kept in pos_purchases.noTrans (credit notes quote it); not every schema has it.
                Try
                    Using cmd = Command("UPDATE pos_purchases SET noTrans = @noTrans WHERE idpurchase = @idpurchase AND idcashier = @idcashier",
                                        connection, Nothing, "@noTrans", noTrans, "@idpurchase", idPurchase, "@idcashier", _idCashier)
                        cmd.ExecuteNonQuery()
                    End Using
                Catch ex As Exception
                    Trace("pos_purchases.noTrans not set: " & ex.Message)
                End Try
            End Using
        End Sub

        ''' <summary>Sends the user report (pos_user_reports row); report may be Nothing.</summary>
        Public Sub DemoDocumentRUT(report As Object)
            Dim label As String = "User report"
            Try
                Dim row As Object = If(report, _report)
                If row Is Nothing Then
                    LogError(label & " refused: no report for cash register " & _idCashier, "404")
                    Exit Sub
                End If
                Dim idText As String = Text(Field(row, "id")).Trim()
                label = "Id : " & If(idText = "", "?", idText) & " - user report"
                Dim reportId As Integer
                If Not Integer.TryParse(idText, reportId) Then
                    LogError(label & " refused, required fields missing: id", "400")
                    Exit Sub
                End If
                Dim refusal As String = MissingIdentifiers(True)
                If refusal <> "" Then
                    LogError(label & " refused: " & refusal, "400")
                    Exit Sub
                End If

                ' What is sent: the report's own columns and the till's identifiers.
                Dim skipped As String() = {"srm_response", "response_transaction", "jsonToSend", "url_QrCode", "url_rawQrCode",
                                           "StatusCode", "StatusDescription", "ProchainCasEssai", "NoDoc", "line1"}
                Dim request As New JObject()
                For Each key As String In {"idapprl", "idsev", "idversi", "idpartn", "versi", "versiparn", "codauth",
                                           "NoDossFO", "NomMandt", "noGSTUser", "noQSTUser"}
                    request(key) = Param(key)
                Next
                Dim map = TryCast(row, IDictionary)
                If map IsNot Nothing Then
                    For Each key As Object In map.Keys
                        Dim name As String = Text(key)
                        If name = "" OrElse Array.Exists(skipped, Function(s) String.Equals(s, name, StringComparison.OrdinalIgnoreCase)) Then Continue For
                        Dim value As Object = map(key)
                        request(name) = If(value Is Nothing OrElse TypeOf value Is DBNull, JValue.CreateNull(), New JValue(value))
                    Next
                End If

                Dim sumTotal As Decimal
                TryNumber(Field(row, "sum_total"), sumTotal)
                Dim qrFile As String = _qrPath & _idCashier.ToString(CultureInfo.InvariantCulture) & "." &
                                       reportId.ToString(CultureInfo.InvariantCulture) & ".CodeQR.RapportUtilisateur.PNG"

                Using connection = OpenConnection()
                    Dim transaction As MySqlTransaction = connection.BeginTransaction()
                    Try
                        Dim found As Long
                        Using cmd = Command("SELECT COUNT(*) FROM pos_user_reports WHERE id = @id AND idcashier = @idcashier FOR UPDATE",
                                            connection, transaction, "@id", reportId, "@idcashier", _idCashier)
                            found = Convert.ToInt64(cmd.ExecuteScalar())
                        End Using
                        If found = 0 Then
                            Rollback(transaction)
                            LogError(label & " refused: no such report for cash register " & _idCashier, "404")
                            Exit Sub
                        End If

                        Dim nextCase As String = NextTestCase(ReadLastTestCase(connection, transaction))
                        Dim sequence As Long = InsertRequestRow(connection, transaction)
                        Dim noDoc As String = FormatDocumentNumber(sequence)
                        Dim datDoc As String = DateTime.Now.ToString("yyyyMMddHHmmss", CultureInfo.InvariantCulture)
                        Dim response As New JObject From {{"NoDoc", noDoc}, {"ProchainCasEssai", nextCase}}

                        Dim qrFields As New Dictionary(Of String, String) From {
                            {"idapprl", Param("idapprl")},
                            {"noDoc", noDoc},
                            {"datDoc", datDoc},
                            {"year", Text(Field(row, "year")).Trim()},
                            {"total", Money(sumTotal)}}
                        Dim qrText As String = BuildQrText("user-report", qrFields)
                        Dim rawParts As New List(Of String)
                        For Each pair In qrFields
                            rawParts.Add(pair.Key & "=" & pair.Value)
                        Next

                        Using cmd = Command("UPDATE pos_user_reports
                                                SET srm_response = @srm_response, response_transaction = @response_transaction,
                                                    jsonToSend = @jsonToSend, url_QrCode = @url_QrCode, url_rawQrCode = @url_rawQrCode
                                              WHERE id = @id AND idcashier = @idcashier",
                                            connection, transaction,
                                            "@srm_response", StatusOk, "@response_transaction", response.ToString(Formatting.None),
                                            "@jsonToSend", request.ToString(Formatting.None), "@url_QrCode", qrText,
                                            "@url_rawQrCode", String.Join("&", rawParts), "@id", reportId, "@idcashier", _idCashier)
                            cmd.ExecuteNonQuery()
                        End Using

                        Dim logged As JObject = CType(response.DeepClone(), JObject)
                        logged("IdReport") = reportId
                        logged("idcashier") = _idCashier
                        UpdateRequestRow(connection, transaction, sequence, logged)

                        WriteQrPng(qrText, qrFile)
                        transaction.Commit()
                    Catch ex As Exception
                        Rollback(transaction)
                        LogError(label & " not recorded: " & ex.Message, "500")
                    End Try
                End Using
            Catch ex As Exception
                LogError(label & " not recorded: " & ex.Message, "500")
            End Try
        End Sub

        ' norrelix_cash_registers.attributes->$.last_signa_websrm_sent, or the placeholder when empty.
        Private Function ReadLastSignature(connection As MySqlConnection, transaction As MySqlTransaction) As String
            Using cmd = Command("SELECT JSON_UNQUOTE(JSON_EXTRACT(attributes, '$.last_signa_websrm_sent'))
                                   FROM norrelix_cash_registers WHERE id = @id",
                                connection, transaction, "@id", _idCashier)
                Dim value As String = Text(cmd.ExecuteScalar()).Trim()
                If value = "" OrElse value = "null" Then Return EmptySignature
                Return value
            End Using
        End Function

        ' The test case the server named last (newest pos_purchases_req_rev row), or "".
        Private Shared Function ReadLastTestCase(connection As MySqlConnection, transaction As MySqlTransaction) As String
            Using cmd = Command("SELECT JSON_UNQUOTE(JSON_EXTRACT(response_transaction, '$.ProchainCasEssai'))
                                   FROM pos_purchases_req_rev ORDER BY id DESC LIMIT 1",
                                connection, transaction)
                Return Text(cmd.ExecuteScalar()).Trim()
            End Using
        End Function

        ' One pos_purchases_req_rev row per request; its id is the server's sequence number.
        Private Shared Function InsertRequestRow(connection As MySqlConnection, transaction As MySqlTransaction) As Long
            Using cmd = Command("INSERT INTO pos_purchases_req_rev (response_transaction) VALUES ('{}')", connection, transaction)
                cmd.ExecuteNonQuery()
                Return cmd.LastInsertedId
            End Using
        End Function

        Private Shared Sub UpdateRequestRow(connection As MySqlConnection, transaction As MySqlTransaction, id As Long, response As JObject)
            Using cmd = Command("UPDATE pos_purchases_req_rev SET response_transaction = @response WHERE id = @id",
                                connection, transaction, "@response", response.ToString(Formatting.None), "@id", id)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

    End Class

End Namespace
