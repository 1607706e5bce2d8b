' Fetches new web orders when the form loads, shows them as one receipt text and, while any exist,
' repeats a sound and opens the CMS page of new orders in an embedded browser. The order list and
' TextToPrint are both filled once in Load and then shared by the acknowledge, print and
' double-click handlers, so all of them act on the orders present when the form opened.
' Acknowledging puts each order on hold, sends all their ids to the CMS, and silences the sound
' only when the JSON reply reports "OK".
Imports Microsoft.Web.WebView2.Core
Imports Newtonsoft.Json.Linq

Public Class DiaOrdersAcknowledge
    Public HTML As String
    Public TextToPrint As String
    ''' <summary>
    ''' Kept in the same order as the receipt text, which the double-click handler relies on to map
    ''' text back to an order.
    ''' </summary>
    Dim NORRELIX_OrdersList As New List(Of NORRELIX_CMS.NORRELIX_Order)

    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs)
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub On_Load(sender As Object, e As EventArgs) Handles Me.Load
        NORRELIX_OrdersList = NORRELIX_CMS.FetchECOMNewOrders()

        ' Add text for each new order
        For Each NORRELIX_neworder As NORRELIX_CMS.NORRELIX_Order In NORRELIX_OrdersList
            TextToPrint &= NORRELIX_CMS.WebOrderToText(NORRELIX_neworder)
            ' The double-click handler splits on this same separator, so the two must stay
            ' identical.
            TextToPrint &= LPAD2("=", 36, "=") & vbCrLf
            TextToPrint &= vbCrLf & vbCrLf & vbCrLf
        Next
        FormatAndDisplayReceipt(TextToPrint, RichTextBox1, False)
        ' With no new orders the text stays empty, so the box, the sound timer and the web view
        ' all stay off.
        If TextToPrint <> "" Then
            RichTextBox1.Visible = True
            TimerSoundREpetition.Enabled = True
            LoadWebView()
        End If

    End Sub

    Private Sub Acknowledge()
        Dim OrderNumbers As String
        For Each NORRELIX_neworder As NORRELIX_CMS.NORRELIX_Order In NORRELIX_OrdersList
            OrderNumbers &= NORRELIX_neworder.id.ToString & ","
            ' Holds are applied before the server call, whatever it replies.
            NORRELIX_CMS.WebOrderToHoldon(NORRELIX_neworder)
        Next
        ' Closes the trailing comma: ids 12 and 15 give "12,15,0", and no orders give just "0".
        OrderNumbers &= "0"

        Dim jsonResponse As String = NORRELIX_CMS.NORRELIX_AcknowledgeWebOrder(OrderNumbers)

        ' Check the response
        ' Optionally deserialize with Newtonsoft.Json or a similar library
        ' Check if the response contains "OK"
        Try
            Dim jsonObject As JObject = JObject.Parse(jsonResponse)

            ' Check the 'return' value
            If jsonObject("return").ToString() = "OK" Then
                ' Get the acknowledged orders array
                Dim ordersAcknowledged As JArray = jsonObject("OrdersAcknowledged")

                ' Join all acknowledged orders into a single string
                Dim acknowledgedString As String = String.Join(", ", ordersAcknowledged)

                ' Display or process the string as needed
                If acknowledgedString <> "" Then
                    ShowMensaje(DataBase.GetLabel("TheOrderswereAcknoledged", {acknowledgedString}))
                End If
                ' Only an "OK" reply stops the sound; a failed or unreadable reply leaves it
                ' repeating.
                TimerSoundREpetition.Enabled = False
            Else
                ShowError("Failed to acknowledge orders.")
            End If
        Catch ex As Exception
            ' Also reached when the reply is not valid JSON.
            ShowError("Error processing response: " & ex.Message)
        End Try
    End Sub

    Private Sub ButtonX5_Click(sender As Object, e As EventArgs) Handles ButtonX5.Click
        Acknowledge()
    End Sub

    ''' <summary>
    ''' A double click on an order's text opens its details: the orders are listed in turn, each
    ''' closed by its line of "=".
    ''' </summary>
    Private Sub RichTextBox1_DoubleClick(sender As Object, e As EventArgs) Handles RichTextBox1.DoubleClick
        ' Counts the separators before the caret: with the caret inside the second order, Split
        ' gives two parts, so UBound is 1, the second order's index.
        Dim indice As Integer = UBound(Split(RichTextBox1.Text.Substring(0, RichTextBox1.SelectionStart), LPAD2("=", 36, "=")))
        ' A caret after the last separator gives the list count and is ignored.
        If indice >= NORRELIX_OrdersList.Count Then Exit Sub
        Dim detalle As New DiaOrderDetails With {.Order = NORRELIX_OrdersList(indice)}
        detalle.ShowDialog()
        detalle.Dispose()
    End Sub

    Private Sub PanelEx1_Click(sender As Object, e As EventArgs) Handles PanelEx1.Click

    End Sub

    Private Sub ButtonX6_Click(sender As Object, e As EventArgs) Handles ButtonX6.Click
        ControllerEpson.TEXT = TextToPrint
        ControllerEpson.Print_TYPEReport = "DOC"
        ControllerEpson.cmdPrint_Click()
        RichTextBox1.Visible = False
    End Sub

    Private Sub TimerSoundREpetition_Tick(sender As Object, e As EventArgs) Handles TimerSoundREpetition.Tick
        ' Runs on every tick until an acknowledged "OK" disables the timer.
        NORRELIX_CMS.NORRELIX_SOUND_NEW_ECOM()
    End Sub

    Private Async Sub LoadWebView()
        Dim WebView2 = New Microsoft.Web.WebView2.WinForms.WebView2
        WebView2.Dock = DockStyle.Fill
        WebView2.BringToFront()
        Panel2.Controls.Add(WebView2)
        ' CoreWebView2 is Nothing until this completes, so the await must come before it is used.
        Await WebView2.EnsureCoreWebView2Async(Nothing, Nothing)
        WebView2.CoreWebView2.NavigateToString("")
        Dim activeDate As String = Date.Now.ToString("yyyy-MM-dd")
        WebView2.Source = New Uri(Principal.MY_CMS_URL & "/apps/websites/pg/websites_orders?hidemenu=1&status=new&store_destination=" & Principal.My_WebStore)
    End Sub

End Class
