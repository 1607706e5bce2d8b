' Collects a cashier's sales from the MySQL POS tables and passes them to FO_Framework.Demo, which
' sends them to Revenue Quebec singly, in batches, or as a user report. SendOrderToRevenueQuebec
' loads one order's item rows and looks up every purchase still marked SentToRevenueQuebec = 'No'.
' It tags the other pending purchases with a batch lot and then sends either the lone bill or the
' bill together with the backlog. SendAllPenginOrdersToRevenueQuebec does the same for the backlog
' alone. Every query is scoped by Principal.Coneccion and Principal.IdCashier, and each send ends
' by refreshing Principal.NORRELIX_NEXT_CASE through GetNextTestCase. The UTC helpers stand apart
' and shift compact timestamps by whole hours.
Imports System.Net.Http
Imports Newtonsoft.Json
Imports System.Collections.Generic
Imports System.Globalization
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography
Imports FO_Framework

Module RevenueQuebec


    ''' <summary>
    ''' Shifts a compact yyyyMMddHHmmss timestamp from one "UTC±H:MM" zone to another. Only whole
    ''' hours count. For example, 23:00 with origin "UTC-5:00" and destination "UTC+0:00" gives a
    ''' difference of 0 - (-5) = 5, so the result is 04:00 on the following day, with AddHours
    ''' carrying the date over.
    ''' </summary>
    Public Function ConvertUTCOffset(timestamp As String, originUTC As String, destUTC As String) As String
        ' Ensure timestamp is in the correct format
        Dim parsedDate As DateTime
        ' The length check rejects short or padded input before parsing. Passing Nothing as the
        ' provider makes TryParseExact use the current culture. Because the format is purely
        ' numeric, the culture does not change the result.
        If timestamp.Length <> 14 OrElse Not DateTime.TryParseExact(timestamp, "yyyyMMddHHmmss", Nothing, DateTimeStyles.None, parsedDate) Then
            ' Bad input is reported through the return value, not by throwing an exception, so
            ' callers must compare the result against this text before treating it as a timestamp.
            Return "Invalid timestamp format" ' Return error if timestamp is not in the required format
        End If

        ' Extract hour offsets from the origin and destination UTC strings
        Dim originOffset As Integer = ExtractUTCHours(originUTC)
        ' Offsets that cannot be parsed come back as 0, so a malformed zone string is treated as
        ' UTC rather than rejected.
        Dim destOffset As Integer = ExtractUTCHours(destUTC)

        ' Adjust the timestamp based on the difference between origin and destination UTC offsets
        Dim hoursDifference As Integer = destOffset - originOffset
        ' Only the difference between the two offsets is applied. Equal offsets return the same
        ' timestamp, re-formatted.
        parsedDate = parsedDate.AddHours(hoursDifference)

        ' Return the adjusted timestamp in the original format
        Return parsedDate.ToString("yyyyMMddHHmmss")
    End Function

    ''' <summary>
    ''' Reads the signed hour part of strings such as "UTC-3:00" (giving -3) or "UTC+5:30" (giving
    ''' 5, since minutes are dropped). Any string not starting with "UTC", or with a non-numeric
    ''' hour part, yields 0.
    ''' </summary>
    Public Function ExtractUTCHours(utcString As String) As Integer
        ' Remove the "UTC" prefix
        Dim hoursOffset As Integer = 0
        Dim sign As Integer = 1 ' Positive by default

        ' StartsWith is case-sensitive here, so "utc-3:00" is not recognised and returns 0.
        If utcString.StartsWith("UTC") Then
            ' Strip off "UTC" and handle +/-
            utcString = utcString.Substring(3) ' Remove "UTC"
            ' The sign is stripped before the split so that IsNumeric and CInt see only the
            ' digits. A leading "+" leaves sign at 1.
            If utcString.StartsWith("-") Then
                sign = -1
                utcString = utcString.Substring(1) ' Remove the "-" sign
            ElseIf utcString.StartsWith("+") Then
                utcString = utcString.Substring(1) ' Remove the "+" sign
            End If

            ' Now utcString should be like "0:00" or "3:00"
            Dim parts As String() = utcString.Split(":"c)
            ' Split always returns at least one element. For a bare "UTC" that element is an empty
            ' string, which fails IsNumeric and leaves the offset at 0.
            If parts.Length > 0 AndAlso IsNumeric(parts(0)) Then
                hoursOffset = CInt(parts(0))
            End If
        End If

        ' Apply the sign to the hours offset
        Return hoursOffset * sign
    End Function

    ''' <summary>
    ''' Reports the outcome of the cashier's most recent purchase. It returns "OK" only when that
    ''' row's SentToRevenueQuebec is 'Yes'. No rows, any other value, or a database error all give
    ''' "Error".
    ''' </summary>
    Public Function LastTranssacionMode() As String

        ' Starts empty so that the no-row and exception paths fall through to "Error" below.
        Dim StatusCode = ""
        ' In SQL, IFNULL turns a NULL flag into 'X', so an unset status reads as "Error" rather
        ' than "OK".
        Dim sqlQuery As String = "
                            SELECT ifnull(SentToRevenueQuebec,'X') AS StatusCode
                              FROM POS_PURCHASES
                             WHERE idcashier = @idcashier
                             ORDER BY idpurchase DESC
                            LIMIT 1"
        Try
            Using connection As New MySql.Data.MySqlClient.MySqlConnection(Principal.Coneccion)
                connection.Open()
                Using cmd As New MySql.Data.MySqlClient.MySqlCommand(sqlQuery, connection)
                    ' IdCashier is bound as a parameter, which keeps the query text constant.
                    cmd.Parameters.AddWithValue("@idcashier", Principal.IdCashier)

                    Using Reader As MySql.Data.MySqlClient.MySqlDataReader = cmd.ExecuteReader()
                        While Reader.Read()
                            ' The ORDER BY and LIMIT 1 in the query mean at most one row arrives,
                            ' so the loop assigns at most once.
                            StatusCode = If(Reader.Item("StatusCode") Is DBNull.Value, "Yes", Reader.Item("StatusCode").ToString())

                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' The exception is only logged to the console. StatusCode keeps its empty value and is
            ' reported as "Error".
            Console.WriteLine("Error retrieving response_transsaction: " & ex.Message)
        End Try
        ' This maps the stored 'Yes' flag onto the two values callers receive.
        If StatusCode = "Yes" Then
            StatusCode = "OK"
        Else
            StatusCode = "Error"
        End If
        Return StatusCode
    End Function

    ''' <summary>
    ''' Sets RevenueBatchLot to IdPurchase for each listed purchase of the current cashier.
    ''' IdPurchase is the current order number when called from SendOrderToRevenueQuebec, or "0"
    ''' when called from SendAllPenginOrdersToRevenueQuebec.
    ''' </summary>
    Sub UpdatePurchasesBatchRevenue(IdPurchase As String, List As String)
        ' Callers build the list as "id," repeated, so it always ends with a comma. Appending "0"
        ' closes it: "12,15," becomes 12, 15, 0. An empty list becomes the single id 0.
        List = List + "0"

        ' One parameter for each purchase id of the list
        Dim ids As String() = List.Split(","c)
        ' One named placeholder per id keeps the IN clause fully parameterised whatever the list
        ' length. For three ids the clause reads IN (@id0,@id1,@id2).
        Dim idParams(ids.Length - 1) As String
        For i As Integer = 0 To ids.Length - 1
            idParams(i) = "@id" & i.ToString()
        Next

        Dim sqlQuery As String = "
                        UPDATE pos_purchases
                           SET RevenueBatchLot = @idPurchase
                         WHERE idcashier = @idcashier
                           AND idpurchase IN (" & String.Join(",", idParams) & ")                       
                        "

        ' Database and other failures are written to the console and swallowed. The caller carries
        ' on to the send step whether or not the lot was recorded.
        Try
            Using connection As New MySqlConnection(Principal.Coneccion)
                connection.Open()
                Using cmd As New MySqlCommand(sqlQuery, connection)
                    ' Add parameters to avoid SQL injection
                    cmd.Parameters.AddWithValue("@idPurchase", IdPurchase)
                    cmd.Parameters.AddWithValue("@idcashier", Principal.IdCashier)
                    For i As Integer = 0 To ids.Length - 1
                        cmd.Parameters.AddWithValue(idParams(i), ids(i))
                    Next

                    ' Execute the update command
                    Dim rowsAffected As Integer = cmd.ExecuteNonQuery()

                    ' Optionally, you can check if the update affected any rows
                    If rowsAffected > 0 Then
                        Console.WriteLine("Batch revenue updated successfully.")
                    Else
                        Console.WriteLine("No records were updated.")
                    End If
                End Using
            End Using
        Catch ex As MySqlException
            Console.WriteLine("Database error: " & ex.Message)
        Catch ex As Exception
            Console.WriteLine("An error occurred: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the full pending-purchase query and counts the rows. A database error yields an empty
    ''' list, so the count is 0 in that case too.
    ''' </summary>
    Public Function GetPurchasesNotSentRevenueQuebecCount() As Integer
        Dim transactionList = GetPurchasesNotSentRevenueQuebec("asc")
        Return transactionList.Count
    End Function
    ''' <summary>
    ''' Outside test mode no query runs and "000-000" is returned. In test mode the case comes from
    ''' ProchainCasEssai in the newest pos_purchases_req_rev row, falling back to POS_CASES. The
    ''' result is also stored in Principal.NORRELIX_NEXT_CASE.
    ''' </summary>
    Public Function GetNextTestCase() As String

        ' Returned as-is when test mode is off, and also copied into Principal.NORRELIX_NEXT_CASE
        ' on that path.
        Dim nextcase = "000-000"

        If Principal.NORRELIX_TestMode Then

            ' Takes ProchainCasEssai from the newest request/response row. If that field is
            ' absent, the IFNULL falls back to the first POS_CASES caseid.
            nextcase = DatabaseSql.ExecuteFunctionString("
                            SELECT 
                                IFNULL(
                                    JSON_UNQUOTE(JSON_EXTRACT(response_transaction, '$.ProchainCasEssai')),
                                    (SELECT caseid FROM POS_CASES LIMIT 1)
                                ) AS nextcase
                            FROM pos_purchases_req_rev 
                            ORDER BY id DESC 
                            LIMIT 1;
                        ")
            ' In VB, comparing a String to Nothing is also true for an empty string, so this
            ' second lookup runs when the first query returned either nothing or an empty value.
            If nextcase = Nothing Then
                nextcase = DatabaseSql.ExecuteFunctionString("SELECT caseid from pos_Cases")
            End If
            If nextcase = "" Then
                ' Note the dot here, whereas the non-test default above uses a hyphen.
                nextcase = "000.000"
            End If
            ' The UPDATE has no WHERE clause, so every POS_CASES row receives the chosen case. The
            ' value is escaped before being concatenated into the statement.
            DatabaseSql.ExecuteInserts("update POS_CASES  set caseid='" + MySqlHelper.EscapeString(nextcase) + "'")
        End If
        ' Callers assign Principal.NORRELIX_NEXT_CASE from the return value as well, so both
        ' writes hold the same string.
        Principal.NORRELIX_NEXT_CASE = nextcase
        Return nextcase

    End Function

    ''' <summary>
    ''' Lists every purchase of the current cashier still marked 'No', one dictionary of strings per
    ''' row. Payment, tax and status values are extracted from the stored JSON responses.
    ''' </summary>
    Public Function GetPurchasesNotSentRevenueQuebec(Optional Order = "asc") As List(Of Dictionary(Of String, String))
        ' Only a sort direction is accepted in the ORDER BY clause
        If Not "desc".Equals(Convert.ToString(Order), StringComparison.OrdinalIgnoreCase) Then Order = "asc"

        ' Define the SQL query to fetch the required data from two tables
        Dim sqlQuery As String =
                              "
                              SELECT 
                                    idpurchase AS IdPurchase,
                                    typepayment,
                                    total,
                                    taxtps,
                                    taxtvq,
                                    fecha AS bill_date,
                                    JSON_UNQUOTE(JSON_EXTRACT(NULLIF(srm_response, ''), '$.StatusCode')) AS StatusCode,
                                    JSON_UNQUOTE(JSON_EXTRACT(NULLIF(srm_response, ''), '$.StatusDescription')) AS StatusDescription,
                                    JSON_UNQUOTE(JSON_EXTRACT(NULLIF(response_transaction, ''), '$.ProchainCasEssai')) AS ProchainCasEssai,
                                    JSON_UNQUOTE(JSON_EXTRACT(NULLIF(response_transaction, ''), '$.NoTrans')) AS NoTrans,
                                    JSON_UNQUOTE(JSON_EXTRACT(NULLIF(response_transaction, ''), '$.PsiNoTrans')) AS PsiNoTrans,
                                    JSON_UNQUOTE(JSON_EXTRACT(NULLIF(response_transaction, ''), '$.PsiDatTrans')) AS PsiDatTrans,
                                    JSON_UNQUOTE(JSON_EXTRACT(NULLIF(response_transaction, ''), '$.datLot')) AS datLot,
                                    JSON_UNQUOTE(JSON_EXTRACT(NULLIF(response_transaction, ''), '$.noLot')) AS noLot
                              FROM pos_purchases
                             WHERE idcashier = @idcashier
                               AND SentToRevenueQuebec = 'No'
                          ORDER BY idpurchase " & Order

        ' Initialize the result list
        Dim TransactionsList As New List(Of Dictionary(Of String, String))

        ' On a database error the list holds whatever rows were read before the failure, possibly
        ' none. Callers cannot tell this apart from "nothing pending".
        Try
            Using connection As New MySql.Data.MySqlClient.MySqlConnection(Principal.Coneccion)
                connection.Open()
                Using cmd As New MySql.Data.MySqlClient.MySqlCommand(sqlQuery, connection)
                    ' Add parameter for idcashier
                    cmd.Parameters.AddWithValue("@idcashier", Principal.IdCashier)

                    ' Execute the query and retrieve the data
                    Using Reader As MySql.Data.MySqlClient.MySqlDataReader = cmd.ExecuteReader()
                        While Reader.Read()
                            ' Create a dictionary for each row
                            Dim Transaction As New Dictionary(Of String, String)
                            ' Dictionary keys differ from the column names: typepayment, total,
                            ' taxtps and taxtvq surface as TypePayment, Total, TPS and TVQ. Batch
                            ' loops look up "IdPurchase".
                            Transaction("IdPurchase") = Reader.Item("IdPurchase").ToString()
                            Transaction("bill_date") = Reader.Item("bill_date").ToString()
                            Transaction("TypePayment") = Reader.Item("typepayment").ToString()
                            Transaction("Total") = Reader.Item("total").ToString()
                            Transaction("TPS") = Reader.Item("taxtps").ToString()
                            Transaction("TVQ") = Reader.Item("taxtvq").ToString()
                            ' The JSON fields are NULL when the source column is empty (the NULLIF
                            ' in the SQL) or when the key is absent. Both cases become "" so that
                            ' readers never meet DBNull.
                            Transaction("StatusCode") = If(IsDBNull(Reader.Item("StatusCode")), "", Reader.Item("StatusCode").ToString())
                            Transaction("NoTrans") = If(IsDBNull(Reader.Item("NoTrans")), "", Reader.Item("NoTrans").ToString())
                            Transaction("StatusDescription") = If(IsDBNull(Reader.Item("StatusDescription")), "", Reader.Item("StatusDescription").ToString())
                            Transaction("ProchainCasEssai") = If(IsDBNull(Reader.Item("ProchainCasEssai")), "", Reader.Item("ProchainCasEssai").ToString())
                            Transaction("PsiNoTrans") = If(IsDBNull(Reader.Item("PsiNoTrans")), "", Reader.Item("PsiNoTrans").ToString())
                            Transaction("PsiDatTrans") = If(IsDBNull(Reader.Item("PsiDatTrans")), "", Reader.Item("PsiDatTrans").ToString())
                            Transaction("datLot") = If(IsDBNull(Reader.Item("datLot")), "", Reader.Item("datLot").ToString())
                            Transaction("noLot") = If(IsDBNull(Reader.Item("noLot")), "", Reader.Item("noLot").ToString())

                            ' Add the result to the list
                            TransactionsList.Add(Transaction)
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' Handle any errors that might have occurred
            Console.WriteLine("Error retrieving response_transsaction: " & ex.Message)
        End Try
        ' Always returns a list, never Nothing, so callers can read Count directly.
        Return TransactionsList

    End Function

    ''' <summary>
    ''' Returns one row per detail line of the order, ordered by pd.orden. Each row repeats the
    ''' purchase header columns. The "reference" column holds a JSON array describing the purchase
    ''' named by idpurchase_ref, or '[]' when there is none.
    ''' </summary>
    Public Function GetNORRELIXOrderItems(OrderNumber As Integer) As List(Of Object)
        Dim sqlQueryTopItems As String = "
                       SELECT 
                               p.idpurchase as IdPurchase,
                               p.fecha,
                               p.items,
                               p.taxtps,
                               p.taxtvq,
                               TRUNCATE(p.total,2) as total,
                               TRUNCATE(p.totalamountpay,2) as totalamountpay,
                               p.vuelto,
                               p.amountpaytip,
                               TRUNCATE(p.subtotal,2) as subtotal,
                               p.adjustment,
                               pd.idproduct,
                               pd.productname product_name,
                               pd.quantity,
                               pd.cost,
                               pd.revenue_tax_Reference,
                               p.typepayment,
                               lpad(p.idtrans,6,'0') as idtrans,
                               pd.combo_details,        
                               pd.discount_details,
                               p.idtrans_version as idtrans_version,
                               p.modImpr as modImpr,
                               p.training_mode as training_mode,
                               p.formImpr as formImpr,
                               p.idtrans_prefix as idtrans_prefix,
                               ifnull((
			                   SELECT JSON_ARRAY(JSON_OBJECT(
				                                'datTrans', date_format(p1.fecha, '%Y%m%d%H%i%s'),
				                                'avantTax', TRUNCATE(p1.subtotal, 2),
				                                'noTrans', noTrans
				                                ))
				                FROM pos_purchases p1
				                WHERE p1.idpurchase = p.idpurchase_ref
				                AND p1.idcashier = p.idcashier
			                ),'[]') AS reference,
                              p.NORRELIX_WEBSRM_DATTRANS,
                              DATE_FORMAT(p.NORRELIX_DATE_CREATION, '%Y%m%d%H%i%s') as NORRELIX_DATE_CREATION,
                              P.SentToRevenueQuebec
                         FROM pos_purchases p, 
                              pos_purchases_det pd
                        WHERE p.idpurchase = pd.idpurchase
                          AND p.idcashier  = pd.idcashier                      
                          AND p.idpurchase = " & OrderNumber.ToString() & "
                          AND p.idcashier  = " & Principal.IdCashier.ToString() & "
                      ORDER BY pd.orden ASC
                      "
        ' use Generic Method to get items from query 
        Dim BillItems = DataBase.GetObjectsFromQuery(sqlQueryTopItems)
        ' The rows come from DataBase.GetObjectsFromQuery. SendOrderToRevenueQuebec casts the
        ' first row to Dictionary(Of String, Object).
        Return BillItems
    End Function

    ''' <summary>
    ''' Sends one order when web transmission is enabled. If other purchases are still pending, they
    ''' travel in the same batch and are tagged with this order number as their lot.
    ''' </summary>
    Public Sub SendOrderToRevenueQuebec(OrderNumber As Integer)

        Dim batch As Boolean = False
        ' Nothing is queried or sent while Principal.Mev_Web_Enabled is off.
        If Not Principal.Mev_Web_Enabled Then Exit Sub

        Dim BillItems = GetNORRELIXOrderItems(OrderNumber)
        ' An order with no detail rows produces no header row either, because the join requires at
        ' least one line. That case ends in the error message below.
        If BillItems.Count > 0 Then
            Dim namesdemo As String = ""
            ' Header fields are the same on every row, so the first row is enough for them.
            Dim record = CType(BillItems(0), Dictionary(Of String, Object))

            If record.ContainsKey("idtrans") Then namesdemo = record("idtrans").ToString()
            ' The query already pads idtrans to six digits. The padding here keeps the width if
            ' the value ever arrives shorter. With idtrans "42" and prefix "A", billNumber becomes
            ' "A000042".
            Dim billNumber = Codigos.LPAD2(namesdemo, 6, "0")
            If record.ContainsKey("idtrans_prefix") Then billNumber = record("idtrans_prefix") & billNumber

            ' Read before sending and passed to Demo as the preceding lot date.
            Dim DatLotPreced = DataBase.GetLast_preced_SentRevenueQuebec()


            ' A single dictionary carrying device, partner, certificate, mandatary and user
            ' identifiers, wrapped in a list. The same block is built in the other two send paths.
            Dim ListaObjetosReq As New List(Of Object)
            Dim ReqObject As New Dictionary(Of String, Object)
            ReqObject("idapprl") = Principal.RevenuQuebecIdentifiers.idapprl
            ReqObject("idsev") = Principal.RevenuQuebecIdentifiers.idsev
            ReqObject("idversi") = Principal.RevenuQuebecIdentifiers.idversi
            ReqObject("idpartn") = Principal.RevenuQuebecIdentifiers.idpartn
            ReqObject("codauth") = Principal.Mandatary.codauth
            ReqObject("versi") = Principal.RevenuQuebecIdentifiers.versi
            ReqObject("versiparn") = Principal.RevenuQuebecIdentifiers.versiparn
            ReqObject("CertificateSerialNumberNORRELIX") = Principal.RevenuQuebecIdentifiers.CertificateSerialNumberNORRELIX
            ReqObject("CertificateSerialNumberWebSRM") = Principal.RevenuQuebecIdentifiers.CertificateSerialNumberWebSRM
            ReqObject("CertificateKeyPairName") = Principal.RevenuQuebecIdentifiers.CertificateKeyPairName
            ReqObject("UserName") = Principal.CurrentRevenueUser.UserName
            ReqObject("noGSTUser") = Principal.CurrentRevenueUser.GST
            ReqObject("noQSTUser") = Principal.CurrentRevenueUser.QST
            ReqObject("NoDossFO") = Principal.Mandatary.nodossfo
            ReqObject("NomMandt") = Principal.Mandatary.name
            ReqObject("DocNoCiviq") = Principal.CurrentRevenueUser.CivicNumber
            ReqObject("DocNoApt") = Principal.CurrentRevenueUser.Apt
            ReqObject("DocCodePostal") = Principal.CurrentRevenueUser.Postal
            ReqObject("CurrentUserID") = Principal.CurrentUser.id
            ReqObject("CurrentUserFullName") = Principal.CurrentUser.full_name
            ' The training flag is copied only when the order row carries it.
            If record.ContainsKey("training_mode") Then
                namesdemo = record("idtrans").ToString()
                ReqObject("training_mode") = record("training_mode").ToString()
            End If
            ListaObjetosReq.Add(ReqObject)

            ' Constructing Demo does not send anything by itself. Sending happens through
            ' DemoTransaction or NORRELIX_SEND_BatchTransactionsWithCurrent below.
            Dim Demo1 As New FO_Framework.Demo(billNumber, Principal.ReceiptsQrPath, BillItems, Principal.IdCashier, Principal.Coneccion, ListaObjetosReq, OrderNumber, namesdemo, DatLotPreced)
            ' Batch Transactions for RevenueQuebec 
            Dim BatchListCases As String = ""

            ' Get all transactions AFTER Order
            Dim TransactionsListAfter = GetPurchasesNotSentRevenueQuebec()

            ' The pending list normally includes this order itself. More than one entry therefore
            ' means there is backlog to send alongside it.
            batch = TransactionsListAfter.Count > 1

            If batch Then

                Dim ListOfBatchList As New List(Of List(Of Object))
                For Each transaction In TransactionsListAfter
                    If transaction.ContainsKey("IdPurchase") Then
                        Dim purchaseId As String = transaction("IdPurchase")
                        ' The current order is skipped because it is sent separately as the
                        ' leading bill of the batch.
                        If OrderNumber.ToString() = purchaseId Then Continue For
                        ' purchaseId is a String. It is converted implicitly to the Integer
                        ' parameter, which works because IdPurchase comes from the numeric id
                        ' column.
                        Dim BillItemsBatch = GetNORRELIXOrderItems(purchaseId)
                        ' This produces the trailing-comma list that UpdatePurchasesBatchRevenue
                        ' expects.
                        BatchListCases += purchaseId & ","
                        ListOfBatchList.Add(BillItemsBatch)
                    Else
                        Console.WriteLine("Warning: idpurchase key not found in a transaction.")
                    End If

                Next

                ' Update Purhases Transaction to indicate netswork Asosiation 
                UpdatePurchasesBatchRevenue(OrderNumber.ToString(), BatchListCases)

                ' Add the current BillItems to the list of transactions to be sent in a batch
                Demo1.NORRELIX_SEND_BatchTransactionsWithCurrent(billNumber, BillItems, ListOfBatchList)
                ' The next test case is read after the send so that it reflects the response just
                ' stored.
                Principal.NORRELIX_NEXT_CASE = GetNextTestCase()
            Else

                ' No backlog, so the single order goes out alone.
                Demo1.DemoTransaction(billNumber, BillItems)
                Principal.NORRELIX_NEXT_CASE = GetNextTestCase()
            End If

        Else
            ' Shown to the user. Nothing is sent for this order.
            Codigos.ShowError("The Bill is not Constructed correctly . Items are missing on the bill")
        End If

    End Sub

    ''' <summary>
    ''' Sends a stored user report, identified by P_REPORT_ID, rather than sales transactions.
    ''' </summary>
    Public Sub NORRELIX_SEND_USER_REPORT_WEBSRM(P_REPORT_ID As Integer)
        ' this report is using an ID , instead a transactions List
        Dim ListaObjetosReq As New List(Of Object)
        ' Unlike the order paths, the GST and QST numbers below come from the mandatary
        ' (tps_number and tvq_number), not from CurrentRevenueUser.
        Dim ReqObject As New Dictionary(Of String, Object)
        ReqObject("idapprl") = Principal.RevenuQuebecIdentifiers.idapprl
        ReqObject("idsev") = Principal.RevenuQuebecIdentifiers.idsev
        ReqObject("idversi") = Principal.RevenuQuebecIdentifiers.idversi
        ReqObject("idpartn") = Principal.RevenuQuebecIdentifiers.idpartn
        ReqObject("codauth") = Principal.Mandatary.codauth
        ReqObject("versi") = Principal.RevenuQuebecIdentifiers.versi
        ReqObject("versiparn") = Principal.RevenuQuebecIdentifiers.versiparn
        ReqObject("CertificateSerialNumberNORRELIX") = Principal.RevenuQuebecIdentifiers.CertificateSerialNumberNORRELIX
        ReqObject("CertificateSerialNumberWebSRM") = Principal.RevenuQuebecIdentifiers.CertificateSerialNumberWebSRM
        ReqObject("CertificateKeyPairName") = Principal.RevenuQuebecIdentifiers.CertificateKeyPairName
        ReqObject("UserName") = Principal.CurrentRevenueUser.UserName
        ReqObject("noGSTUser") = Principal.Mandatary.tps_number
        ReqObject("noQSTUser") = Principal.Mandatary.tvq_number
        ReqObject("NoDossFO") = Principal.Mandatary.nodossfo
        ReqObject("NomMandt") = Principal.Mandatary.name
        ReqObject("DocNoCiviq") = Principal.CurrentRevenueUser.CivicNumber
        ReqObject("DocNoApt") = Principal.CurrentRevenueUser.Apt
        ReqObject("DocCodePostal") = Principal.CurrentRevenueUser.Postal
        ReqObject("CurrentUserID") = Principal.CurrentUser.id
        ReqObject("CurrentUserFullName") = Principal.CurrentUser.full_name
        ListaObjetosReq.Add(ReqObject)


        ' The request block is built before this check, but nothing is loaded or sent while web
        ' transmission is disabled.
        If Not Principal.Mev_Web_Enabled Then Exit Sub

        'This report is using P_REPORT_ID, instead a TransactionsList
        Dim Report = NORRELIX_Module.NORRELIX_GetUSerReportFromDB(P_REPORT_ID)
        ' This Demo overload takes the report in place of bill items and a preceding lot date.
        Dim Demo1 As New FO_Framework.Demo(Principal.IdCashier, Principal.ReceiptsQrPath, ListaObjetosReq, Report,
                                           Principal.Coneccion)
        Demo1.DemoDocumentRUT(Report)
        Principal.NORRELIX_NEXT_CASE = GetNextTestCase()
    End Sub

    ''' <summary>
    ''' Sends every purchase still marked 'No' as one batch with no current bill. Each is tagged
    ''' with lot 0 beforehand.
    ''' </summary>
    Public Sub SendAllPenginOrdersToRevenueQuebec()
        Dim batch As Boolean = False
        Dim BatchListCases As String = ""
        Dim TransactionsListAfter = GetPurchasesNotSentRevenueQuebec()
        ' Here a single pending purchase is enough, since no current order is involved.
        batch = TransactionsListAfter.Count > 0
        If batch Then

            Dim ListOfBatchList As New List(Of List(Of Object))
            For Each transaction In TransactionsListAfter
                If transaction.ContainsKey("IdPurchase") Then
                    Dim purchaseId As String = transaction("IdPurchase")
                    ' As in SendOrderToRevenueQuebec, the string id is converted implicitly to the
                    ' Integer parameter.
                    Dim BillItemsBatch = GetNORRELIXOrderItems(purchaseId)
                    BatchListCases += purchaseId & ","
                    ListOfBatchList.Add(BillItemsBatch)
                Else
                    Console.WriteLine("Warning: idpurchase key not found in a transaction.")
                End If

            Next

            ' The preceding lot date is fetched only once the backlog is known to be non-empty.
            Dim DatLotPreced = DataBase.GetLast_preced_SentRevenueQuebec()


            Dim ListaObjetosReq As New List(Of Object)
            Dim ReqObject As New Dictionary(Of String, Object)
            ReqObject("idapprl") = Principal.RevenuQuebecIdentifiers.idapprl
            ReqObject("idsev") = Principal.RevenuQuebecIdentifiers.idsev
            ReqObject("idversi") = Principal.RevenuQuebecIdentifiers.idversi
            ReqObject("idpartn") = Principal.RevenuQuebecIdentifiers.idpartn
            ReqObject("codauth") = Principal.Mandatary.codauth
            ReqObject("versi") = Principal.RevenuQuebecIdentifiers.versi
            ReqObject("versiparn") = Principal.RevenuQuebecIdentifiers.versiparn
            ReqObject("CertificateSerialNumberNORRELIX") = Principal.RevenuQuebecIdentifiers.CertificateSerialNumberNORRELIX
            ReqObject("CertificateSerialNumberWebSRM") = Principal.RevenuQuebecIdentifiers.CertificateSerialNumberWebSRM
            ReqObject("CertificateKeyPairName") = Principal.RevenuQuebecIdentifiers.CertificateKeyPairName
            ReqObject("UserName") = Principal.CurrentRevenueUser.UserName
            ReqObject("noGSTUser") = Principal.CurrentRevenueUser.GST
            ReqObject("noQSTUser") = Principal.CurrentRevenueUser.QST
            ReqObject("NoDossFO") = Principal.Mandatary.nodossfo
            ReqObject("NomMandt") = Principal.Mandatary.name
            ReqObject("DocNoCiviq") = Principal.CurrentRevenueUser.CivicNumber
            ReqObject("DocNoApt") = Principal.CurrentRevenueUser.Apt
            ReqObject("DocCodePostal") = Principal.CurrentRevenueUser.Postal
            ReqObject("CurrentUserID") = Principal.CurrentUser.id
            ReqObject("CurrentUserFullName") = Principal.CurrentUser.full_name
            ListaObjetosReq.Add(ReqObject)


            ' No current bill is given here, and the pending purchases are sent through
            ' NORRELIX_SEND_BatchTransactionsNoCurrent.
            Dim Demo1 As New FO_Framework.Demo(0, Principal.ReceiptsQrPath, Nothing, Principal.IdCashier,
                                               Principal.Coneccion, ListaObjetosReq, 0, 0, DatLotPreced)

            ' Insert  Transaction  indicating that the Transaction will be sent on a future Batch 
            UpdatePurchasesBatchRevenue(0, BatchListCases)
            ' The backlog is sent after its rows were tagged by UpdatePurchasesBatchRevenue above.
            ' A failed tag does not stop this send.
            Demo1.NORRELIX_SEND_BatchTransactionsNoCurrent(ListOfBatchList)
            Principal.NORRELIX_NEXT_CASE = GetNextTestCase()

        End If
    End Sub


    ''' <summary>
    ''' Counts web transmission errors not yet acknowledged and, if there are any, shows DiaPopUp
    ''' modally. Execution blocks until the dialog closes.
    ''' </summary>
    Public Function WebSRMErrorChecktoShow()
        Dim query As String = " select count(1) from pos_websrm_error_log where acknowledged ='No'"

        ' A failed query would have to return 0 or less for the dialog to stay hidden. Only a
        ' positive count opens it.
        If DatabaseSql.ExecuteFunctionDouble(query) > 0 Then
            Dim dia As New DiaPopUp
            dia.ShowDialog()
        End If

    End Function

End Module
