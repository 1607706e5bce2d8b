' Stand-in for the back office web API (the server behind Principal.BackOfficeURL, MY_CMS_URL and
' PhotoFilePathNorreLix), which can't be had here. It serves only what the program calls:
'
'   GET  /apps/norrelix/api/orders/OrdersGetNew?access_token=&store_destination=   orders with status "new"
'   GET  /apps/norrelix/api/orders/OrdersAcknowledge?access_token=&orders_ids=12,15,0
'        "new" -> "acknowledged"; replies {"return":"OK","OrdersAcknowledged":[ids changed]}
'   GET  /apps/norrelix/api//orders/OrdersGetItems?access_token=&store_destination=&date_from=&date_to=
'        orders (any status) whose dispatch_date lies in [date_from, date_to]
'   GET  /apps/norrelix/api/contacts/getall?access_token=      [{id, first_name, family_name, phone, email}]
'   POST /apps/norrelix/api/contacts/CreateContact?access_token=   {"name","familyname","phone"}
'        -> {"return":"OK","newid":N}, N = highest contact id + 1
'   GET  /apps/norrelix/api/clover                             {"elements":[payments],"href":"..."}
'   POST /apps/system/api/validate_password.php                form user_id, password
'        -> {"success":true,...} or {"success":false,...}, always HTTP 200
'   POST /apps/system/api/change_password.php                  form user_id, password (the new one)
'        stores the user's password; replies as validate_password.php, false for an unknown user
'   GET  /apps/websites/pg/websites_orders?status=new&store_destination=   HTML list of orders
'   GET  /apps/websites/pg/websites_order_items?orders_id=ID&access_token= HTML list of an order's items
'   GET  /photos/<file>                                        the file from the photos folder, or 404
' Repeated slashes in a path count as one, and paths are matched without regard to case. The API calls
' that carry an access_token must have one in the query (any value, even empty); it is not checked.
' An order with no or an empty store_destination is served to every store.
'
' Command line:  mono BackOffice.exe [port] [datafile.json] [photosFolder]
'   defaults: 8077, data.json in the current folder, "photos" beside the data file. The server listens
'   on http://127.0.0.1:<port>/ and runs until killed. A missing data file is created empty; a missing
'   photos folder is created with a small placeholder.png.
'
' Data file: one JSON object, read on every request and written back when a request changes it, so
' that a test or a person can edit it while the server runs. Other keys are kept as they are.
'   "users":    [{"id":1,"password":"1234"}]       the login check compares user_id and password
'   "contacts": [{"id":1,"first_name":"","family_name":"","phone":"","email":""}]
'   "orders":   [order, ...]                       see below
'   "payments": [payment, ...]                     Clover payments, served as "elements" as they are;
'               the program reads them typed: amount, tipAmount, taxAmount, cashbackAmount integers
'               (cents), createdTime, clientCreatedTime, modifiedTime longs, offline boolean, ids strings.
'
' Adding an order: append an object like this one to "orders" with a new id and "status":"new". The
' program dereferences every field shown without checks: strings for name, dispatch_method and
' customer_shipping_address; dispatch_date as yyyy-MM-dd; numeric strings for the totals, shipment_price
' and shipment_qty ("0" when there is no delivery); order_items an array whose items have variant_title
' (may be ""), quantity (numeric), sku (a sku of norrelix_products, or the line is skipped) and
' combo_details, a string holding a JSON array ("[]", or "[{\"sku\":1002,\"quantity\":1,\"productname\":\"Jus\"}]").
' When an item's dispatch_date or dispatch_time differs from the order's (a missing time counts as
' different), every item needs its own yyyy-MM-dd dispatch_date. The server prints a warning for an
' order it serves that misses one of these, and serves it all the same.
'   {"id":12, "order_number":"1012", "name":"#1012", "status":"new", "store_destination":"1",
'    "customer_first_name":"Ana", "customer_last_name":"Roy", "customer_phone":"514-555-0101",
'    "customer_email":"ana@example.com", "customer_shipping_address":"12 rue Principale Montreal",
'    "customer_comments":"", "dispatch_method":"pickup", "dispatch_date":"2025-06-20", "dispatch_time":"10:30",
'    "subtotal_price":"20.00", "total_tps":"1.00", "total_tvq":"2.00", "total_tip_received":"0.00",
'    "shipment_price":"0", "shipment_qty":"0", "total_price":"23.00", "email_body":"",
'    "order_items":[{"id":1, "name":"Croissant", "sku":"1001", "quantity":"2", "price":"10.00",
'       "variant_title":"", "combo_details":"[]", "dispatch_method":"pickup",
'       "dispatch_date":"2025-06-20", "dispatch_time":"10:30"}]}

