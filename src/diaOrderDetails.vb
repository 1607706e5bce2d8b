''' <summary>
''' Shows one web order in a dialog. On_Load uses the Order the caller set, or, when none is set,
''' walks FetchECOMNewOrders and refills the labels, email, items page and receipt for each order,
''' so the labels end on the last one. FillFields must run before LoadEmail because it fills HTML,
''' which LoadEmail reads. Both loaders are Async Sub, so they add their WebView2 and finish after
''' On_Load returns. ButtonX5 acknowledges and ButtonX6 prints the current order, and both do
''' nothing while Order is Nothing.
''' </summary>
Public Class DiaOrderDetails
    Public HTML As String
    Public Order As Object

    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs)
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub On_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Order Is Nothing Then
            ' If the fetched list is empty, Order stays Nothing.
            Dim NORRELIX_ORDERS As New List(Of NORRELIX_CMS.NORRELIX_Order)
            NORRELIX_ORDERS = NORRELIX_CMS.FetchECOMNewOrders()
            For Each xOrder In NORRELIX_ORDERS
                Order = xOrder
                FillFields()
                LoadEmail()
                Loaddetails()
                NORRELIX_Module.FormatAndDisplayReceipt(NORRELIX_CMS.WebOrderToText(Order), Me.RichTextBox1, False)
            Next
        Else
            FillFields()
            LoadEmail()
            Loaddetails()
            NORRELIX_Module.FormatAndDisplayReceipt(NORRELIX_CMS.WebOrderToText(Order), Me.RichTextBox1, False)
        End If
    End Sub

    Private Sub FillFields()
        ' Order is typed Object, so these members are resolved late, at run time.
        HTML = Order.email_body
        Lcontact.Text = Order.customer_first_name & " " & Order.customer_last_name
        lphone.Text = Order.customer_phone
        laddress.Text = Order.customer_shipping_address
        LOrderno.Text = Order.name
        ldispatchmethod.Text = Order.dispatch_method.ToUpper()
        LdeliveryDAte.Text = Order.dispatch_date
        ldeliverytime.Text = Order.dispatch_time
    End Sub

    Private Sub ButtonX5_Click(sender As Object, e As EventArgs) Handles ButtonX5.Click
        If Order Is Nothing Then Exit Sub
        NORRELIX_CMS.NORRELIX_AcknowledgeWebOrder(Order.id)
    End Sub

    Private Sub ButtonX6_Click(sender As Object, e As EventArgs) Handles ButtonX6.Click
        If Order Is Nothing Then Exit Sub
        Dim wP As String
        wP &= NORRELIX_CMS.WebOrderToText(Order)
        wP &= Codigos.LPAD2("=", 36, "=") & vbCrLf
        wP &= vbCrLf & vbCrLf & vbCrLf
        ' The text and the report type are set on ControllerEpson before its print routine is
        ' called.
        ControllerEpson.TEXT = wP
        ControllerEpson.Print_TYPEReport = "DOC"
        ControllerEpson.cmdPrint_Click()
    End Sub


    Private Async Sub Loaddetails()
        Dim wv As New Microsoft.Web.WebView2.WinForms.WebView2
        wv.Dock = DockStyle.Fill
        wv.BringToFront()
        Panel2.Controls.Add(wv)
        Await wv.EnsureCoreWebView2Async(Nothing, Nothing)
        wv.CoreWebView2.NavigateToString("")
        Dim extractstart As String = DateTime.Now.ToString("yyyy-MM-dd")
        ' The order id and the current user's access token are passed as query parameters of the
        ' CMS items page.
        wv.Source = New Uri(Principal.MY_CMS_URL & "/apps/websites/pg/websites_order_items?hidemenu=1&lang=fr&orders_id=" & Order.id & "&access_token=" & Principal.CurrentUser.access_token)
    End Sub

    Private Async Sub LoadEmail()
        Dim wv As New Microsoft.Web.WebView2.WinForms.WebView2
        wv.Dock = DockStyle.Fill
        wv.BringToFront()
        Panel3.Controls.Add(wv)
        Await wv.EnsureCoreWebView2Async(Nothing, Nothing)
        wv.CoreWebView2.NavigateToString("")
        ' An empty email body leaves the view on the empty page loaded just above.
        If HTML = "" Then Exit Sub
        wv.CoreWebView2.NavigateToString(HTML)
    End Sub


End Class
