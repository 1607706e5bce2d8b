' Fetches payment records as JSON from a back-office endpoint, maps them onto the nested Payment
' classes and stores the payment text against a purchase row in MySQL. GetPaymentsViaAPI keeps the
' raw response in Principal.NORRELIX_PAYMENT_INFO. SaveCloverPaymentInfo writes that text,
' together with whatever Principal.NORRELIX_PAYMENT_INFO_ID holds at that moment, into
' POS_PURCHASES. It then clears both fields, so a fetch has to come before each save.
' CheckIFPaymentInfoIsUsed reports whether any purchase already carries a given payment ID.
Imports System.IO
Imports System.Net
Imports Newtonsoft.Json

Module Clover
    ''' <summary>
    ''' Json.NET matches JSON keys to property names without regard to case by default, so lowercase
    ''' keys such as "elements" or "href" still bind here.
    ''' </summary>
    Public Class PaymentResponse
        Public Property Elements As List(Of PaymentElement)
        Public Property Href As String
    End Class

    Public Class PaymentElement
        Public Property Id As String
        Public Property Order As PaymentOrder
        Public Property Device As PaymentDevice
        Public Property Tender As PaymentTender
        Public Property Amount As Integer
        Public Property TipAmount As Integer
        Public Property TaxAmount As Integer
        Public Property CashbackAmount As Integer
        Public Property Employee As PaymentEmployee
        Public Property CreatedTime As Long
        Public Property ClientCreatedTime As Long
        Public Property ModifiedTime As Long
        Public Property Offline As Boolean
        Public Property Result As String
        ''' <summary>
        ''' The lowercase property name binds the same way as the others under Json.NET's
        ''' case-insensitive matching.
        ''' </summary>
        Public Property cardTransaction As PaymentCardTransaction
    End Class

    Public Class PaymentOrder
        Public Property Id As String
    End Class


    Public Class PaymentDevice
        Public Property Id As String
    End Class
    Public Class PaymentTender
        Public Property Href As String
        Public Property Id As String
        Public Property Editable As Boolean
        Public Property LabelKey As String
        Public Property Label As String
        Public Property OpensCashDrawer As Boolean
        Public Property Enabled As Boolean
        Public Property Visible As Boolean
    End Class
    Public Class PaymentEmployee
        Public Property Id As String
    End Class

    Public Class PaymentCardTransaction
        Public Property PaymentRef As PaymentRef
        Public Property CardType As String
        Public Property EntryType As String
        Public Property First6 As String
        Public Property Last4 As String
        Public Property Type As String
        Public Property AuthCode As String
        Public Property ReferenceId As String
        Public Property TransactionNo As String
        Public Property State As String
        Public Property Extra As PaymentExtra
        Public Property CardholderName As String
        Public Property Currency As String
        Public Property Captured As Boolean
        Public Property DebitRefund As PaymentDebitRefund
    End Class

    Public Class PaymentRef
        Public Property Id As String
    End Class

    Public Class PaymentExtra
        Public Property Common As String
        Public Property Func As String
        Public Property AuthorizingNetworkName As String
        Public Property AthNtwkId As String
        Public Property Exp As String
        Public Property CvmResult As String
        Public Property ApplicationIdentifier As String
        Public Property Card As String
        Public Property Tkntype As String
        Public Property ApprovalCode As String
        Public Property MacKsn As String
        Public Property ApplicationLabel As String
        Public Property CanNetRespCode As String
        Public Property Mac As String
    End Class

    Public Class PaymentDebitRefund
        Public Property DebitTransactionRouteInd As String
        Public Property IsDebitTransactionRefundable As Boolean
    End Class
    Public Function GetPaymentsViaAPI() As PaymentResponse
        ' The URL is joined by plain concatenation, so a base URL that ends in "/" gives a doubled
        ' slash before "apps".
        Dim url As String = Principal.BackOfficeURL + "/apps/norrelix/api/clover"
        Try
            Dim request As HttpWebRequest = CType(WebRequest.Create(url), HttpWebRequest)
            request.Method = "GET"
            request.ContentType = "application/json"

            ' GetResponse throws a WebException for non-success HTTP statuses, so those go to the
            ' Catch below rather than being parsed.
            Dim response As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
            Using reader As New StreamReader(response.GetResponseStream())
                Dim responseData As String = reader.ReadToEnd()

                ' The raw text is stored before deserializing. If the JSON fails to parse, the
                ' text stays in Principal while the method returns Nothing.
                Principal.NORRELIX_PAYMENT_INFO = responseData
                Return JsonConvert.DeserializeObject(Of PaymentResponse)(responseData)

            End Using
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)

        End Try
        ' This is reached only after an exception has been shown, so callers must handle Nothing.
        Return Nothing
    End Function
    Sub SaveCloverPaymentInfo(GetLastOrderNo As Integer)
        Dim Query As String = Nothing


        ' The row is matched on both cashier and purchase. If neither matches, the update touches
        ' zero rows and raises no error.
        Query = "  UPDATE 
                       POS_PURCHASES 
                   SET NORRELIX_PAYMENT_INFO =@P_NORRELIX_PAYMENT_INFO ,
                       NORRELIX_PAYMENT_INFO_ID =@P_NORRELIX_PAYMENT_INFO_ID
                 WHERE IDCASHIER=@P_IDCASHIER
                   AND IDPURCHASE =@P_IDPURCHASE