Module Program
    Private DataFile As String
    Private PhotosFolder As String
    Private ReadOnly Utf8 As New UTF8Encoding(False)

    Function Main(args As String()) As Integer
        Dim port As Integer = 8077
        If args.Length > 0 AndAlso Not Integer.TryParse(args(0), port) Then
            Console.Error.WriteLine("usage: BackOffice.exe [port] [datafile.json] [photosFolder]")
            Return 2
        End If
        DataFile = Path.GetFullPath(If(args.Length > 1, args(1), "data.json"))
        PhotosFolder = Path.GetFullPath(If(args.Length > 2, args(2), Path.Combine(Path.GetDirectoryName(DataFile), "photos")))
        If Not File.Exists(DataFile) Then
            SaveData(New JObject(New JProperty("users", New JArray()), New JProperty("contacts", New JArray()),
                                 New JProperty("orders", New JArray()), New JProperty("payments", New JArray())))
        End If
        If Not Directory.Exists(PhotosFolder) Then MakePhotosFolder()

        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("Back office stand-in on http://127.0.0.1:" & port & "/  data: " & DataFile & "  photos: " & PhotosFolder)
        Do
            Dim ctx As HttpListenerContext = listener.GetContext()
            Dim status As Integer
            Try
                status = Handle(ctx)
            Catch ex As Exception
                Console.Error.WriteLine("error: " & ex.GetType().Name & ": " & ex.Message)
                status = 500
                Try
                    SendJson(ctx, 500, Problem(ex.Message))
                Catch
                End Try
            End Try
            Console.WriteLine(ctx.Request.HttpMethod & " " & ctx.Request.RawUrl & " -> " & status)
        Loop
    End Function

    ' Routes one request and returns the status sent.
    Private Function Handle(ctx As HttpListenerContext) As Integer
        Dim req = ctx.Request
        Dim rawPath = req.RawUrl.Split("?"c)(0)
        Do While rawPath.Contains("//")
            rawPath = rawPath.Replace("//", "/")
        Loop
        Dim route = rawPath.ToLowerInvariant()
        Dim q = req.QueryString

        If route.StartsWith("/photos/") Then Return SendPhoto(ctx, Uri.UnescapeDataString(rawPath.Substring(8)))

        Dim wantsPost = route = "/apps/norrelix/api/contacts/createcontact" OrElse route.StartsWith("/apps/system/api/")
        Dim needsToken = route.StartsWith("/apps/norrelix/api/orders/") OrElse route.StartsWith("/apps/norrelix/api/contacts/")
        Select Case route
            Case "/apps/norrelix/api/orders/ordersgetnew", "/apps/norrelix/api/orders/ordersacknowledge",
                 "/apps/norrelix/api/orders/ordersgetitems", "/apps/norrelix/api/contacts/getall",
                 "/apps/norrelix/api/contacts/createcontact", "/apps/norrelix/api/clover",
                 "/apps/system/api/validate_password.php", "/apps/system/api/change_password.php",
                 "/apps/websites/pg/websites_orders", "/apps/websites/pg/websites_order_items"
            Case Else
                Return SendJson(ctx, 404, Problem("no such endpoint: " & rawPath))
        End Select
        If req.HttpMethod <> If(wantsPost, "POST", "GET") Then Return SendJson(ctx, 405, Problem("use " & If(wantsPost, "POST", "GET")))
        If needsToken AndAlso Not q.AllKeys.Contains("access_token") Then Return SendJson(ctx, 401, Problem("access_token missing"))

        Dim data = LoadData()
        Dim orders = data("orders").OfType(Of JObject)()
        Select Case route
            Case "/apps/norrelix/api/orders/ordersgetnew"
                Dim found = orders.Where(Function(o) Field(o, "status") = "new" AndAlso ForStore(o, q("store_destination"))).ToList()
                For Each o In found
                    Dim problems = OrderProblems(o)
                    If problems.Count > 0 Then Console.Error.WriteLine("warning: order " & Field(o, "id") & " lacks or has a bad " & String.Join(", ", problems))
                Next
                Return SendJson(ctx, 200, New JArray(found))

            Case "/apps/norrelix/api/orders/ordersacknowledge"
                If q("orders_ids") Is Nothing Then Return SendJson(ctx, 400, Problem("orders_ids missing"))
                Dim ids = q("orders_ids").Split(","c).Select(Function(s) s.Trim()).ToList()
                Dim changed As New JArray()
                For Each o In orders
                    If Field(o, "status") = "new" AndAlso ids.Contains(Field(o, "id")) Then
                        o("status") = "acknowledged"
                        o("updated_at") = Date.Now.ToString("yyyy-MM-dd HH:mm:ss")
                        changed.Add(o("id"))
                    End If
                Next
                If changed.Count > 0 Then SaveData(data)
                Return SendJson(ctx, 200, New JObject(New JProperty("return", "OK"), New JProperty("OrdersAcknowledged", changed)))

            Case "/apps/norrelix/api/orders/ordersgetitems"
                Dim dateFrom = If(q("date_from"), ""), dateTo = If(q("date_to"), "")
                Return SendJson(ctx, 200, New JArray(orders.Where(Function(o) ForStore(o, q("store_destination")) AndAlso
                    (dateFrom = "" OrElse String.CompareOrdinal(Field(o, "dispatch_date"), dateFrom) >= 0) AndAlso
                    (dateTo = "" OrElse String.CompareOrdinal(Field(o, "dispatch_date"), dateTo) <= 0))))

            Case "/apps/norrelix/api/contacts/getall"
                Return SendJson(ctx, 200, New JArray(data("contacts").OfType(Of JObject)().Select(Function(c) New JObject(
                    {"id", "first_name", "family_name", "phone", "email"}.Select(Function(k) New JProperty(k, If(c(k), New JValue("")))).ToArray()))))

            Case "/apps/norrelix/api/contacts/createcontact"
                Dim body As JObject
                Try
                    body = JObject.Parse(ReadBody(req))
                Catch ex As Exception
                    Return SendJson(ctx, 400, Problem("body is not a JSON object: " & ex.Message))
                End Try
                Dim contacts = CType(data("contacts"), JArray)
                Dim lastId = contacts.OfType(Of JObject)().Select(Function(c) CInt(Val(Field(c, "id")))).DefaultIfEmpty(0).Max()
                contacts.Add(New JObject(New JProperty("id", lastId + 1), New JProperty("first_name", If(Field(body, "name"), "")),
                                         New JProperty("family_name", If(Field(body, "familyname"), "")),
                                         New JProperty("phone", If(Field(body, "phone"), "")), New JProperty("email", "")))
                SaveData(data)
                Return SendJson(ctx, 200, New JObject(New JProperty("return", "OK"), New JProperty("newid", lastId + 1)))

            Case "/apps/norrelix/api/clover"
                Return SendJson(ctx, 200, New JObject(New JProperty("elements", data("payments")),
                                                      New JProperty("href", "http://" & req.Url.Authority & rawPath)))

            Case "/apps/system/api/validate_password.php", "/apps/system/api/change_password.php"
                Dim form = ReadBody(req).Split("&"c).Select(Function(p) p.Split({"="c}, 2)).
                    GroupBy(Function(kv) WebUtility.UrlDecode(kv(0))).
                    ToDictionary(Function(g) g.Key, Function(g) If(g.First().Length > 1, WebUtility.UrlDecode(g.First()(1)), ""))
                Dim userId = If(form.ContainsKey("user_id"), form("user_id"), Nothing)
                Dim password = If(form.ContainsKey("password"), form("password"), Nothing)
                Dim changes = route = "/apps/system/api/change_password.php"
                Dim user = data("users").OfType(Of JObject)().FirstOrDefault(Function(u) Field(u, "id") = userId AndAlso (changes OrElse Field(u, "password") = password))
                Dim ok = userId IsNot Nothing AndAlso password IsNot Nothing AndAlso user IsNot Nothing
                If ok AndAlso changes Then
                    user("password") = password
                    SaveData(data)
                End If
                Return SendJson(ctx, 200, If(ok, New JObject(New JProperty("success", True), New JProperty("user_id", userId)),
                                             New JObject(New JProperty("success", False), New JProperty("message", "Invalid user id or password"))))

            Case "/apps/websites/pg/websites_orders"
                Dim wanted = If(q("status"), "new")
                Dim rows = orders.Where(Function(o) Field(o, "status") = wanted AndAlso ForStore(o, q("store_destination"))).
                    Select(Function(o) Row(Field(o, "id"), Field(o, "name"), Field(o, "customer_first_name") & " " & Field(o, "customer_last_name"),
                                           Field(o, "dispatch_method"), Field(o, "dispatch_date") & " " & Field(o, "dispatch_time"), Field(o, "total_price")))
                Return SendHtml(ctx, 200, "Orders (" & wanted & ")", Row("Id", "Order", "Customer", "Dispatch", "When", "Total") & String.Concat(rows))

            Case Else ' websites_order_items
                Dim order = orders.FirstOrDefault(Function(o) Field(o, "id") = q("orders_id"))
                If order Is Nothing Then Return SendHtml(ctx, 404, "Order " & q("orders_id") & " not found", "")
                Dim items = If(TryCast(order("order_items"), JArray), New JArray()).OfType(Of JObject)().
                    Select(Function(i) Row(Field(i, "quantity"), Field(i, "name"), Field(i, "sku"), Field(i, "variant_title"), Field(i, "price")))
                Return SendHtml(ctx, 200, "Order " & Field(order, "name"), Row("Qty", "Product", "SKU", "Option", "Price") & String.Concat(items))
        End Select
    End Function

    ' The value of a field as text (numbers included), or Nothing when it is missing or null.
    Private Function Field(o As JToken, key As String) As String
        Dim v = o(key)
        Return If(v Is Nothing OrElse v.Type = JTokenType.Null, Nothing, v.ToString())
    End Function

    Private Function ForStore(o As JObject, store As String) As Boolean
        Return String.IsNullOrEmpty(store) OrElse String.IsNullOrEmpty(Field(o, "store_destination")) OrElse Field(o, "store_destination") = store
    End Function

    ' What in the order would make the program's unchecked reads fail (see the header).
    Private Function OrderProblems(o As JObject) As List(Of String)
        Dim p As New List(Of String)
        Dim isNumber = Function(s As String) Decimal.TryParse(s, NumberStyles.Number, CultureInfo.InvariantCulture, Nothing)
        Dim isDay = Function(s As String) Date.TryParseExact(s, "yyyy-MM-dd", CultureInfo.InvariantCulture, DateTimeStyles.None, Nothing)
        Dim sameTime = Function(a As String, b As String)
                           Dim ta, tb As Date
                           Return Date.TryParse(a, ta) AndAlso Date.TryParse(b, tb) AndAlso ta.TimeOfDay = tb.TimeOfDay
                       End Function
        If Not Integer.TryParse(Field(o, "id"), Nothing) Then p.Add("id")
        p.AddRange({"name", "dispatch_method", "customer_shipping_address"}.Where(Function(k) Field(o, k) Is Nothing))
        If Not isDay(Field(o, "dispatch_date")) Then p.Add("dispatch_date")
        p.AddRange({"subtotal_price", "total_price", "total_tip_received", "total_tps", "total_tvq", "shipment_price", "shipment_qty"}.
                   Where(Function(k) Not isNumber(Field(o, k))))
        Dim items = TryCast(o("order_items"), JArray)
        If items Is Nothing Then p.Add("order_items") : Return p
        Dim differs = False
        For i = 0 To items.Count - 1
            Dim it = items(i), at = "order_items[" & i & "]."
            If Field(it, "variant_title") Is Nothing Then p.Add(at & "variant_title")
            If Field(it, "sku") Is Nothing Then p.Add(at & "sku")
            If Not isNumber(Field(it, "quantity")) Then p.Add(at & "quantity")
            Try
                If it("combo_details").Type <> JTokenType.String Then Throw New FormatException()
                For Each d In JArray.Parse(Field(it, "combo_details"))
                    If Not Integer.TryParse(Field(d, "sku"), Nothing) OrElse Not Integer.TryParse(Field(d, "quantity"), Nothing) Then Throw New FormatException()
                Next
            Catch
                p.Add(at & "combo_details")
            End Try
            If Field(it, "dispatch_date") <> Field(o, "dispatch_date") OrElse Not sameTime(Field(o, "dispatch_time"), Field(it, "dispatch_time")) Then differs = True
        Next
        If differs Then
            For i = 0 To items.Count - 1
                If Not isDay(Field(items(i), "dispatch_date")) Then p.Add("order_items[" & i & "].dispatch_date (the items' dates or times differ from the order's)")
            Next
        End If
        Return p
    End Function

    Private Function LoadData() As JObject
        Dim data = JObject.Parse(File.ReadAllText(DataFile, Utf8))
        For Each key In {"users", "contacts", "orders", "payments"}
            If TryCast(data(key), JArray) Is Nothing Then data(key) = New JArray()
        Next
        Return data
    End Function

    Private Sub SaveData(data As JObject)
        File.WriteAllText(DataFile, data.ToString(Formatting.Indented) & vbLf, Utf8)
    End Sub

    Private Function ReadBody(req As HttpListenerRequest) As String
        Using reader As New StreamReader(req.InputStream, Utf8)
            Return reader.ReadToEnd()
        End Using
    End Function

    Private Function Problem(message As String) As JObject
        Return New JObject(New JProperty("return", "ERROR"), New JProperty("message", message))
    End Function

    Private Function Row(ParamArray cells As String()) As String
        Return "<tr>" & String.Concat(cells.Select(Function(c) "<td>" & WebUtility.HtmlEncode(c) & "</td>")) & "</tr>" & vbLf
    End Function

    Private Function SendHtml(ctx As HttpListenerContext, status As Integer, title As String, tableRows As String) As Integer
        Dim t = WebUtility.HtmlEncode(title)
        Return Send(ctx, status, "text/html; charset=utf-8", Utf8.GetBytes("<!DOCTYPE html>" & vbLf & "<html><head><meta charset=""utf-8""><title>" & t &
            "</title></head><body><h1>" & t & "</h1>" & vbLf & "<table border=""1"">" & vbLf & tableRows & "</table></body></html>" & vbLf))
    End Function

    Private Function SendJson(ctx As HttpListenerContext, status As Integer, body As JToken) As Integer
        Return Send(ctx, status, "application/json; charset=utf-8", Utf8.GetBytes(body.ToString(Formatting.None)))
    End Function

    Private Function SendPhoto(ctx As HttpListenerContext, name As String) As Integer
        Dim found As String = Nothing
        If name <> "" AndAlso name.IndexOfAny({"/"c, "\"c}) < 0 AndAlso name <> ".." AndAlso Directory.Exists(PhotosFolder) Then
            found = Directory.GetFiles(PhotosFolder).FirstOrDefault(Function(f) Path.GetFileName(f) = name)
            If found Is Nothing Then found = Directory.GetFiles(PhotosFolder).FirstOrDefault(Function(f) String.Equals(Path.GetFileName(f), name, StringComparison.OrdinalIgnoreCase))
        End If
        If found Is Nothing Then Return Send(ctx, 404, "text/plain; charset=utf-8", Utf8.GetBytes("no such photo: " & name))
        Dim types As New Dictionary(Of String, String) From {{".png", "image/png"}, {".jpg", "image/jpeg"}, {".jpeg", "image/jpeg"}, {".gif", "image/gif"}, {".bmp", "image/bmp"}}
        Dim ext = Path.GetExtension(found).ToLowerInvariant()
        Return Send(ctx, 200, If(types.ContainsKey(ext), types(ext), "application/octet-stream"), File.ReadAllBytes(found))
    End Function

    Private Function Send(ctx As HttpListenerContext, status As Integer, contentType As String, bytes As Byte()) As Integer
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = contentType
        ctx.Response.ContentLength64 = bytes.Length
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.OutputStream.Close()
        Return status
    End Function

    ' A first start without a photos folder makes one holding a small grey placeholder.png.
    Private Sub MakePhotosFolder()
        Directory.CreateDirectory(PhotosFolder)
        Try
            Using bmp As New System.Drawing.Bitmap(16, 16), g = System.Drawing.Graphics.FromImage(bmp)
                g.Clear(System.Drawing.Color.LightGray)
                bmp.Save(Path.Combine(PhotosFolder, "placeholder.png"), System.Drawing.Imaging.ImageFormat.Png)
            End Using
        Catch ex As Exception
            Console.Error.WriteLine("could not draw placeholder.png: " & ex.Message)
        End Try
    End Sub
End Module
