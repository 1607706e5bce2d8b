' Pulls e-commerce orders and contacts from the back-office web API as JSON and turns orders into
' either local MySQL "hold on" rows or tagged receipt text. Every request builds its URL from
' Principal.BackOfficeURL and Principal.CurrentUser.access_token, and most also use
' Principal.My_WebStore. Newtonsoft deserializes responses into NORRELIX_Order, whose order_items
' each hold a combo_details JSON string that is parsed a second time into OrderItemDetail lists.
' WebOrderToHoldon writes through Principal.Coneccion and DatabaseSql. WebOrderToText hands its
' result to ControllerEpson. Both share the helpers that clean variant titles (ExtractOptionText,
' ExtractAfterDot) and wrap long text (NORRELIXSplitText).
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq


Module NORRELIX_CMS
    ''' <summary>
    ''' Parses both strings with DateTime.Parse under the current culture and compares only the time
    ''' of day. For example, "10:00" and "10:00 AM" are equal, while "10:00" and "14:00" are not.
    ''' Any parse failure, including Nothing, returns False instead of throwing, which
    ''' WebOrderToText reads as "times differ".
    ''' </summary>
    Public Function CompareTimes(P_time1 As String, P_time2 As String) As Boolean
        Try
            Dim time1 As DateTime = DateTime.Parse(P_time1)
            Dim time2 As DateTime = DateTime.Parse(P_time2)
            ' The date part is dropped, so two values on different days with the same clock time
            ' still count as equal.
            Return time1.TimeOfDay = time2.TimeOfDay

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Greedy word wrap on single spaces. With maxLength 10, "aa bbb cccc dd" gives "aa bbb"
    ''' (2+3+1=6), then "cccc" would reach 11, so it starts a new line, which ends as "cccc dd". A
    ''' word longer than maxLength is never broken and sits on its own line. An empty string returns
    ''' an empty list, and Nothing throws at Split.
    ''' </summary>
    Public Function NORRELIXSplitText(input As String, maxLength As Integer) As List(Of String)
        Dim words() As String = input.Split(" "c)
        Dim output As New List(Of String)()
        Dim line As String = ""

        For Each word In words
            ' The line <> "" guard places the first word of every line even when that word alone
            ' exceeds maxLength; the +1 counts the joining space.
            If line <> "" AndAlso line.Length + word.Length + 1 > maxLength Then
                output.Add(line.Trim())
                line = word
            Else
                If line <> "" Then
                    line &= " "
                End If
                line &= word
            End If
        Next

        ' Flushes the last partial line, which the loop never emits itself.
        If line <> "" Then
            output.Add(line.Trim())
        End If

        Return output
    End Function
    ''' <summary>
    ''' Returns the first case-insensitive "Option:..." segment that sits between two &lt;br&gt;
    ''' tags, without the tags. The lazy .*? stops at the next &lt;br&gt;. For example, "Size
    ''' L&lt;br&gt;Option: Red&lt;br&gt;Gift" yields "Option: Red". Returns "" when there is no such
    ''' segment, including when the segment is not followed by a closing &lt;br&gt;.
    ''' </summary>
    Public Function ExtractOptionText(inputText As String) As String
        Dim pattern As String = "(?<=<br>)(Option:.*?)(?=<br>)"
        Dim match As Match = Regex.Match(inputText, pattern, RegexOptions.IgnoreCase)

        If match.Success Then
            Return match.Value.Trim()
        End If

        Return ""

    End Function
    ''' <summary>
    ''' Fetches new orders and, when the dialalog flag is True and at least one order exists, shows
    ''' DiaOrdersAcknowledge modally and disposes it afterwards. The fetched list is returned on
    ''' every path, and the dialog is created without being given that list.
    ''' </summary>
    Public Function CheckNewEcomOrders(Optional dialalog As Boolean = True) As List(Of NORRELIX_Order)
        Dim NORRELIXOrders As List(Of NORRELIX_Order) = FetchECOMNewOrders()

        If NORRELIXOrders.Count > 0 Then
            ' If a response is found, display msgbox
            If dialalog Then
                Dim dialog As New DiaOrdersAcknowledge()
                ' ShowDialog blocks the caller until the form closes, so Dispose runs only after
                ' the user is finished with it.
                dialog.ShowDialog()
                dialog.Dispose()
            Else
                Return NORRELIXOrders
            End If
        End If
        Return NORRELIXOrders
    End Function
    ''' <summary>
    ''' Shape of one order as returned by the orders endpoints. Amounts, quantities and dates are
    ''' all kept as strings and are only converted (CDbl, CDec, ParseExact) where they are used, so
    ''' their format decides whether those conversions succeed. JSON fields with no matching
    ''' property are ignored by the serializer settings used here.
    ''' </summary>
    Public Class NORRELIX_Order
        <JsonProperty("id")>
        Public Property id As Integer
        <JsonProperty("order_number")>
        Public Property order_number As String
        <JsonProperty("name")>
        Public Property name As String
        <JsonProperty("subtotal_price")>
        Public Property subtotal_price As String
        <JsonProperty("total_price")>
        Public Property total_price As String
        <JsonProperty("total_tip_received")>
        Public Property total_tip_received As String
        <JsonProperty("total_tps")>
        Public Property total_tps As String
        <JsonProperty("total_tvq")>
        Public Property total_tvq As String
        <JsonProperty("zone_drivers_id")>
        Public Property zone_drivers_id As String
        <JsonProperty("status")>
        Public Property status As String
        <JsonProperty("source")>
        Public Property source As String
        <JsonProperty("email_body")>
        Public Property email_body As String
        <JsonProperty("msg_body")>
        Public Property msg_body As String
        ''' <summary>
        ''' Both WebOrderToHoldon and WebOrderToText loop over this list directly, with no null
        ''' check first.
        ''' </summary>
        <JsonProperty("order_items")>
        Public Property order_items As List(Of OrderItem)
        <JsonProperty("customer_first_name")>
        Public Property customer_first_name As String
        <JsonProperty("customer_last_name")>
        Public Property customer_last_name As String
        <JsonProperty("customer_phone")>
        Public Property customer_phone As String
        <JsonProperty("customer_email")>
        Public Property customer_email As String
        <JsonProperty("customer_shipping_address")>
        Public Property customer_shipping_address As String
        ''' <summary>
        ''' WebOrderToText uppercases this value, and "MULTIPLE" suppresses the order-level date
        ''' line.
        ''' </summary>
        <JsonProperty("dispatch_method")>
        Public Property dispatch_method As String
        ''' <summary>
        ''' Must be exactly yyyy-MM-dd, because WebOrderToText parses it with ParseExact and the
        ''' invariant culture.
        ''' </summary>
        <JsonProperty("dispatch_date")>
        Public Property dispatch_date As String
        <JsonProperty("dispatch_time")>
        Public Property dispatch_time As String
        <JsonProperty("order_date")>
        Public Property order_date As String
        <JsonProperty("customer_postal_code")>
        Public Property customer_postal_code As String
        <JsonProperty("customer_comments")>
        Public Property customer_comments As String
        <JsonProperty("zone_zones_id")>
        Public Property zone_zones_id As String
        ''' <summary>
        ''' Both shipment fields may be empty strings; the consumers map "" to no shipping line
        ''' (hold-on) or to 0 (receipt).
        ''' </summary>
        <JsonProperty("shipment_price")>
        Public Property shipment_price As String
        <JsonProperty("shipment_qty")>
        Public Property shipment_qty As String
        <JsonProperty("photo_delivery")>
        Public Property photo_delivery As String
        <JsonProperty("driver_delivery_date")>
        Public Property driver_delivery_date As String
        <JsonProperty("websites_zone_drivers_deliveries")>
        Public Property websites_zone_drivers_deliveries As String
        <JsonProperty("order_messages")>
        Public Property order_messages As List(Of OrderMessage)
        <JsonProperty("orders_calls")>
        Public Property orders_calls As List(Of OrderCall)
        <JsonProperty("customer_id")>
        Public Property customer_id As String
        <JsonProperty("created_by")>
        Public Property created_by As String
        <JsonProperty("updated_by")>
        Public Property updated_by As String
        <JsonProperty("created_at")>
        Public Property created_at As String
        <JsonProperty("updated_at")>
        Public Property updated_at As String
        <JsonProperty("store_destination")>
        Public Property store_destination As String

    End Class
    ''' <summary>
    ''' Replaces any hold-on stored under the order's uppercased name. It first deletes the header
    ''' and detail rows, then inserts a header whose TOTAL excludes tips. Next it adds an optional
    ''' shipping line and one detail row per item whose SKU resolves, rewriting the header's item
    ''' count after each item. Finally it calls a stored procedure. Any exception is logged together
    ''' with the last SQL text and shown to the user.
    ''' </summary>
    Public Sub WebOrderToHoldon(Order As NORRELIX_Order)
        Dim sql As String = Nothing
        Dim CadenaConeccion As String = Principal.Coneccion
        Dim cn As New MySqlConnection
        cn.ConnectionString = CadenaConeccion
        Dim CMD As New MySqlCommand
        ' The deletes go through DatabaseSql, not cn, and run before the Try, so the old hold-on
        ' is removed even if the inserts below fail.
        Dim SQL2 As String = "DELETE FROM pos_hold_on where " _
                  & "name ='" & MySqlHelper.EscapeString(Order.name.ToUpper) & "'"
        DatabaseSql.ExecuteInserts(SQL2)
        SQL2 = "DELETE FROM pos_hold_on_Det where " _
                 & "name ='" & MySqlHelper.EscapeString(Order.name.ToUpper) & "'"
        DatabaseSql.ExecuteInserts(SQL2)

        Try
            cn.Open()
            Dim _Cost As Decimal
            sql = "INSERT INTO POS_HOLD_ON (NAME, ITEMS, TOTAL, IDCASHIER,TOTAL_TIPS,Ecom) VALUES (@NAME, @ITEMS, @TOTAL, @IDCASHIER,@TOTAL_TIPS,@ECOM)"
            CMD = New MySqlCommand(sql, cn)
            CMD.Parameters.AddWithValue("@NAME", Order.name.ToUpper)
            ' ITEMS starts at 0 and is corrected by the UPDATE inside the item loop.
            CMD.Parameters.AddWithValue("@ITEMS", "0")

            ' The stored total is the price without the tip. For example, total_price "50.00" and
            ' total_tip_received "5.00" give 45, and the 5 goes separately into TOTAL_TIPS. CDbl
            ' parses with the current culture.
            _Cost = CDbl(Order.total_price) - CDbl(Order.total_tip_received)

            CMD.Parameters.AddWithValue("@TOTAL", _Cost.ToString)
            CMD.Parameters.AddWithValue("@IDCASHIER", Principal.IdCashier.ToString)
            CMD.Parameters.AddWithValue("@TOTAL_TIPS", Order.total_tip_received.ToString)
            ' Marks the hold-on as coming from the web store rather than from a cashier.
            CMD.Parameters.AddWithValue("@ECOM", "Yes")
            CMD.ExecuteNonQuery()


            ' Deserializar el JSON para verificar su estructura
            Dim settings As New JsonSerializerSettings With {.MissingMemberHandling = MissingMemberHandling.Ignore}
            ' Counter that gives each inserted main product its own combo_id, starting at 1, so
            ' its combo component entries share one id.
            Dim _combo_id As Integer = 1
            ' Running sum of quantities, counting shipping quantity as items, that is written into
            ' POS_HOLD_ON.ITEMS.
            Dim P_Items As Integer = 0

            Dim _combo As String
            'AGREGAR SHIPPING
            If Order.shipment_price <> "" AndAlso Order.shipment_qty <> "" AndAlso Order.shipment_price <> 0 AndAlso Order.shipment_qty <> 0 Then
                sql = "INSERT INTO POS_HOLD_ON_DET 
                           (IDPRODUCT, QUANTITY, NAME, IDCASHIER, COST, PRODUCTNAME, combo_Details,option_details) 
                           VALUES (@IDPRODUCT, @QUANTITY, @NAME, @IDCASHIER, @COST, @PRODUCTNAME, @combo_details,@option_details)"
                Using _CMD As MySqlCommand = New MySqlCommand(sql, cn)
                    Dim _cantshipment As Decimal

                    ' VB converts the string quantity implicitly; a non-numeric value throws into
                    ' the Catch below.
                    P_Items += Order.shipment_qty

                    ' Stores the unit cost. For example, price "10" with qty "2" gives COST 5 and
                    ' QUANTITY 2. Because zero is excluded above, the divide-by-1 branch is
                    ' reached only for negative quantities.
                    If Order.shipment_qty > 0 Then
                        _cantshipment = CDbl(Order.shipment_price) / CDbl(Order.shipment_qty)
                    Else
                        _cantshipment = CDbl(Order.shipment_price) / 1
                    End If

                    _CMD.Parameters.AddWithValue("@IDPRODUCT", Principal.NORRELIX_SHIPMENT_PRODUCT.IDProduct)
                    _CMD.Parameters.AddWithValue("@QUANTITY", Order.shipment_qty)
                    _CMD.Parameters.AddWithValue("@NAME", Order.name.ToUpper)
                    _CMD.Parameters.AddWithValue("@IDCASHIER", Principal.IdCashier.ToString)
                    _CMD.Parameters.AddWithValue("@COST", _cantshipment)
                    ' An IDProduct of -1 means the shipment product was not resolved. The error is
                    ' shown, but the row is still inserted with that id.
                    If Principal.NORRELIX_SHIPMENT_PRODUCT.IDProduct = -1 Then
                        ShowError("Livraison SHIPMENT_PRODUCT_SKU parameter not Found,Call Support")
                    End If
                    _CMD.Parameters.AddWithValue("@PRODUCTNAME", "Livraison")
                    _CMD.Parameters.AddWithValue("@option_details", "")
                    ' Shipping has no components, so its combo details are an empty JSON array.
                    _combo = "[]"
                    _CMD.Parameters.AddWithValue("@combo_details", _combo)
                    _CMD.ExecuteNonQuery()

                End Using
            End If
            'AGREGAR DEMAS ITEMS
            For Each orderitem In Order.order_items
                Dim _IDPRODUCT As Integer

                ' Items whose SKU lookup does not return a positive id get no detail row, but the
                ' items UPDATE further down still runs for them.
                _IDPRODUCT = BuscarIndiceSKU(orderitem.sku)
                If _IDPRODUCT > 0 Then

                    ' Agregar el producto principal
                    Dim _idproductMain As Integer = _IDPRODUCT
                    sql = "INSERT INTO POS_HOLD_ON_DET 
                           (IDPRODUCT, QUANTITY, NAME, IDCASHIER, COST, PRODUCTNAME, combo_Details,option_details) 
                           VALUES (@IDPRODUCT, @QUANTITY, @NAME, @IDCASHIER, @COST, @PRODUCTNAME, @combo_details,@option_details)"
                    Using _CMD As MySqlCommand = New MySqlCommand(sql, cn)

                        P_Items += orderitem.quantity

                        _CMD.Parameters.AddWithValue("@IDPRODUCT", _idproductMain)
                        _CMD.Parameters.AddWithValue("@QUANTITY", orderitem.quantity)
                        _CMD.Parameters.AddWithValue("@NAME", Order.name.ToUpper)
                        _CMD.Parameters.AddWithValue("@IDCASHIER", Principal.IdCashier.ToString)
                        ' COST is the item's unit price string exactly as received from the web
                        ' order.
                        _CMD.Parameters.AddWithValue("@COST", orderitem.price)

                        ' The local product name replaces the web name when the lookup returns
                        ' nonzero. On 0 the web name is kept and an error naming the item and its
                        ' SKU is shown.
                        Dim _idproducttest As Integer = BuscarIndiceSKU(orderitem.sku)
                        Dim productName = orderitem.name
                        If _idproducttest = 0 Then
                            ShowError(orderitem.name & orderitem.sku.ToString & " SKU not Found")
                        Else
                            productName = BuscarProductNameID(_idproducttest)
                        End If

                        _CMD.Parameters.AddWithValue("@PRODUCTNAME", productName)
                        ' Titles containing <br> keep only their Option: segment. Other titles go
                        ' through ExtractAfterDot, which strips a leading weekday phrase. The same
                        ' rules are used when printing in WebOrderToText.
                        If orderitem.variant_title.ToUpper.Contains("<BR>") Then
                            _CMD.Parameters.AddWithValue("@option_details", ExtractOptionText(orderitem.variant_title))
                        Else
                            _CMD.Parameters.AddWithValue("@option_details", ExtractAfterDot(orderitem.variant_title))

                        End If
                        ' combo_details is itself a JSON string inside the order JSON, so it needs
                        ' this second deserialization into component records.
                        Dim itemDetails As List(Of OrderItemDetail) = JsonConvert.DeserializeObject(Of List(Of OrderItemDetail))(orderitem.combo_details, settings)

                        ' Formatear el JSON del combo
                        Dim comboDetailsList As New List(Of Object)()

                        ' Each component is resolved to a local id and name, the same way as the
                        ' main item, and becomes one JSON object. That object links combo_id, the
                        ' main product id and the component id, and carries a fixed tax reference
                        ' of "FP".
                        For Each itemDetail As OrderItemDetail In itemDetails

                            Dim _idproductdet As Integer = BuscarIndiceSKU(itemDetail.sku)

                            Dim productNamedet = itemDetail.productname
                            If _idproductdet = 0 Then
                                ShowError(itemDetail.productname & itemDetail.sku.ToString & " SKU not Found")
                            Else
                                productNamedet = BuscarProductNameID(_idproductdet)
                            End If

                            ' Cambio en la creación del objeto combo_detail
                            Dim _comboDetail As Dictionary(Of String, Object) = New Dictionary(Of String, Object) From {
                                {"combo_id", _combo_id},
                                {"idproduct", _idproductMain},
                                {"combo_idproduct", _idproductdet},
                                {"combo_product_qty", itemDetail.quantity},
                                {"combo_product_name", productNamedet},
                                {"combo_product_tax_ref", "FP"}
                            }

                            ' Cambio en la estructura del JSON del combo
                            comboDetailsList.Add(_comboDetail)
                        Next


                        ' Serializes the components as an indented JSON array; a product with no
                        ' components serializes to "[]".
                        _combo = JsonConvert.SerializeObject(comboDetailsList, Formatting.Indented)

                        If _combo = Nothing Then
                            _combo = "[]"
                        End If

                        _CMD.Parameters.AddWithValue("@combo_details", _combo)
                        _CMD.ExecuteNonQuery()

                    End Using
                    ' Incrementar _combo_id para cada producto del combo
                    _combo_id += 1

                End If
                ' The item count is rewritten after every loop pass, so the header always has the
                ' sum so far. For example, shipping qty 1 followed by items of 2 and 3 writes 3
                ' and then 6.
                SQL2 = "update  pos_hold_on set items = " & P_Items.ToString & " where " _
                 & "name ='" & MySqlHelper.EscapeString(Order.name.ToUpper) & "'"
                DatabaseSql.ExecuteInserts(SQL2)


            Next

            ' Runs once, after every detail row exists, so the procedure sees the complete hold-on
            ' for this name.
            Dim _sql As String = "CALL NORRELIX_CREATE_HOLD_ON_TEXT('" & MySqlHelper.EscapeString(Order.name.ToUpper) & "')"
            DatabaseSql.ExecuteProcedure(_sql)

        Catch ex As Exception

            ' sql holds the last statement built for cn, which identifies the insert that was
            ' running when the error happened.
            DatabaseSql.LOG_RECORD_NORRELIX("ERROR " & sql & " -> " & ex.Message)

            ShowError("Error: " & ex.Message)
        Finally
            ' Always closes the connection. Rows inserted before a failure stay in place, since
            ' the statements run without a transaction.
            cn.Close()
            cn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' When the text starts with an English weekday name, in any case, it returns the trimmed text
    ''' after the first dot in the string. For example, "Friday 10am. Large" gives "Large". It
    ''' returns "" when there is no dot or the dot is the last character, as with "Monday". Text not
    ''' starting with a weekday, such as "Large", is returned unchanged.
    ''' </summary>
    Function ExtractAfterDot(inputString As String) As String
        Dim days As String() = {"Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday", "Sunday"}

        For Each day As String In days
            If inputString.StartsWith(day, StringComparison.OrdinalIgnoreCase) Then
                Dim dotIndex As Integer = inputString.IndexOf(".")

                If dotIndex <> -1 AndAlso dotIndex + 1 < inputString.Length Then
                    Dim extractedText As String = inputString.Substring(dotIndex + 1).Trim()
                    Return extractedText
                Else
                    Return "" ' No se encontró un punto después del día de la semana
                End If
            End If
        Next

        Return inputString ' No coincide con ningún día de la semana
    End Function

    ''' <summary>
    ''' Builds the receipt as lines with ## prefix tags. It prints the customer block, the address
    ''' wrapped at 35 characters, dispatch details and an optional note. Then comes a product table
    ''' with combo and option sub-lines, plus per-item dispatch lines when items differ from the
    ''' order. Tax, shipping and totals close the receipt. Option text follows the same rules as
    ''' WebOrderToHoldon.
    ''' </summary>
    Public Function WebOrderToText(Order As NORRELIX_Order) As String
        Dim Text As String
        Dim connection As New MySqlConnection(Principal.Coneccion)

        Text = ""

        Text = Text & "##BMC##ECOM ORDER" + vbCrLf
        Text = Text & "##BMC##" & Order.name & vbCrLf
        Text = Text & "##BMC##" & vbCrLf
        Text = Text & "##BMC##" & Order.customer_first_name & " " & Order.customer_last_name & vbCrLf
        Text = Text & "##BMC##" & Order.customer_phone & vbCrLf
        Text = Text & "##BMC##" & Order.customer_email & vbCrLf
        Text = Text & vbCrLf
        ' Separar Customer Shipping Address en varias líneas
        Dim addressLines As List(Of String) = NORRELIXSplitText(Order.customer_shipping_address, 35) ' Definir  el número de caracteres por línea aquí

        ' The address is wrapped at 35 characters per printed line by NORRELIXSplitText.
        For Each line As String In addressLines
            Text = Text & "##RSC## " & line & vbCrLf
        Next
        Text = Text & vbCrLf

        Text = Text & "##BMC##" & Order.dispatch_method.ToUpper & vbCrLf
        Text = Text & vbCrLf
        Dim inputDate As String = Order.dispatch_date
        ' ParseExact throws unless the date is exactly yyyy-MM-dd. The "MMM dd, yyyy" output uses
        ' the current culture's month abbreviation.
        Dim parsedDate As DateTime = DateTime.ParseExact(inputDate, "yyyy-MM-dd", CultureInfo.InvariantCulture)
        Dim formattedDate As String = Format(parsedDate, "MMM dd, yyyy")
        ' Orders marked MULTIPLE print no order-level date line; they rely on the per-item
        ' dispatch lines instead.
        If Order.dispatch_method.ToUpper <> "MULTIPLE" Then
            Text = Text & "##BMC##" & formattedDate & " " & Order.dispatch_time & vbCrLf
        End If

        ' In VB a Nothing string equals "", so a missing comment also skips the note block.
        If Order.customer_comments <> "" Then
            Text = Text & "##RSL##" & vbCrLf
            Text = Text & "##BSC##NOTE" & vbCrLf
            Dim linescm As List(Of String) = NORRELIXSplitText(Order.customer_comments, 35) ' Definir  el número de caracteres por línea aquí

            For Each line As String In linescm
                Text = Text & "##RSL## " & line & vbCrLf
            Next
            Text = Text & "##RSL## " & vbCrLf
        End If

        Text = Text & "##BMC##PRODUITS" & vbCrLf
        Text = Text & "##RBL##QTE "
        ' Uses the same width of 29 as the item-name column in each row below, so the PRIX header
        ' sits over the prices.
        Text = Text & RPAD2("PRODUIT", 29, " ")
        Text = Text & "PRIX" & vbCrLf

        ' Deserializar el JSON para verificar su estructura
        Dim settings As New JsonSerializerSettings With {.MissingMemberHandling = MissingMemberHandling.Ignore}
        ' The first pass sets _DIF when any item's time differs from the order's time according to
        ' CompareTimes, or when its date string differs. In that case every item later gets its
        ' own dispatch line. "10:00" against "10:00:00" counts as equal, while an unparseable time
        ' counts as different.
        Dim _DIF As Boolean = False

        For Each orderitem In Order.order_items

            If (Not CompareTimes(Order.dispatch_time, orderitem.dispatch_time)) Or Order.dispatch_date <> orderitem.dispatch_date Then
                _DIF = True
            End If
        Next
        For Each orderitem In Order.order_items


            ' An empty price becomes 0 so CDec below can convert it. This changes the item object
            ' held by the caller's order.
            If orderitem.price = "" Then
                orderitem.price = 0
            End If

            Text = Text & "##BSL##" & LPAD2(orderitem.quantity, 3, " ") & " "
            Text = Text & RPAD2(orderitem.name, 29, " ") & LPAD2(NORRELIX_MY_DECIMALFORMAT(CDec(orderitem.price)), 5, " ") & "$" & vbCrLf
            ' Imprimir cada item del combo y su cantidad
            Dim itemDetails As List(Of OrderItemDetail) = JsonConvert.DeserializeObject(Of List(Of OrderItemDetail))(orderitem.combo_details, settings)
            ' Imprimir cada item en el combo junto con la cantidad y el precio
            For Each itemDetail As OrderItemDetail In itemDetails
                ' Combo components are indented under their product and printed without a price.
                Text = Text & "##RSL##   " & LPAD2(itemDetail.quantity, 3, " ") & " " & RPAD2(itemDetail.productname, 29, " ") & vbCrLf

            Next
            ' An empty variant title prints no option lines. Option text is wrapped at 35
            ' characters.
            If orderitem.variant_title.ToUpper.Contains("<BR>") Then
                Dim option_details As String = ExtractOptionText(orderitem.variant_title)
                Dim linesop As List(Of String) = NORRELIXSplitText(option_details, 35) ' Definir  el número de caracteres por línea aquí

                For Each line As String In linesop
                    Text = Text & "##RSL##    " & line & vbCrLf
                Next
            Else
                If orderitem.variant_title <> "" Then

                    Dim optiont As String = ExtractAfterDot(orderitem.variant_title)

                    Dim linesoption As List(Of String) = NORRELIXSplitText(optiont, 35) ' Definir  el número de caracteres por línea aquí

                    For Each line As String In linesoption
                        Text = Text & "##RSL##    " & line & vbCrLf
                    Next
                End If
            End If
            ' Each per-item dispatch line repeats that item's method, date and time, since the
            ' order-level line may not apply to it.
            If _DIF Then
                Dim dd As String = orderitem.dispatch_date
                Dim parsedDateit As DateTime = DateTime.ParseExact(dd, "yyyy-MM-dd", CultureInfo.InvariantCulture)
                Dim formattedDateit As String = Format(parsedDateit, "MMM dd, yyyy")
                Text = Text & "##RSL##    " & orderitem.dispatch_method & " " & formattedDateit & " " & orderitem.dispatch_time & vbCrLf

            End If
        Next

        ' A 36-character dash rule separates products from the tax block.
        Text = Text & LPAD2("-", 36, "-") & vbCrLf

        Text = Text & vbCrLf
        Text = Text & "##BMC##TAXE" & vbCrLf

        Text = Text & "##RSC##TVQ:" & NORRELIX_MY_DECIMALFORMAT(CDec(Order.total_tvq)) & vbCrLf
        Text = Text & "##RSC##TPS:" & NORRELIX_MY_DECIMALFORMAT(CDec(Order.total_tps)) & vbCrLf
        Text = Text & "##RSC##POUBOIRE:" & NORRELIX_MY_DECIMALFORMAT(CDec(Order.total_tip_received)) & vbCrLf
        Dim _CantShipment As String

        ' An empty shipment quantity prints as 0, and an empty shipment price is converted as 0.
        If Order.shipment_qty = "" Then
            _CantShipment = 0
        Else
            _CantShipment = Order.shipment_qty
        End If

        Text = Text & "##RSC##LIVRAISON: Qté:" & _CantShipment & " Total:" & NORRELIX_MY_DECIMALFORMAT(CDec(If(Order.shipment_price = "", 0, Order.shipment_price))) & vbCrLf
        Text = Text & vbCrLf
        Text = Text & "##BMC##TOTALS" & vbCrLf
        Text = Text & "##RSC##SOUSTOTAL:" & NORRELIX_MY_DECIMALFORMAT(CDec(Order.subtotal_price)) & vbCrLf
        Text = Text & "##BMC##TOTAL:" & NORRELIX_MY_DECIMALFORMAT(CDec(Order.total_price)) & vbCrLf


        ' Besides returning the text, this stores it and the report type "DOC" on ControllerEpson,
        ' replacing whatever was set there before.
        ControllerEpson.TEXT = Text
        ControllerEpson.Print_TYPEReport = "DOC"

        Return Text
    End Function

    ''' <summary>
    ''' Cuts the text into fixed-width chunks without regard to words. For example, "abcdefg" with 3
    ''' gives "abc", "def", "g". An empty input gives an empty list. maxLength must be positive,
    ''' because with 0 the index never advances.
    ''' </summary>
    Private Function SplitText(inputText As String, maxLength As Integer) As List(Of String)
        Dim lines As New List(Of String)()
        Dim index As Integer = 0

        While index < inputText.Length
            Dim length As Integer = Math.Min(maxLength, inputText.Length - index)
            lines.Add(inputText.Substring(index, length))
            index += length
        End While

        Return lines
    End Function

    ''' <summary>
    ''' Plays the configured sound file in the background without blocking. A failure is shown as a
    ''' message instead of being thrown.
    ''' </summary>
    Public Sub NORRELIX_SOUND_NEW_ECOM()

        Try
            My.Computer.Audio.Play(Principal.FileSoundEcommers, AudioPlayMode.Background)
        Catch ex As Exception
            ShowMensaje(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Downloads the new orders for this store and deserializes them. An empty body, a null result
    ''' or any exception gives an empty list. Exceptions are logged with the module and method name
    ''' and are never shown to the user.
    ''' </summary>
    Public Function FetchECOMNewOrders() As List(Of NORRELIX_Order)
        Dim url As String = Principal.BackOfficeURL & "/apps/norrelix/api/orders/OrdersGetNew?access_token=" & Principal.CurrentUser.access_token & "&store_destination=" & Principal.My_WebStore

        Dim Orders As New List(Of NORRELIX_Order)

        Using webClient As New WebClient()
            Try
                Dim json As String = webClient.DownloadString(url)

                ' Configurar el serializador JSON para ignorar propiedades faltantes
                Dim settings As New JsonSerializerSettings()
                settings.MissingMemberHandling = MissingMemberHandling.Ignore

                If Not String.IsNullOrEmpty(json) Then
                    ' Deserializar el JSON en una lista de órdenes
                    Dim newOrders As List(Of NORRELIX_Order) = JsonConvert.DeserializeObject(Of List(Of NORRELIX_Order))(json, settings)

                    If newOrders IsNot Nothing AndAlso newOrders.Count > 0 Then
                        ' Agregar las nuevas órdenes a la lista existente
                        Orders.Clear()
                        Orders.AddRange(newOrders)
                    End If
                End If
            Catch ex As Exception
                DatabaseSql.LOG_RECORD_NORRELIX("Error fetching data: " & ex.Message, "NORRELIX_CMS", MethodBase.GetCurrentMethod().Name)
                Return Orders
            End Try
        End Using

        Return Orders ' Retornar la lista de órdenes
    End Function
    ''' <summary>
    ''' Works like FetchECOMNewOrders, but calls a fixed host with a different endpoint and no store
    ''' filter. Empty results and errors are reported with message boxes; an empty list is returned
    ''' in those cases.
    ''' </summary>
    Public Function FetchOrders() As List(Of NORRELIX_Order)
        Dim url As String = "https://backoffice.example/apps/norrelix/api/orders/Orders_GetStatusNew?access_token=" & Principal.CurrentUser.access_token

        Dim Orders As New List(Of NORRELIX_Order)

        Using webClient As New WebClient()
            Try
                Dim json As String = webClient.DownloadString(url)

                ' Configurar el serializador JSON para ignorar propiedades faltantes
                Dim settings As New JsonSerializerSettings()
                settings.MissingMemberHandling = MissingMemberHandling.Ignore

                If Not String.IsNullOrEmpty(json) Then
                    ' Deserializar el JSON en una lista de órdenes
                    Dim newOrders As List(Of NORRELIX_Order) = JsonConvert.DeserializeObject(Of List(Of NORRELIX_Order))(json, settings)

                    If newOrders IsNot Nothing AndAlso newOrders.Count > 0 Then
                        ' Agregar las nuevas órdenes a la lista existente
                        Orders.Clear()
                        Orders.AddRange(newOrders)
                    Else
                        MessageBox.Show("No orders found.")
                    End If
                Else
                    MessageBox.Show("Empty response received.")
                End If
            Catch ex As Exception
                MessageBox.Show("Error fetching data: " & ex.Message)
                Return Orders
            End Try
        End Using

        Return Orders ' Retornar la lista de órdenes
    End Function
    ''' <summary>
    ''' Orderids goes into the query string exactly as the caller formats it. Returns the response
    ''' body, or Nothing after a WebException, which is shown to the user; other exception types
    ''' propagate.
    ''' </summary>
    Public Function NORRELIX_AcknowledgeWebOrder(Orderids As String) As String
        Dim url As String = Principal.BackOfficeURL & "/apps/norrelix/api/orders/OrdersAcknowledge?access_token=" & Principal.CurrentUser.access_token & "&orders_ids=" & Orderids.ToString

        Dim response As String = Nothing

        Using webClient As New WebClient()
            Try
                response = webClient.DownloadString(url)

            Catch ex As WebException
                ' Manejar el error de la descarga HTTP
                ShowError("Failed to acknowledge order: " & ex.Message)
            End Try
        End Using
        Return response
    End Function


    ''' <summary>
    ''' Rebuilds Principal.NORRELIX_ContactsList from the contacts endpoint and refills the name and
    ''' phone autocomplete sources. The list is replaced before the request, so after a failure it
    ''' is empty. The autocomplete sources are cleared only once the JSON has parsed.
    ''' </summary>
    Public Sub LoadContactsFromCMS()
        ' Construir la URL de la API con el access_token del usuario actual
        Dim apiUrl As String = Principal.BackOfficeURL & "/apps/norrelix/api/contacts/getall?access_token=" & Principal.CurrentUser.access_token

        ' Realizar la solicitud GET a la API y obtener la respuesta como una cadena
        Dim responseJson As String = ""
        Principal.NORRELIX_ContactsList = New List(Of Principal.Contacts)
        Principal.NORRELIX_ContactsList.Clear()
        Try
            Using webClient As New WebClient()
                webClient.Headers(HttpRequestHeader.ContentType) = "application/json"
                responseJson = webClient.DownloadString(apiUrl)
            End Using

            ' Deserializar la respuesta JSON en una lista de objetos Contact
            Dim contactosArray As JArray = JArray.Parse(responseJson)
            Principal.ContactNames.AutoCompleteCustomSource.Clear()
            Principal.ContactPhones.AutoCompleteCustomSource.Clear()
            For Each contacto As JObject In contactosArray
                Dim _contact As Principal.Contacts
                ' A contact missing any of these fields gives Nothing, and ToString on it throws.
                ' The Catch then ends the loop, keeping the contacts already added.
                _contact.id = contacto("id").ToString()
                _contact.first_name = contacto("first_name").ToString()
                _contact.family_name = contacto("family_name").ToString()
                ' Strips parentheses and dashes but keeps spaces. For example, "(123) 456-7890"
                ' becomes "123 4567890".
                _contact.phone = contacto("phone").ToString().Replace("(", "").Replace(")", "").Replace("-", "")
                _contact.email = contacto("email").ToString()
                ' Both face counters start at zero for every loaded contact.
                _contact.sadfaces = 0
                _contact.happyfaces = 0
                Principal.NORRELIX_ContactsList.Add(_contact)

                Principal.ContactNames.AutoCompleteCustomSource.Add(_contact.first_name)

                Principal.ContactPhones.AutoCompleteCustomSource.Add(_contact.phone)
            Next

        Catch ex As Exception
            ' Mostrar un mensaje de error si ocurre alguna excepción
            MessageBox.Show("Error: " & ex.Message)
            DatabaseSql.LOG_RECORD_NORRELIX("CargarContactos -> " & ex.Message)

        End Try
    End Sub

    ' Función para crear un contacto en CMS
    Public Function CreateContactCMS(Name As String, familyname As String, phone As String) As String
        ' POSTs the new contact as JSON. Returns the server's newid when "return" is "OK", and
        ' "-1" otherwise; the -1 converts to a string through the return type. Only WebException
        ' is caught, so request-stream or JSON parse errors propagate to the caller.
        Dim apiUrl As String = Principal.BackOfficeURL & "/apps/norrelix/api/contacts/CreateContact?access_token=" & Principal.CurrentUser.access_token

        Dim result As String = ""

        ' JsonConvert.ToString quotes and escapes each value. For example, Name "Ann" yields
        ' {"name":"Ann", ...}, and any quote inside a value is escaped.
        Dim jsonBody As String = "{""name"":" & JsonConvert.ToString(Name) & ", ""familyname"":" & JsonConvert.ToString(familyname) & ", ""phone"":" & JsonConvert.ToString(phone) & "}"

        ' Crear la solicitud POST
        Dim request As WebRequest = WebRequest.Create(apiUrl)
        request.Method = "POST"
        request.ContentType = "application/json"


        Using streamWriter As New StreamWriter(request.GetRequestStream())
            streamWriter.Write(jsonBody)
        End Using

        ' Obtener la respuesta de la solicitud POST
        Try
            Dim response As JObject
            Using webResponse As WebResponse = request.GetResponse()
                Using streamReader As New StreamReader(webResponse.GetResponseStream())
                    result = streamReader.ReadToEnd()
                End Using
            End Using

            response = JObject.Parse(result)
            If response("return").ToString = "OK" Then
                Dim customerId As String = response("newid").ToString()
                Return customerId
            Else
                Return -1
            End If
        Catch ex As WebException
            result = "Error: " & ex.Message
            Return -1
        End Try

    End Function

    ' Function to fetch Ecom items from CMS based on dispatch dates
    Public Function FetchECOMNItems(DATE_FROM As String, DATE_TO As String) As List(Of NORRELIX_Order)
        ' Construct the URL with dynamic query parameters for dispatch dates
        Dim SearchText As String = "/orders/OrdersGetItems"


        ' Date bounds are appended unencoded after the store parameter, in whatever format the
        ' caller passes them.
        Dim url As String = Principal.BackOfficeURL & "/apps/norrelix/api/" & SearchText & "?access_token=" & Principal.CurrentUser.access_token & "&store_destination=" & Principal.My_WebStore

        Dim fullurl As String = "&date_from=" & DATE_FROM & "&date_to=" & DATE_TO

        url = url & fullurl

        Dim Items As New List(Of NORRELIX_Order)

        Using webClient As New WebClient()
            Try
                Dim json As String = webClient.DownloadString(url)

                ' Configurar el serializador JSON para ignorar propiedades faltantes
                Dim settings As New JsonSerializerSettings()
                settings.MissingMemberHandling = MissingMemberHandling.Ignore

                If Not String.IsNullOrEmpty(json) Then
                    ' Deserialize the JSON into a list of orders
                    Dim newItems As List(Of NORRELIX_Order) = JsonConvert.DeserializeObject(Of List(Of NORRELIX_Order))(json, settings)

                    If newItems IsNot Nothing AndAlso newItems.Count > 0 Then
                        ' Add the new orders to the existing list
                        Items.Clear()
                        Items.AddRange(newItems)
                    End If
                End If
            Catch ex As Exception
                ' As with FetchECOMNewOrders, errors are only logged, and the caller gets an empty
                ' list.
                DatabaseSql.LOG_RECORD_NORRELIX("Error fetching data: " & ex.Message, "NORRELIX_CMS", MethodBase.GetCurrentMethod().Name)
                Return Items
            End Try
        End Using

        Return Items ' Return the list of filtered orders
    End Function

    ''' <summary>
    ''' One combo component from an item's combo_details string. sku is an Integer here, while
    ''' OrderItem.sku is a String.
    ''' </summary>
    Public Class OrderItemDetail
        <JsonProperty("sku")>
        Public Property sku As Integer
        <JsonProperty("quantity")>
        Public Property quantity As Integer
        <JsonProperty("productname")>
        Public Property productname As String
    End Class
    ''' <summary>
    ''' One order line. quantity and price are strings that VB converts implicitly where they are
    ''' summed, parsed or formatted.
    ''' </summary>
    Public Class OrderItem
        <JsonProperty("id")>
        Public Property id As Integer
        <JsonProperty("name")>
        Public Property name As String
        <JsonProperty("quantity")>
        Public Property quantity As String
        <JsonProperty("sku")>
        Public Property sku As String
        <JsonProperty("variant_title")>
        Public Property variant_title As String
        <JsonProperty("product_id")>
        Public Property product_id As String
        <JsonProperty("price")>
        Public Property price As String
        <JsonProperty("image_src")>
        Public Property image_src As String
        <JsonProperty("dispatch_method")>
        Public Property dispatch_method As String
        <JsonProperty("dispatch_date")>
        Public Property dispatch_date As String
        <JsonProperty("dispatch_time")>
        Public Property dispatch_time As String
        <JsonProperty("store_destination")>
        Public Property store_destination As String
        <JsonProperty("source")>
        Public Property source As String
        <JsonProperty("status")>
        Public Property status As String
        ''' <summary>
        ''' A JSON array carried as a string, which WebOrderToHoldon and WebOrderToText each
        ''' deserialize into OrderItemDetail.
        ''' </summary>
        <JsonProperty("combo_details")>
        Public Property combo_details As String

    End Class
    ''' <summary>
    ''' Message record deserialized as part of an order; nothing in this module reads its fields.
    ''' </summary>
    Public Class OrderMessage
        <JsonProperty("id")>
        Public Property id As Integer
        <JsonProperty("name")>
        Public Property name As String
        <JsonProperty("phone")>
        Public Property phone As String
        <JsonProperty("lang")>
        Public Property lang As String
        <JsonProperty("orderid")>
        Public Property orderid As String
        <JsonProperty("userid")>
        Public Property userid As String
        <JsonProperty("body")>
        Public Property body As String
        <JsonProperty("status")>
        Public Property status As String
        <JsonProperty("api_result")>
        Public Property api_result As String
        <JsonProperty("type")>
        Public Property type As String
        <JsonProperty("sent_at")>
        Public Property sent_at As String
        <JsonProperty("created_at")>
        Public Property created_at As String
        <JsonProperty("updated_at")>
        Public Property updated_at As String
    End Class

    ''' <summary>
    ''' Call record deserialized as part of an order; nothing in this module reads its fields.
    ''' </summary>
    Public Class OrderCall
        <JsonProperty("id")>
        Public Property id As Integer
        <JsonProperty("name")>
        Public Property name As String
        <JsonProperty("phone")>
        Public Property phone As String
        <JsonProperty("call_date")>
        Public Property call_date As String
    End Class
End Module
