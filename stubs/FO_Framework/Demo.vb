' Stand-in for FO_Framework.Demo, the tax authority's WEB-SRM client (sales recording), which can't be had here.
' Written from its callers (src/RevenueQuebec.vb, src/DiaCertificateWizzard.vb) and what they read back, with the
' authority's server replaced by the small local logic in WebSrmStandIn.vb. It opens no network connection and no
' window, and never throws: every failure and every refusal becomes a row in pos_websrm_error_log.
' This file: the four constructors (told apart by argument count), the parameters and the shared helpers.
' DemoTransactions.vb: the sends and the user report. DemoCertificates.vb: certificates and WEB-SRM users.
Imports System.Collections
Imports System.Globalization
Imports MySql.Data.MySqlClient

Namespace FO_Framework

    Partial Public Class Demo

        Private ReadOnly _billNumber As String = ""
        Private ReadOnly _qrPath As String = ""
        Private ReadOnly _billItems As List(Of Object)
        Private ReadOnly _idCashier As Integer
        Private ReadOnly _connectionString As String = ""
        Private ReadOnly _parameters As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly _orderNumber As Integer
        Private ReadOnly _namesdemo As String = ""
        Private ReadOnly _report As Object
        Private ReadOnly _revenueUserId As String = ""
        Private ReadOnly _userName As String = ""
        Private ReadOnly _gst As String = ""
        Private ReadOnly _qst As String = ""
        Private _mandataryId As String = ""
        ' Last signature of the chain as this object knows it; it advances with every accepted transaction.
        Private _chainSignature As String

        ''' <summary>Sends (RevenueQuebec.vb:398, :541). billItems may be Nothing (pending batch only).</summary>
        Public Sub New(billNumber As String, qrPath As String, billItems As List(Of Object), idCashier As Integer,
                       connectionString As String, reqParams As List(Of Object), orderNumber As Integer,
                       namesdemo As String, datLotPreced As String)
            Try
                _billNumber = Text(billNumber)
                _qrPath = Text(qrPath)
                _billItems = billItems
                _idCashier = idCashier
                _connectionString = Text(connectionString)
                _orderNumber = orderNumber
                _namesdemo = Text(namesdemo)
                _chainSignature = datLotPreced
                LoadParameters(reqParams)
            Catch ex As Exception
                Trace("constructor (sends): " & ex.Message)
            End Try
        End Sub

        ''' <summary>User report (RevenueQuebec.vb:483). report is a row of pos_user_reports, or Nothing.</summary>
        Public Sub New(idCashier As Integer, qrPath As String, reqParams As List(Of Object), report As Object,
                       connectionString As String)
            Try
                _idCashier = idCashier
                _qrPath = Text(qrPath)
                _report = report
                _connectionString = Text(connectionString)
                LoadParameters(reqParams)
            Catch ex As Exception
                Trace("constructor (report): " & ex.Message)
            End Try
        End Sub

        ''' <summary>Certificate operations (DiaCertificateWizzard.vb:124, 194, 489).</summary>
        Public Sub New(idCashier As String, reqParams As List(Of Object), connectionString As String)
            Try
                Integer.TryParse(Text(idCashier).Trim(), _idCashier)
                _connectionString = Text(connectionString)
                LoadParameters(reqParams)
            Catch ex As Exception
                Trace("constructor (certificates): " & ex.Message)
            End Try
        End Sub

        ''' <summary>WEB-SRM users (DiaCertificateWizzard.vb:359, 446). revenueUserId is norrelix_users.id.</summary>
        Public Sub New(idCashier As Integer, revenueUserId As String, userName As String, gst As String, qst As String,
                       connectionString As String, reqParams As List(Of Object))
            Try
                _idCashier = idCashier
                _revenueUserId = Text(revenueUserId).Trim()
                _userName = Text(userName).Trim()
                _gst = Text(gst).Trim()
                _qst = Text(qst).Trim()
                _connectionString = Text(connectionString)
                LoadParameters(reqParams)
            Catch ex As Exception
                Trace("constructor (users): " & ex.Message)
            End Try
        End Sub

        ''' <summary>The mandatary's identification number, needed before DemoGetCertificates and ReplaceCertificateNORRELIX.</summary>
        Public Sub SetMandataryID(id As String)
            Try
                _mandataryId = Text(id).Trim()
            Catch ex As Exception
                Trace("SetMandataryID: " & ex.Message)
            End Try
        End Sub

#Region "Helpers"

        ' reqParams is a List(Of Object) whose first dictionary holds the identifiers (external.md §1.2).
        Private Sub LoadParameters(reqParams As List(Of Object))
            If reqParams Is Nothing Then Exit Sub
            For Each item As Object In reqParams
                Dim map = TryCast(item, IDictionary)
                If map Is Nothing Then Continue For
                For Each key As Object In map.Keys
                    If key IsNot Nothing Then _parameters(key.ToString()) = map(key)
                Next
                Exit For
            Next
        End Sub

        Private Function Param(key As String) As String
            Dim value As Object = Nothing
            If _parameters.TryGetValue(key, value) Then Return Text(value).Trim()
            Return ""
        End Function

        ' Text of a value that may be Nothing or DBNull.
        Friend Shared Function Text(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If TypeOf value Is IFormattable Then Return DirectCast(value, IFormattable).ToString(Nothing, CultureInfo.InvariantCulture)
            Return value.ToString()
        End Function

        ' Value of a key in a row dictionary (Dictionary(Of String, Object) from DataBase.GetObjectsFromQuery), or Nothing.
        Friend Shared Function Field(row As Object, key As String) As Object
            Dim map = TryCast(row, IDictionary)
            If map Is Nothing Then Return Nothing
            If map.Contains(key) Then Return map(key)
            For Each k As Object In map.Keys
                If k IsNot Nothing AndAlso String.Equals(k.ToString(), key, StringComparison.OrdinalIgnoreCase) Then Return map(k)
            Next
            Return Nothing
        End Function

        Private Function OpenConnection() As MySqlConnection
            Dim connection As New MySqlConnection(_connectionString)
            connection.Open()
            Return connection
        End Function

        Private Shared Function Command(sql As String, connection As MySqlConnection, transaction As MySqlTransaction,
                                        ParamArray nameValues As Object()) As MySqlCommand
            Dim cmd As New MySqlCommand(sql, connection, transaction)
            For i As Integer = 0 To nameValues.Length - 2 Step 2
                Dim value As Object = nameValues(i + 1)
                cmd.Parameters.AddWithValue(CStr(nameValues(i)), If(value, DBNull.Value))
            Next
            Return cmd
        End Function

        ' Refusal or failure: one unacknowledged row in pos_websrm_error_log (read by DataBase.GetWebSRMErrors and
        ' DiaPopUp; each "Id : " starts a new line there). If even that fails, the console gets it.
        Private Sub LogError(message As String, returnCode As String)
            Trace("[" & returnCode & "] " & message)
            Try
                Dim createdBy As String = Param("CurrentUserFullName")
                If createdBy = "" Then createdBy = "WEB-SRM"
                Using connection = OpenConnection()
                    Using cmd = Command("INSERT INTO pos_websrm_error_log
                                                (message, acknowledged, return_code, needs_resend, users_id,
                                                 created_at, created_by, cash_Registers_id)
                                         VALUES (@message, 'No', @return_code, 'Yes', @users_id, NOW(), @created_by, @cash_registers_id)",
                                        connection, Nothing,
                                        "@message", message, "@return_code", returnCode, "@users_id", Param("CurrentUserID"),
                                        "@created_by", createdBy, "@cash_registers_id", _idCashier)
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
            Catch ex As Exception
                Trace("pos_websrm_error_log could not be written: " & ex.Message)
            End Try
        End Sub

        Private Shared Sub Trace(message As String)
            Try
                Console.Error.WriteLine("FO_Framework.Demo (stand-in): " & message)
            Catch
            End Try
        End Sub

        ' norrelix_cash_registers row of this till, created with empty attributes when missing.
        Private Sub EnsureCashRegister(connection As MySqlConnection, transaction As MySqlTransaction)
            Using cmd = Command("SELECT COUNT(*) FROM norrelix_cash_registers WHERE id = @id", connection, transaction, "@id", _idCashier)
                If Convert.ToInt64(cmd.ExecuteScalar()) > 0 Then Exit Sub
            End Using
            Using cmd = Command("INSERT INTO norrelix_cash_registers (id, attributes) VALUES (@id, '{}')", connection, transaction, "@id", _idCashier)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        ' Sets one or more keys of norrelix_cash_registers.attributes (pairs of JSON path and value).
        Private Sub SetCashRegisterAttributes(connection As MySqlConnection, transaction As MySqlTransaction,
                                              ParamArray pathValues As String())
            EnsureCashRegister(connection, transaction)
            Dim sets As New List(Of String)
            Dim args As New List(Of Object) From {"@id", _idCashier}
            For i As Integer = 0 To pathValues.Length - 2 Step 2
                sets.Add("'" & pathValues(i) & "', @v" & i.ToString(CultureInfo.InvariantCulture))
                args.Add("@v" & i.ToString(CultureInfo.InvariantCulture))
                args.Add(pathValues(i + 1))
            Next
            Dim sql As String = "UPDATE norrelix_cash_registers
                                    SET attributes = JSON_SET(COALESCE(NULLIF(attributes, ''), '{}'), " & String.Join(", ", sets) & ")
                                  WHERE id = @id"
            Using cmd = Command(sql, connection, transaction, args.ToArray())
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Private Shared Sub Rollback(transaction As MySqlTransaction)
            Try
                If transaction IsNot Nothing AndAlso transaction.Connection IsNot Nothing Then transaction.Rollback()
            Catch
            End Try
        End Sub

        ' Identifiers without which the server refuses any request for this till. withCertificates: the till must
        ' be enrolled (both certificate serials known). Returns the refusal text, or "" when accepted.
        Private Function MissingIdentifiers(withCertificates As Boolean) As String
            Dim missing As New List(Of String)
            If _connectionString = "" Then missing.Add("connection string")
            If Param("idapprl") = "" Then missing.Add("idapprl")
            If withCertificates Then
                If Param("CertificateSerialNumberNORRELIX") = "" Then missing.Add("CertificateSerialNumberNORRELIX")
                If Param("CertificateSerialNumberWebSRM") = "" Then missing.Add("CertificateSerialNumberWebSRM")
            End If
            If missing.Count = 0 Then Return ""
            Return "missing " & String.Join(", ", missing)
        End Function

#End Region

    End Class

End Namespace