"


        Dim conSQL As New MySql.Data.MySqlClient.MySqlConnection
        conSQL.ConnectionString = Principal.Coneccion
        Dim commandSQL As New MySql.Data.MySqlClient.MySqlCommand
        Try
            conSQL.Open()
            commandSQL = New MySql.Data.MySqlClient.MySqlCommand(Query, conSQL)
            commandSQL.Parameters.AddWithValue("@P_NORRELIX_PAYMENT_INFO", Principal.NORRELIX_PAYMENT_INFO)
            commandSQL.Parameters.AddWithValue("@P_NORRELIX_PAYMENT_INFO_ID", Principal.NORRELIX_PAYMENT_INFO_ID)
            commandSQL.Parameters.AddWithValue("@P_IDCASHIER", Principal.IdCashier.ToString())
            ' The IDs are sent as strings, and MySQL converts them when comparing against the
            ' column types.
            commandSQL.Parameters.AddWithValue("@P_IDPURCHASE", GetLastOrderNo.ToString())
            commandSQL.ExecuteNonQuery()

        Catch ex As Exception
            LOG_RECORD_NORRELIX("ERROR " & Query + "-> " + ex.Message, "", "")
            ShowError("Error: " & ex.Message)

        End Try
        ' The close and dispose run after the Try whether or not the update failed, because the
        ' Catch does not rethrow.
        conSQL.Close()
        conSQL.Dispose()
        ' Both fields are cleared even after a failed update. Calling the method again without a
        ' new fetch writes empty strings.
        Principal.NORRELIX_PAYMENT_INFO = ""
        Principal.NORRELIX_PAYMENT_INFO_ID = ""
    End Sub

    Function CheckIFPaymentInfoIsUsed(P_paymentIntoID As String) As Boolean
        Dim valor As Double = 0

        ' A Nothing ID is treated as an empty string, and EscapeString escapes quotes before the
        ' value is spliced into the SQL text.
        Dim safeId As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(P_paymentIntoID, ""))
        Dim ODBC As String = " SELECT COUNT(1) FROM pos_purchases WHERE NORRELIX_PAYMENT_INFO_ID='" + safeId + "'"
        valor = DatabaseSql.ExecuteFunctionDouble(ODBC)

        ' Any count of one or more means the ID is used. For example, two purchases sharing an ID
        ' give 2, which returns True.
        If valor > 0 Then
            Return True
        End If

        Return False
    End Function

End Module
