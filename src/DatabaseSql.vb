' Gives the point-of-sale app its MySQL data access. Three executors open a fresh connection from
' Principal.Coneccion for each call, run SQL text, and return a number (ExecuteFunctionDouble),
' text (ExecuteFunctionString) or nothing (ExecuteProcedure, ExecuteInserts). Most other members
' build one SQL string, escaping text through SqlText and concatenating numbers unquoted, and pass
' it to an executor. Errors become 0, Nothing or -1 instead of exceptions, usually with a message
' box and a log row. Log rows go through ExecuteProcedureCmd, whose per-thread flag stops a
' failing log write from recursing. User lookups fill Principal.CurrentUser and
' CurrentRevenueUser, and the back office checks passwords over HTTP.
Imports System.Net
Imports MySql.Data
Imports MySql.Data.MySqlClient

Module DatabaseSql
    ''' <summary>
    ''' Per-thread re-entry flag for ExecuteProcedureCmd's error logging. Logging a failure runs
    ''' another command through ExecuteProcedureCmd. If that command also fails, the flag is already
    ''' True on this thread, so no further log call is made and the chain stops after one nested
    ''' attempt. ThreadStatic gives each thread its own False start, so one thread's logging never
    ''' suppresses another's.
    ''' </summary>
    <ThreadStatic> Private _logEnCurso As Boolean
    ''' <summary>
    ''' Runs a statement that returns no rows and reports the outcome as a number: 0 after a
    ''' successful ExecuteNonQuery, -1 if opening or executing fails. Unlike the other executors it
    ''' shows no message and writes no log, so the caller must test for -1 itself.
    ''' </summary>
    Public Function FExecuteInserts(ByVal PSQL As String) As Double
        Dim _RESULTADO As Double = 0
        Dim cn As New MySqlConnection()
        cn.ConnectionString = Principal.Coneccion

        Dim cmd As New MySqlCommand(PSQL, cn)

        ' The outer Try catches a failed open and the inner one a failed execution; both paths set
        ' -1.
        Try
            cn.Open()
            Try
                cmd.ExecuteNonQuery()
                _RESULTADO = 0
            Catch ex As Exception
                ' RETORNO DE ERROR - CONTROLAR POR EL HANDLER DEL ERROR 
                _RESULTADO = -1
            End Try
        Catch ex As Exception
            ' RETORNO DE ERROR - CONTROLAR POR EL HANDLER 
            _RESULTADO = -1
            If cn.State = ConnectionState.Open Then cn.Close()
            cmd.Dispose()
        End Try
        ' Runs on every path. The State test keeps this close from acting when a catch block has
        ' already closed the connection.
        If cn.State = ConnectionState.Open Then cn.Close()
        cmd.Dispose()
        FExecuteInserts = _RESULTADO
    End Function


    ''' <summary>
    ''' Returns the first column of the last row read, as a Double. The column is read with
    ''' GetDecimal and converted, so integer counts and decimal amounts both come back as Double. No
    ''' rows leaves the default 0. Any failure shows a message, writes a log row with the SQL
    ''' appended, and also returns 0. A caller therefore cannot tell an error or an empty result
    ''' from a real zero.
    ''' </summary>
    Public Function ExecuteFunctionDouble(ByVal PSQL As String) As Double
        Dim _RESULTADO As Double
        Dim cn As New MySqlConnection()
        cn.ConnectionString = Principal.Coneccion

        Dim cmd As New MySqlCommand(PSQL, cn)

        Try
            cn.Open()
            Dim myReader As MySqlDataReader = cmd.ExecuteReader()
            ' Each row overwrites the previous value, so with several rows the last one wins. The
            ' wrappers here query single-value functions or counts.
            While myReader.Read()
                _RESULTADO = Convert.ToDouble(myReader.GetDecimal(0))
            End While
            myReader.Dispose()
        Catch ex As Exception
            ' The message comes before the log call. When the database cannot be reached, the log
            ' write fails too, and ExecuteProcedureCmd swallows that failure and its nested retry
            ' without another message.
            MessageBox.Show("Error " & ex.Message)
            ' RETORNO DE ERROR - CONTROLAR POR EL HANDLER 
            LOG_RECORD_NORRELIX("Error: " & ex.Message & PSQL, "Database", System.Reflection.MethodBase.GetCurrentMethod().Name)

            _RESULTADO = 0
            If cn.State = ConnectionState.Open Then cn.Close()
            cmd.Dispose()
        End Try
        If cn.State = ConnectionState.Open Then cn.Close()
        cmd.Dispose()
        ExecuteFunctionDouble = _RESULTADO
    End Function

    ''' <summary>
    ''' Text counterpart of ExecuteFunctionDouble. It returns the first column of the last row via
    ''' GetString, and Nothing when no row comes back or when anything fails. Callers compare the
    ''' result with literals such as "Y", "N" or "Yes". In VB a Nothing string compares equal to "",
    ''' so a failed read behaves like an empty value.
    ''' </summary>
    Public Function ExecuteFunctionString(ByVal PSQL As String) As String
        Dim _RESULTADO As String = Nothing
        Dim cn As New MySqlConnection()
        cn.ConnectionString = Principal.Coneccion

        Dim cmd As New MySqlCommand(PSQL, cn)

        Try
            cn.Open()
            Dim myReader As MySqlDataReader = cmd.ExecuteReader()
            While myReader.Read()
                _RESULTADO = myReader.GetString(0)
            End While
        Catch ex As Exception
            MessageBox.Show("Error " & ex.Message)
            ' The log row is written only while the connection is open, meaning the query failed
            ' after a successful open. A failed open is reported by the message alone.
            If cn.State = ConnectionState.Open Then LOG_RECORD_NORRELIX("Error: " & ex.Message & PSQL, "Database", System.Reflection.MethodBase.GetCurrentMethod().Name)
            ' RETORNO DE ERROR - CONTROLAR POR EL HANDLER 
            _RESULTADO = Nothing
            If cn.State = ConnectionState.Open Then cn.Close()
            cmd.Dispose()
        End Try
        If cn.State = ConnectionState.Open Then cn.Close()
        cmd.Dispose()

        ExecuteFunctionString = _RESULTADO
    End Function

    ' NUEVA FUNCIONES PARA MANEJO DE ERRORES 
    Sub ExecuteProcedureCmd(cmd As MySqlCommand)
        Try
            If cmd.Connection.State = ConnectionState.Closed Then cmd.Connection.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            If Not _logEnCurso Then
                _logEnCurso = True
                Try
                    ' The failing command text goes in the class slot of the log entry and this
                    ' method's own name in the function slot, so the SQL is stored with the error.
                    LOG_RECORD_NORRELIX($"SQL Execution Error: {ex.Message}", cmd.CommandText, System.Reflection.MethodBase.GetCurrentMethod().Name)
                Finally
                    ' Finally resets the flag even if the log call throws, so a later, unrelated
                    ' failure on this thread is logged again.
                    _logEnCurso = False
                End Try
            End If
        Finally
            ' The IsNot Nothing test covers a command built without a connection. For such a
            ' command the first line of the Try has already thrown into the catch.
            If cmd.Connection IsNot Nothing AndAlso cmd.Connection.State = ConnectionState.Open Then
                cmd.Connection.Close()
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Runs a statement with no result on its own connection and reports problems to the user and
    ''' the log, not to the caller. An execution error is logged first and then shown; an open error
    ''' is shown first and then logged. Nothing is returned, so the Subs below that call this cannot
    ''' tell success from failure.
    ''' </summary>
    Public Sub ExecuteProcedure(ByVal PSQL As String)


        Dim cn As New MySqlConnection()
        cn.ConnectionString = Principal.Coneccion

        Dim cmd As New MySqlCommand(PSQL, cn)

        ' The outer Try handles a failed open and the inner one a failed execution; only the outer
        ' path closes and disposes inside its catch.
        Try
            cn.Open()
            Try
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                ' RETORNO DE ERROR - CONTROLAR POR EL HANDLER DEL ERROR 
                LOG_RECORD_NORRELIX("Error: " & ex.Message & PSQL, "Database", System.Reflection.MethodBase.GetCurrentMethod().Name)

                MessageBox.Show("Error " & ex.Message)
            End Try

        Catch ex As Exception
            ' RETORNO DE ERROR - CONTROLAR POR EL HANDLER 
            MessageBox.Show("Error " & ex.Message)
            LOG_RECORD_NORRELIX("Error: " & ex.Message & PSQL, "Database", System.Reflection.MethodBase.GetCurrentMethod().Name)
            If cn.State = ConnectionState.Open Then cn.Close()
            cmd.Dispose()
        End Try
        ' Runs on every path. The State test makes it harmless after the outer catch has already
        ' closed the connection.
        If cn.State = ConnectionState.Open Then cn.Close()
        cmd.Dispose()
    End Sub

    ''' <summary>
    ''' Same flow as ExecuteProcedure, with its own message prefixes, and it also disposes the
    ''' connection at the end. A failure is shown and logged but never returned.
    ''' </summary>
    Public Sub ExecuteInserts(ByVal PSQL As String)
        Dim cn As New MySqlConnection()
        cn.ConnectionString = Principal.Coneccion

        Dim cmd As New MySqlCommand(PSQL, cn)

        Try
            cn.Open()
            Try
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show("Error->ExecuteInserts->: " & ex.Message)
                ' RETORNO DE ERROR - CONTROLAR POR EL HANDLER DEL ERROR 
                LOG_RECORD_NORRELIX("Error: " & ex.Message & PSQL, "Database", System.Reflection.MethodBase.GetCurrentMethod().Name)
            End Try
            ' Closing here on the normal path leaves the closes after End Try with nothing to do.
            If cn.State = ConnectionState.Open Then cn.Close()
        Catch ex As Exception
            MessageBox.Show("Error->ExecuteInserts-> " & ex.Message)
            ' RETORNO DE ERROR - CONTROLAR POR EL HANDLER 
            LOG_RECORD_NORRELIX("Error: " & ex.Message & PSQL, "Database", System.Reflection.MethodBase.GetCurrentMethod().Name)
            If cn.State = ConnectionState.Open Then cn.Close()
        End Try
        If cn.State = ConnectionState.Open Then cn.Close()
        cn.Dispose()
        cmd.Dispose()
    End Sub

    ''' <summary>
    ''' True only when the database function returns exactly "Y". Any other text, no row, or an
    ''' error gives False.
    ''' </summary>
    Public Function UserAdm(ByVal PIDUser As String) As Boolean
        Dim _RESULTADO As Boolean
        ' Text arguments go through SqlText and sit inside single quotes, while numeric arguments
        ' are concatenated without quotes. The wrappers below follow the same pattern.
        Dim psql = "select APP_USERS_UserAdm('" & SqlText(PIDUser) & "' ) from dual "
        _RESULTADO = ExecuteFunctionString(psql) = "Y"
        Return _RESULTADO
    End Function


    ''' <summary>
    ''' Both ids are Integers, so they print as plain digits: ids 3 and 57 give
    ''' app_get_GetCashDiffActual(3, 57 ).
    ''' </summary>
    Public Function GetCashDiffActual(ByVal PIDCashier As Integer, ByVal pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_get_GetCashDiffActual(" & PIDCashier & ", " & pid & " ) from dual "
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function
    ''' <summary>
    ''' The machine name is passed to a server function. The matching register row carries the
    ''' MACHINE value that SalvarDAtosCajaDB writes.
    ''' </summary>
    Public Function GetCashierPrinterLogoPath(ByVal PMachine As String) As String
        Dim _RESULTADO As String
        Dim psql = "select app_get_GetCashierPrinterLogoPath('" & SqlText(PMachine) & "') from dual"
        _RESULTADO = ExecuteFunctionString(psql)
        Return _RESULTADO
    End Function

    Public Function GetCashierCompanyLogoPath(ByVal PMachine As String) As String
        Dim _RESULTADO As String
        Dim psql = "select app_get_GetCashierCompanyLogoPath('" & SqlText(PMachine) & "') from dual"
        _RESULTADO = ExecuteFunctionString(psql)
        Return _RESULTADO
    End Function

    ''' <summary>
    ''' The Double id is concatenated with VB's default number formatting, so a whole number such as
    ''' 42 is sent as 42.
    ''' </summary>
    Public Function Getpidordenfuturo(ByVal PPerson_id As Double) As String
        Dim _RESULTADO As String
        Dim psql = "select APP_ORDER_Getpidordenfuturo(" & PPerson_id & ") from dual"
        _RESULTADO = ExecuteFunctionString(psql)
        Return _RESULTADO
    End Function

    Public Function GetMessageToday() As String
        Dim _RESULTADO As String
        Dim psql = "select app_text_GetMessageToday() from dual"
        _RESULTADO = ExecuteFunctionString(psql)

        Return _RESULTADO
    End Function
    Public Function GetCashierUrl(ByVal PMachine As String) As String
        Dim _RESULTADO As String

        Dim psql = "select app_get_Getcashierurl('" & SqlText(PMachine) & "') from dual"
        _RESULTADO = ExecuteFunctionString(psql)
        Return _RESULTADO
    End Function


    Public Function GetReceiptHeader(ByVal PIdCashier As Integer) As String
        Dim _RESULTADO As String
        Dim psql = "select app_text_GetHeaderText(" & PIdCashier & ") from dual"
        _RESULTADO = ExecuteFunctionString(psql)
        Return _RESULTADO
    End Function
    Public Function GetCashierFolder(ByVal PMachine As String) As String
        Dim _RESULTADO As String

        Dim psql = "select app_get_Getcashierfolder('" & SqlText(PMachine) & "') from dual"
        _RESULTADO = ExecuteFunctionString(psql)
        Return _RESULTADO
    End Function
    Public Function GetCashierPrinterName(ByVal PMachine As String) As String
        Dim _RESULTADO As String

        Dim psql = "select app_get_GetCashierPrinterName('" & SqlText(PMachine) & "') from dual"
        _RESULTADO = ExecuteFunctionString(psql)
        Return _RESULTADO

    End Function
    Public Function GetCashierBMPLogoPath(ByVal PMachine As String) As String
        Dim _RESULTADO As String

        Dim psql = "select app_get_GetCashierBMPLogoPath('" & SqlText(PMachine) & "') from dual"
        _RESULTADO = ExecuteFunctionString(psql)
        Return _RESULTADO
    End Function

    ''' <summary>
    ''' The setting comes back as raw text; deciding what the value means is left to the caller.
    ''' </summary>
    Function GetCashierEnableShopify(ByVal PMachine As String) As String
        Dim _RESULTADO As String

        Dim psql = "select app_get_GetCashierEnableShopify('" & SqlText(PMachine) & "') from dual"
        _RESULTADO = ExecuteFunctionString(psql)
        Return _RESULTADO
    End Function

    Function GetCashierFileStock(ByVal PMachine As String) As String
        Dim _RESULTADO As String
        Dim psql = "select app_get_GetCashierFileStock('" & SqlText(PMachine) & "') from dual"
        _RESULTADO = ExecuteFunctionString(psql)
        Return _RESULTADO
    End Function

    Public Function GetFontBarcode(ByVal PMachine As String) As String
        Dim _RESULTADO As String
        Dim psql = "select app_get_GetFontBarcode('" & SqlText(PMachine) & "') from dual"
        _RESULTADO = ExecuteFunctionString(psql)
        Return _RESULTADO
    End Function
    Public Function GetSizeBarcode(ByVal PMachine As String) As String
        Dim _RESULTADO As String
        Dim psql = "select app_get_GetSizeBarcode('" & SqlText(PMachine) & "') from dual"
        _RESULTADO = ExecuteFunctionString(psql)
        Return _RESULTADO
    End Function

    Public Function GetInitialDirectoryPOS(ByVal PMachine As String) As String
        Dim _RESULTADO As String
        ' This reads the pos_cashiers column directly by Machine. That column holds whatever
        ' Environment.MachineName was when SalvarDAtosCajaDB last saved the row, so on a computer
        ' with no saved row the query finds nothing and the result is Nothing.
        Dim psql = "select  InitialDirectoryPOS from pos_cashiers where Machine ='" & SqlText(PMachine) & "'"
        _RESULTADO = ExecuteFunctionString(psql)
        Return _RESULTADO
    End Function
    Public Function GetFileSoundEcommers(ByVal PMachine As String) As String
        Dim _RESULTADO As String
        Dim psql = "select  FileSoundEcommers from pos_cashiers where Machine ='" & SqlText(PMachine) & "'"
        _RESULTADO = ExecuteFunctionString(psql)
        Return _RESULTADO
    End Function
    Public Function GetCashierThanksLogoPath(ByVal PMachine As String) As String
        Dim _RESULTADO As String
        Dim psql = "select app_get_GetCashierThanksLogoPath('" & SqlText(PMachine) & "') from dual"
        _RESULTADO = ExecuteFunctionString(psql)
        Return _RESULTADO
    End Function

    ''' <summary>
    ''' The Double result is converted to Integer on return, and VB rounds halves to the nearest
    ''' even integer: 2.5 becomes 2, 3.5 becomes 4, 7.4 becomes 7. An error or a missing value still
    ''' comes back as 0.
    ''' </summary>
    Function Getcashierejex(ByVal PMachine As String) As Integer
        Dim _RESULTADO As Double
        Dim psql = "select app_get_Getcashierejex('" & SqlText(PMachine) & "') from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO

    End Function
    Function GetCashierEjeY(ByVal PMachine As String) As Integer
        Dim _RESULTADO As Double
        Dim psql = "select app_get_Getcashierejey('" & SqlText(PMachine) & "') from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function

    ''' <summary>
    ''' Here the conversion happens at the assignment because _RESULTADO is already an Integer. The
    ''' rounding is the same as in Getcashierejex.
    ''' </summary>
    Function GetcashierIDSUCURSAL(ByVal PMachine As String) As Integer
        Dim _RESULTADO As Integer
        Dim psql = "select app_get_GetcashierIDSUCURSAL('" & SqlText(PMachine) & "') from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO

    End Function
    Function GetcashierIDCashier(ByVal PMachine As String) As Integer
        Dim _RESULTADO As Integer
        Dim psql = "select app_get_GetcashierIDCashier('" & SqlText(PMachine) & "') from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO

    End Function

    ''' <summary>
    ''' The function's numeric reply is rounded to Integer and compared with zero. A failed query
    ''' returns 0, so it reports no connectivity.
    ''' </summary>
    Function ChequearInternet() As Boolean
        Dim _RESULTADO As Integer
        Dim psql = "select app_get_chequearInternet() from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO > 0
    End Function

    ''' <summary>
    ''' Counts hold-on rows for that register and name, giving 0 when the name is not in use there.
    ''' The name is escaped and quoted, while the register id is concatenated as a number.
    ''' </summary>
    Function CheckPersonaHoldOn(ByVal caja As Integer, ByVal Persona As String) As Double
        Dim _RESULTADO As Double
        Dim psql = "select count(*) from POS_hold_on WHERE idcashier = " & caja & " and name = '" & SqlText(Persona) & "'"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function

    ''' <summary>
    ''' The Obtener* wrappers taking a register and a period, including the ObtenerMontoVendido*
    ''' family, share this form. They pass two Integer ids to a server function and get a Double
    ''' back, or 0 on error or when there is no value.
    ''' </summary>
    Function ObtenerCantidadCashBack(ByVal IDCASHIER As Integer, ByVal pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_get_ObtenerCantidadCashBack(" & IDCASHIER & ", " & pid & " ) from dual "
        _RESULTADO = ExecuteFunctionDouble(psql)

        Return _RESULTADO
    End Function
    Function ObtenerCantidadEcom(ByVal IDCASHIER As Integer, ByVal pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_get_ObtenerCantidadEcom(" & IDCASHIER & ", " & pid & " ) from dual "
        _RESULTADO = ExecuteFunctionDouble(psql)

        Return _RESULTADO
    End Function
    Function ObtenerCantidadCash(ByVal IDCASHIER As Integer, ByVal pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_get_ObtenerCantidadCash(" & IDCASHIER & ", " & pid & " ) from dual "
        _RESULTADO = ExecuteFunctionDouble(psql)

        Return _RESULTADO
    End Function
    Function ObtenerCantidadDebit(ByVal IDCASHIER As Integer, ByVal pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_get_ObtenerCantidadDebit(" & IDCASHIER & ", " & pid & " ) from dual "
        _RESULTADO = ExecuteFunctionDouble(psql)

        Return _RESULTADO
    End Function
    Function ObtenerCantidadCredit(ByVal IDCASHIER As Integer, ByVal pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_get_ObtenerCantidadCredit(" & IDCASHIER & ", " & pid & " ) from dual "
        _RESULTADO = ExecuteFunctionDouble(psql)

        Return _RESULTADO
    End Function
    Function ObtenerCantidadGift(ByVal IDCASHIER As Integer, ByVal pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_get_ObtenerCantidadGift(" & IDCASHIER & ", " & pid & " ) from dual "
        _RESULTADO = ExecuteFunctionDouble(psql)

        Return _RESULTADO
    End Function

    Function ObtenerCantidadCheque(ByVal IDCASHIER As Integer, ByVal pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_get_ObtenerCantidadCheque(" & IDCASHIER & ", " & pid & " ) from dual "
        _RESULTADO = ExecuteFunctionDouble(psql)

        Return _RESULTADO
    End Function


    Function ObtenerTotalCashBack(ByVal IDCASHIER As Integer, ByVal pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_get_ObtenerTotalCashBack(" & IDCASHIER & ", " & pid & " ) from dual "
        _RESULTADO = ExecuteFunctionDouble(psql)

        Return _RESULTADO
    End Function

    Function ObtenerCantidadDescuentos(ByVal IDCASHIER As Integer, ByVal pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "SELECT app_get_ObtenerCantidadDescuentos(" & IDCASHIER & "," & pid & ") from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)

        Return _RESULTADO
    End Function

    Function PersonasHoldOnAmount(ByVal caja As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "SELECT app_get_PersonasHoldOnAmount(" & caja & ") from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function

    Function BuscarTipoDePago(ByVal IDPURCHASE As Integer) As String
        Dim _RESULTADO As String
        Dim psql = " Select app_get_BuscarTipoDePago (" & IDPURCHASE & ") from dual"
        _RESULTADO = ExecuteFunctionString(psql)
        Return _RESULTADO
    End Function

    ''' <summary>
    ''' The register comes from Principal.IdCashier, not from a parameter, so the result follows
    ''' whichever register the session has set. ToString on the Integer gives plain digits.
    ''' </summary>
    Function GetUltimoNumeroOrder() As Integer
        Dim _RESULTADO As Double
        Dim psql = " Select app_get_GetultimoNumeroOrder(" & Principal.IdCashier.ToString & ") from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO

    End Function

    ''' <summary>
    ''' Returns 0 both when the function has no value and when the query fails. The Double is
    ''' rounded to Integer as in Getcashierejex.
    ''' </summary>
    Function ObtenerPIDActualCajaAbierta(ByVal CAJA As Integer) As Integer
        Dim _RESULTADO As Double

        Dim psql = " select app_get_ObtenerPidActualCajaAbierta(" & CAJA & ") from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function

    Function ObtenerUltimoPIDCajaCerrada(ByVal CAJA As Integer) As Integer
        Dim _RESULTADO As Double
        Dim psql = " Select app_get_ObtenerUltimoPidCajaCerrada(" & CAJA & ") from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function

    ''' <summary>
    ''' The answer is the function's number rounded to Integer, not a Boolean; callers compare it
    ''' themselves.
    ''' </summary>
    Function CajaAbierta(ByVal CAJA As Integer) As Integer
        Dim _RESULTADO As Double
        Dim psql = " select app_get_CajaAbierta( " & CAJA & ") from dual"

        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function
    Function ObtenerTotalDiscountAmount(ByVal caja As Integer, ByVal PID As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = " select app_get_ObtenerTotalDiscountAmount( " & caja & " , " & PID & ") from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO

    End Function
    Function WithdrawalsAmount(ByVal caja As Integer, ByVal PID As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = " select app_get_WithdrawalsAmount( " & caja & "," & PID & ") from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO

    End Function
    Function ObtenerWithdrawal(ByVal CAJA As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = " select app_get_ObtenerWithdrawal(" & CAJA & ") from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)

        Return _RESULTADO
    End Function

    Function ObtenerInitialCash(ByVal CAJA As Integer, ByVal PID As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = " select app_get_ObtenerInitialCash(" & CAJA & "," & PID & " ) From dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function

    Function ObtenerGoal(ByVal CAJA As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = " select app_get_ObtenerGoal(" & CAJA & ") from  dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function

    Function ObtenerMontoVendidoDebit(ByVal CAJA As Integer, ByVal pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_get_ObtenerMontoVendidoDebit(" & CAJA & ", " & pid & " ) from dual "
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function

    Function ObtenerMontoVendidoCredit(ByVal CAJA As Integer, ByVal pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_get_ObtenerMontoVendidoCredit(" & CAJA & ", " & pid & " ) from dual "
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function

    Function ObtenerMontoVendidoGift(ByVal CAJA As Integer, ByVal pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_get_ObtenerMontoVendidoGift(" & CAJA & ", " & pid & " ) from dual "
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function

    Function ObtenerMontoVendidoCheque(ByVal CAJA As Integer, ByVal pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_get_ObtenerMontoVendidoCheque(" & CAJA & ", " & pid & " ) from dual "
        _RESULTADO = ExecuteFunctionDouble(psql)

        Return _RESULTADO
    End Function

    Function ObtenerMontoVendidoEcom(ByVal CAJA As Integer, ByVal pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_get_ObtenerMontoVendidoEcom(" & CAJA & ", " & pid & " ) from dual "
        _RESULTADO = ExecuteFunctionDouble(psql)

        Return _RESULTADO
    End Function

    Function ObtenerMontoVendidoCash(ByVal CAJA As Integer, ByVal pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_get_ObtenerMontoVendidoCash(" & CAJA & ", " & pid & " ) from dual "
        _RESULTADO = ExecuteFunctionDouble(psql)

        Return _RESULTADO
    End Function
    Function ObtenerCantidadDebitMachine(ByVal CAJA As Integer, ByVal pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_get_ObtenerCantidadDebitMachIne (" & CAJA & "," & pid & ") from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function

    Function ObtenerMontoVendidoTips(ByVal CAJA As Integer, ByVal pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_get_ObtenerMontoVendidoTips(" & CAJA & "," & pid & ") from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function

    ''' <summary>
    ''' The branch comes from Principal.idbranch, so the caller passes no argument.
    ''' </summary>
    Function ObtenerGoalRecomendado() As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_get_ObtenerGoalRecomendado(" & Principal.idbranch & ") from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function

    ''' <summary>
    ''' The smallest purchase id is read as a Double and rounded to Integer on return; 0 means no
    ''' value or an error.
    ''' </summary>
    Function ObtenerMinimoIDPURCHASE(ByVal CAJA As Integer, ByVal pid As Integer) As Integer
        Dim _RESULTADO As Double
        Dim psql = "select app_get_ObtenerMInimoIdPurchase (" & CAJA & "," & pid & ") from dual "
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function

    Function ObtenerUltimoCierreParcial(ByVal idcashier As Integer, ByVal pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = " select app_get_ObtenerUltimoCierreParcial(" & idcashier & "," & pid & ") from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function


    Function ObtenerMontoVendido(ByVal CAJA As Integer, ByVal pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_get_obtenermontovendido(" & CAJA & " ," & pid & " ) from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function

    Function ObtenerCantidadRetiros(ByVal IDCASHIER As Integer, ByVal pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = " select app_get_ObtenerCantidadRetiros(" & IDCASHIER & "," & pid & ") from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function

    Function ObtenerCantidadFacturasAnuladas(ByVal IDCASHIER As Integer, ByVal pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = " select app_get_ObtenerCantidadFacturasAnul( " & IDCASHIER & "," & pid & ") from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)

        Return _RESULTADO
    End Function


    Function GetUltimoNumeroCierre(ByVal IDCASHIER As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_get_GetultimoNumeroCierre( " & IDCASHIER & ") from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function
    ''' <summary>
    ''' The total passes through CleanDotsCommas before it is placed in the SQL, like the decimal
    ''' amounts in CrearOrdenPedido and NORRELIX_CREATE_WITHDRAWAL. Integer arguments are
    ''' concatenated directly.
    ''' </summary>
    Function GetRedondeoCanada(ByVal V_TOTAL As Double) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_get_GetRedondeoCanada( " & CleanDotsCommas(V_TOTAL) & ") from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function

    ''' <summary>
    ''' These count functions return Integer, so their Double results are rounded as in
    ''' Getcashierejex, and 0 also stands for an error.
    ''' </summary>
    Function obtenetIndicesCategorias() As Integer
        Dim _RESULTADO As Double
        Dim psql = "Select app_get_ObtenetIndicesCategorias() from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function

    Function ObtenerCantidadProductos() As Integer
        Dim _RESULTADO As Double
        Dim psql = "Select app_get_ObtenerCantidadProductos() from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function
    Function ObtenerCantidadCategorias() As Integer
        Dim _RESULTADO As Double
        Dim psql = "Select app_get_ObtenerCantidadCategorias() from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function

    Function ObtenerTpoPagoFacturaVieja(ByVal idpurchase As Integer) As String
        Dim _RESULTADO As String
        Dim psql = " select app_get_ObtenerTipoPagoFacturaVieja( " & idpurchase & ") from dual"
        _RESULTADO = ExecuteFunctionString(psql)
        Return _RESULTADO
    End Function

    Function ObtenerMontoFacturaVieja(ByVal idpurchase As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = " select app_get_ObtenerMontoFacturaVieja( " & idpurchase & ") from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function
    Function GetTotalCalculatorOpen(ByVal PidCashier As Integer, ByVal Pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_calculator_GetTotalCalculatorOpen(" & PidCashier & "," & Pid & ")from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function


    Function GetTotalCalculatorActual(ByVal PidCashier As Integer, ByVal Pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_calculator_GetTotalCalculatorActual(" & PidCashier & "," & Pid & ")from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function

    ''' <summary>
    ''' TRUNCATE(x,2) drops the digits past the second decimal without rounding: 12.349 becomes
    ''' 12.34, and -1.239 becomes -1.23.
    ''' </summary>
    Function GetTotalCalculatorClose(ByVal PidCashier As Integer, ByVal Pid As Integer) As Double
        Dim _RESULTADO As Double = 0
        Dim psql = "select truncate(app_calculator_GetTotalCalculatorClose(" & PidCashier & "," & Pid & "),2)from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function

    ''' <summary>
    ''' Returns "1" when a trivial query succeeds and "0" otherwise.
    ''' </summary>
    Function ProbarConeccion() As String
        Dim _RESULTADO As String

        Dim psql = " select '1' from dual "
        _RESULTADO = ExecuteFunctionString(psql)
        ' This comparison is also true for an empty string, and assigning the Integer 0 to the
        ' String stores "0".
        If _RESULTADO = Nothing Then
            _RESULTADO = 0
        End If

        Return _RESULTADO
    End Function


    ''' <summary>
    ''' DATE_FORMAT with %H%i gives hours and minutes as four digits, which are then read as a
    ''' number: 14:05 becomes 1405 and 09:30 becomes 930, so times compare as plain numbers. An
    ''' error gives 0, the same value as midnight.
    ''' </summary>
    Function GetHoraServer() As Double
        Dim _RESULTADO As Double
        Dim psql = "select to_number(DATE_FORMAT(sysdate(),'%H%i'))from dual"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function

    ''' <summary>
    ''' Only an exact "N" turns the surcharge off. Any other reply gives True, including Nothing
    ''' after a failed query.
    ''' </summary>
    Function ObtenerAplicaSourcharge(ByVal PIDBRANCH As Integer) As Boolean
        Dim _RESULTADO As String
        Dim psql = "select app_get_Getaplicasourcharge(" & PIDBRANCH & ") from dual "
        _RESULTADO = ExecuteFunctionString(psql)
        Return _RESULTADO <> "N"
    End Function

    Function ObtenerGetSourchargeBranchValue(ByVal PIDBRANCH As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_get_GetSourchargeBranchValue(" & PIDBRANCH & ") from dual "
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function

    Function ObtenerGetSourchargeBranchValueMIN(ByVal PIDBRANCH As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_get_GetSourchargeBranchValueMIN(" & PIDBRANCH & ") from dual "
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function

    ''' <summary>
    ''' The caller's format text is escaped and placed inside the quoted format argument; the date
    ''' itself comes from the server clock.
    ''' </summary>
    Function GETFECHAServer(ByVal formato As String) As String
        Dim _RESULTADO As String
        Dim psql = "select to_char(sysdate,'" & SqlText(formato) & "') from dual"
        _RESULTADO = ExecuteFunctionString(psql)
        Return _RESULTADO
    End Function


    Function TotalCurrentCash(ByVal CAJA As Integer, ByVal pid As Integer) As Double
        Dim _RESULTADO As Double
        Dim psql = "select app_get_TotalCurrentCash(" & CAJA & ", " & pid & " ) from dual "
        _RESULTADO = ExecuteFunctionDouble(psql)

        Return _RESULTADO
    End Function

    Function APP_CALCULATORGetTextoDiff(ByVal PIDCASHIER As Integer, ByVal PID As Integer) As String
        Dim _RESULTADO As String
        Dim psql = "select APP_CALCULATOR_GetTextoDiff(" & PIDCASHIER & "," & PID & ") from dual"
        _RESULTADO = ExecuteFunctionString(psql)
        Return _RESULTADO
    End Function

    ''' <summary>
    ''' The date filter is evaluated by the server with its own functions, so the client's clock
    ''' plays no part in the count.
    ''' </summary>
    Function GetQuantityOrders() As Double
        Dim _RESULTADO As Double
        Dim psql = "Select count(1) From POS_Orders  Where trunc(datedelivery )>= trunc (sysdate-1) "
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function
    ''' <summary>
    ''' The user name must be numeric text, because CInt turns it into the id sent to the back
    ''' office. Text such as "abc" raises InvalidCastException here, before any request, and that
    ''' exception reaches the caller.
    ''' </summary>
    Public Function CheckLogin(ByVal PuserName As String, ByVal PPassword As String) As Boolean

        Return ValidatePasswordViaAPI(CInt(PuserName), PPassword)

    End Function
    ''' <summary>
    ''' Checks a password against the back office with an HTTP POST (with api change_password.php,
    ''' stores it as the user's new one). It returns True only for a
    ''' matching reply. Network errors and error statuses show a message and return False, and any
    ''' other reply returns False without a message.
    ''' </summary>
    Function ValidatePasswordViaAPI(userId As Integer, inputPassword As String, Optional api As String = "validate_password.php") As Boolean
        ' The endpoint is the back office URL plus a fixed path, so ChangePassword can reuse this
        ' request by naming a different script.
        Dim apiUrl As String = Principal.BackOfficeURL & "/apps/system/api/" & api

        ' The password is percent-encoded so characters such as & or = cannot split the form body,
        ' and a Nothing password is sent as empty. userId is an Integer and needs no encoding.
        Dim data As String = $"user_id={userId}&password={Uri.EscapeDataString(If(inputPassword, ""))}"
        Dim byteData As Byte() = System.Text.Encoding.UTF8.GetBytes(data)

        Try
            Dim request As HttpWebRequest = CType(WebRequest.Create(apiUrl), HttpWebRequest)
            request.Method = "POST"
            request.ContentType = "application/x-www-form-urlencoded"
            ' ContentLength must equal the number of bytes written below, so it is taken from the
            ' same UTF-8 array.
            request.ContentLength = byteData.Length

            Using stream As IO.Stream = request.GetRequestStream()
                stream.Write(byteData, 0, byteData.Length)
            End Using

            Dim response As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
            Using reader As New IO.StreamReader(response.GetResponseStream())
                Dim result As String = reader.ReadToEnd()
                ' The reply is searched as plain text for "success":true with no space after the
                ' colon. A reply written as "success": true, or one with success false, falls
                ' through to False.
                If result.Contains("""success"":true") Then
                    Return True
                End If
            End Using
        Catch ex As Exception
            ' Error statuses land here because GetResponse throws a WebException for them.
            MessageBox.Show("Error: " & ex.Message)
            ' Si hay un error, consideramos la verificación fallida
        End Try

        Return False
    End Function


    ''' <summary>
    ''' Returns the name the database function gives for the id text, or Nothing on error.
    ''' </summary>
    Public Function GetUserName(ByVal PuserName As String) As String
        Dim _RESULTADO As String
        Dim psql = " Select APP_USERS_GetUserName('" & SqlText(PuserName) & "') from dual"
        _RESULTADO = ExecuteFunctionString(psql)
        Return _RESULTADO
    End Function
    ''' <summary>
    ''' Loads the logged-in user into Principal.CurrentUser. The join needs a norrelix_users row whose id
    ''' equals users_id in the user's attributes, so a user without that link gets no row and False.
    ''' With no row, CurrentUser keeps whatever values it held before.
    ''' </summary>
    Public Function GetUserInfoFromDB(ByVal Puserid As String) As Boolean
        Dim success As Boolean = False

        ' Requete SQL pour recuperer les infos
        Dim query As String = "
        SELECT 
                system_users.id, 
                JSON_UNQUOTE(JSON_EXTRACT(system_users.attributes, '$.access_token')) AS access_token,
                JSON_UNQUOTE(JSON_EXTRACT(system_users.attributes, '$.email')) AS email,
                JSON_UNQUOTE(JSON_EXTRACT(system_users.attributes, '$.first_name')) AS first_name,
                JSON_UNQUOTE(JSON_EXTRACT(system_users.attributes, '$.family_name')) AS family_name,
                JSON_UNQUOTE(JSON_EXTRACT(system_users.attributes, '$.picture')) AS picture,
                JSON_UNQUOTE(JSON_EXTRACT(system_users.attributes, '$.users_id')) AS revenueusers_id,
                JSON_UNQUOTE(JSON_EXTRACT(norrelix_users.attributes, '$.username')) AS username
           FROM system_users ,norrelix_users 
          WHERE system_users.id = @userid
            and norrelix_users.id =  JSON_UNQUOTE(JSON_EXTRACT(system_users.attributes, '$.users_id'))"
        Dim cn As New MySqlConnection(Principal.Coneccion)
        Dim cmd As New MySqlCommand(query, cn)

        ' The id is bound as a parameter here, so it is not passed through SqlText.
        cmd.Parameters.AddWithValue("@userid", Puserid)

        Try
            cn.Open()
            Using reader = cmd.ExecuteReader()

                ' Only the first row is used.
                If reader.Read() Then
                    ' Column indexes follow the SELECT order: 0 id, 1 access_token, 2 email, 3
                    ' first_name, 4 family_name, 5 picture, 6 users_id, 7 username. Reordering the
                    ' query means changing these indexes too. A NULL column becomes Nothing.
                    Principal.CurrentUser.id = If(reader.IsDBNull(0), Nothing, reader.GetString(0))
                    Principal.CurrentUser.access_token = If(reader.IsDBNull(1), Nothing, reader.GetString(1))
                    Principal.CurrentUser.email = If(reader.IsDBNull(2), Nothing, reader.GetString(2))
                    Principal.CurrentUser.first_name = If(reader.IsDBNull(3), Nothing, reader.GetString(3))
                    Principal.CurrentUser.family_name = If(reader.IsDBNull(4), Nothing, reader.GetString(4))
                    ' VB's & treats Nothing as "", so a user with only a first name gets that name
                    ' followed by a space, and a user with neither name gets a single space.
                    Principal.CurrentUser.full_name = Principal.CurrentUser.first_name & " " & Principal.CurrentUser.family_name
                    Principal.CurrentUser.picture = If(reader.IsDBNull(5), Nothing, reader.GetString(5))
                    Principal.CurrentUser.RevenuQuebecUserid = If(reader.IsDBNull(6), Nothing, reader.GetString(6))
                    Principal.CurrentUser.RevenuQuebecUserName = If(reader.IsDBNull(7), Nothing, reader.GetString(7))
                    ' A string compared with Nothing in VB also matches "", so both a NULL and an
                    ' empty users_id skip the second lookup.
                    If Principal.CurrentUser.RevenuQuebecUserid <> Nothing Then
                        ' This opens a second connection while the reader on cn is still open. Its
                        ' Boolean result is ignored, so success is set below even if the linked
                        ' record could not be loaded.
                        GetRevenueUserInfoFromDB(Principal.CurrentUser.RevenuQuebecUserid)

                    End If
                    success = True

                End If
            End Using
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            ' Finally closes the connection on every path, including after the error message.
            If cn.State = ConnectionState.Open Then cn.Close()
            cmd.Dispose()
        End Try

        Return success


    End Function

    ''' <summary>
    ''' JSON_SET changes only the status key inside attributes and leaves the other keys as they
    ''' are. Both values are escaped. The statement goes through ExecuteInserts, so a failure is
    ''' shown and logged but not returned.
    ''' </summary>
    Public Sub UpdateStatusREvenueUSerInfo(ByVal iduser As String, ByVal status As String)
        Dim query As String
        query = "
         update norrelix_users
            SET attributes =  JSON_SET(attributes, '$.status','" & SqlText(status) & "')  
          where id ='" & SqlText(iduser) & "'"

        ExecuteInserts(query)
    End Sub

    ''' <summary>
    ''' Loads one record by id into Principal.CurrentRevenueUser. If no row comes back, the previous
    ''' values stay and the result is False; a database error shows a message and also returns
    ''' False.
    ''' </summary>
    Public Function GetRevenueUserInfoFromDB(ByVal Puserid As String) As Boolean
        Dim success As Boolean = False

        ' Requete SQL pour recuperer les infos
        Dim query As String = "

        Select 
                norrelix_users.id as id,
                JSON_UNQUOTE(JSON_EXTRACT(norrelix_users.attributes, '$.mandataries_id')) as mandataries_id,
                JSON_UNQUOTE(JSON_EXTRACT(norrelix_users.attributes, '$.username')) AS Utilisateur,
                JSON_UNQUOTE(JSON_EXTRACT(norrelix_users.attributes, '$.gst')) AS GST,
                JSON_UNQUOTE(JSON_EXTRACT(norrelix_users.attributes, '$.qst')) AS QST,
                JSON_UNQUOTE(JSON_EXTRACT(norrelix_users.attributes, '$.address')) AS Address,
                JSON_UNQUOTE(JSON_EXTRACT(norrelix_users.attributes, '$.apt')) AS apt,
                JSON_UNQUOTE(JSON_EXTRACT(norrelix_users.attributes, '$.civic_number')) AS civic_number,
                JSON_UNQUOTE(JSON_EXTRACT(norrelix_users.attributes, '$.city')) AS city,
                JSON_UNQUOTE(JSON_EXTRACT(norrelix_users.attributes, '$.postal')) AS postal,
                JSON_UNQUOTE(JSON_EXTRACT(norrelix_users.attributes, '$.province')) AS province,
                JSON_UNQUOTE(JSON_EXTRACT(norrelix_users.attributes, '$.country')) AS country,
                JSON_UNQUOTE(JSON_EXTRACT(norrelix_users.attributes, '$.status')) AS Status
           From norrelix_users
          Where norrelix_users.id = @userid
 "

        Dim cn As New MySqlConnection(Principal.Coneccion)
        Dim cmd As New MySqlCommand(query, cn)

        cmd.Parameters.AddWithValue("@userid", Puserid)

        Try
            cn.Open()
            Using reader = cmd.ExecuteReader()

                ' Indexes 0 to 12 follow the SELECT order: index 1 feeds Mandatary_id and index 2
                ' the user name, with the address fields after them.
                If reader.Read() Then
                    Principal.CurrentRevenueUser.id = If(reader.IsDBNull(0), Nothing, reader.GetString(0))
                    Principal.CurrentRevenueUser.Mandatary_id = If(reader.IsDBNull(1), Nothing, reader.GetString(1))
                    Principal.CurrentRevenueUser.UserName = If(reader.IsDBNull(2), Nothing, reader.GetString(2))
                    Principal.CurrentRevenueUser.GST = If(reader.IsDBNull(3), Nothing, reader.GetString(3))
                    Principal.CurrentRevenueUser.QST = If(reader.IsDBNull(4), Nothing, reader.GetString(4))
                    Principal.CurrentRevenueUser.Address = If(reader.IsDBNull(5), Nothing, reader.GetString(5))
                    Principal.CurrentRevenueUser.Apt = If(reader.IsDBNull(6), Nothing, reader.GetString(6))
                    Principal.CurrentRevenueUser.CivicNumber = If(reader.IsDBNull(7), Nothing, reader.GetString(7))
                    Principal.CurrentRevenueUser.City = If(reader.IsDBNull(8), Nothing, reader.GetString(8))
                    Principal.CurrentRevenueUser.Postal = If(reader.IsDBNull(9), Nothing, reader.GetString(9))
                    ' Spaces are removed from the postal code, so "H2X 1Y4" is stored as "H2X1Y4".
                    Principal.CurrentRevenueUser.Postal = Replace(Principal.CurrentRevenueUser.Postal, " ", "")
                    Principal.CurrentRevenueUser.Province = If(reader.IsDBNull(10), Nothing, reader.GetString(10))
                    Principal.CurrentRevenueUser.Country = If(reader.IsDBNull(11), Nothing, reader.GetString(11))
                    Principal.CurrentRevenueUser.Status = If(reader.IsDBNull(12), Nothing, reader.GetString(12))
                    success = True

                End If
            End Using
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        Finally
            If cn.State = ConnectionState.Open Then cn.Close()
            cmd.Dispose()
        End Try

        Return success


    End Function

    ''' <summary>
    ''' True only when password_expired is exactly "Yes". A missing key, NULL, an unknown user or an
    ''' error gives False.
    ''' </summary>
    Public Function CheckExpired(ByVal PuserName As String) As Boolean
        Dim _RESULTADO As String
        Dim psql = " SELECT JSON_UNQUOTE(JSON_EXTRACT(attributes, '$.password_expired')) FROM system_users where id ='" & SqlText(PuserName) & "' "

        _RESULTADO = ExecuteFunctionString(psql)
        Return _RESULTADO = "Yes"
    End Function

    ''' <summary>
    ''' Stores the user's new password in the back office, where the login check reads it, and
    ''' clears the user's expiry flag. False when the back office does not take it.
    ''' </summary>
    Public Function ChangePassword(ByVal PuserName As String, ByVal PPassword As String) As Boolean
        ' Same CInt rule as CheckLogin: a non-numeric user name throws before any request is sent.
        If Not ValidatePasswordViaAPI(CInt(PuserName), PPassword, "change_password.php") Then Return False
        ' The connection is created inline; ExecuteProcedureCmd opens it and closes it.
        Dim cmd As New MySqlCommand("UPDATE system_users SET attributes = JSON_SET(attributes, '$.password_expired', 'No') WHERE id = @userid", New MySqlConnection(Principal.Coneccion))
        cmd.Parameters.AddWithValue("@userid", PuserName)
        ' A failure of this update is logged by ExecuteProcedureCmd but not returned. The method
        ' still returns True once the back office has accepted the password, and the expiry flag
        ' may then remain "Yes".
        ExecuteProcedureCmd(cmd)
        Return True
    End Function
    ''' <summary>
    ''' Returns the total row count of system_users as a Double, or 0 on error.
    ''' </summary>
    Function obtenetIndicesFotosTrabajadores() As Double
        Dim _RESULTADO As Double
        Dim psql = "select count(1) from system_users"
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO
    End Function


    ''' <summary>
    ''' Returns the email attribute for the given id. PEMID is an Integer, so it is concatenated
    ''' without quotes.
    ''' </summary>
    Function GetUserID(ByVal PEMID As Integer) As String
        Dim _RESULTADO As String
        Dim psql = " SELECT JSON_UNQUOTE(JSON_EXTRACT(attributes, '$.email'))  name FROM system_users where id = " & PEMID
        _RESULTADO = ExecuteFunctionString(psql)

        Return _RESULTADO

    End Function

    Public Function GetIdBlock(ByVal PIdBlock As Integer) As String
        Dim _RESULTADO As String
        Dim psql = "Select APP_USERS_GetIdBlock(" & PIdBlock & ") FROM Dual"
        _RESULTADO = ExecuteFunctionString(psql)
        Return _RESULTADO
    End Function
    ''' <summary>
    ''' ifnull turns a NULL line1 into "". An unknown name gives no row at all, and so Nothing.
    ''' </summary>
    Function ObtenerHoldOnTexto(ByVal CAdena As String) As String

        Dim _RESULTADO As String
        Dim psql = "select ifnull(line1,'') from pos_hold_on where name = '" & SqlText(CAdena) & "'"
        _RESULTADO = ExecuteFunctionString(psql)
        Return _RESULTADO

    End Function
    ''' <summary>
    ''' Builds a single CALL. The date and description are escaped text, the total goes through
    ''' CleanDotsCommas, and the item count is concatenated as it is. The creator is the current
    ''' user's full name, and the last argument is the fixed text 'Local Store'.
    ''' </summary>
    Sub CrearOrdenPedido(ByVal PPersonID As Double, ByVal PdateDelivery As String, ByVal PDescription As String, ByVal PTotal As Double, ByVal PItems As Double)

        Dim psql = "call APP_ORDER_CrearOrder (" & PPersonID & ",'" & SqlText(PdateDelivery) & "','" & SqlText(PDescription) & "'," & CleanDotsCommas(PTotal) & "," & PItems & ",'" & SqlText(Principal.CurrentUser.full_name) & "','Local Store')"
        ExecuteProcedure(psql)
    End Sub
    Sub CrearCalculatorCuts(ByVal PidCashier As Integer, ByVal PID As Integer, ByVal PidUser As String)

        Dim psql = "CALL APP_CALCULATOR_CrearCalculatorCuts (" & PidCashier & "," & PID & ",'" & SqlText(PidUser) & "');"
        ExecuteProcedure(psql)
    End Sub
    ''' <summary>
    ''' The person id is text and quoted, while the other three values are numbers concatenated
    ''' directly.
    ''' </summary>
    Sub CrearOrderDet(ByVal PPerson_id As String, ByVal PID As Double, ByVal PIDPRODUCT As Double, ByVal Pquantity As Double)
        Dim psql = "call APP_ORDER_CrearOrderDet ('" & SqlText(PPerson_id) & "'," & PID & "," & PIDPRODUCT & "," & Pquantity & ")"
        ExecuteProcedure(psql)
    End Sub
    Sub CrearStock(ByVal PIDPRODUCT As Integer, ByVal PQUANTITY As Integer, ByVal Comments As String)
        Dim psql = "call app_get_CrearStock(" & PIDPRODUCT & "," & PQUANTITY & ", '" & SqlText(Comments) & "');"
        ExecuteProcedure(psql)

    End Sub
    ''' <summary>
    ''' Clears the temporary rows of the register held in Principal.IdCashier.
    ''' </summary>
    Sub BorrarTemporal()
        Dim psql = "call NORRELIX_DEL_POS_TEMP(" & Principal.IdCashier & "); "
        ExecuteProcedure(psql)
    End Sub
    Sub BorrarTemporalDescuento()
        Dim psql = "call NORRELIX_DEL_DISCOUNT_TEMP_TABLE(" & Principal.IdCashier & "); "
        ExecuteProcedure(psql)
    End Sub
    Sub AumentarBranch()
        Dim psql = "call app_get_AumentarBranch (" & Principal.idbranch & ")"
        ExecuteProcedure(psql)
    End Sub
    ''' <summary>
    ''' Deletes the hold-on entry named by Principal.ACTUALHOLDON. The header and the detail deletes
    ''' run as separate commands on separate connections, header first. If the second fails after
    ''' the first succeeded, only the header is gone, and ExecuteProcedure shows and logs the error.
    ''' </summary>
    Sub BorrarHoldOn(ByVal Persona As String)

        Dim psql = " DELETE FROM pos_hold_on WHERE NAME  = '" & SqlText(Principal.ACTUALHOLDON) & "';"
        ExecuteProcedure(psql)

        psql = "DELETE FROM  pos_hold_on_det WHERE NAME  = '" & SqlText(Principal.ACTUALHOLDON) & "';"
        ExecuteProcedure(psql)


    End Sub
    ''' <summary>
    ''' The same two deletes on the caller's open connection, so they join its transaction and
    ''' their errors reach the caller.
    ''' </summary>
    Sub BorrarHoldOn(ByVal Persona As String, ByVal Conexion As MySqlConnection)
        ' Both deletes share one @name parameter within a single command text. Conexion must
        ' already be open. Using disposes only the command, so Conexion stays open for the caller.
        Using cmd As New MySqlCommand("DELETE FROM pos_hold_on WHERE NAME = @name; DELETE FROM pos_hold_on_det WHERE NAME = @name", Conexion)
            cmd.Parameters.AddWithValue("@name", Persona)
            cmd.ExecuteNonQuery()
        End Using
    End Sub
    Sub NORRELIX_CREATE_WITHDRAWAL(ByVal IDCASHIER As Integer, ByVal CODUSUARIO As String, ByVal PAMOUNT As Double, ByVal PID As Integer, ByVal pdesc As String, ByVal PIDCATE As Double)
        Dim psql As String
        Dim nPidOPEN As Integer
        nPidOPEN = ObtenerUltimoCierreParcial(IDCASHIER, PID) + 1

        ' Text values are escaped, the amount passes through CleanDotsCommas, and the Double
        ' category id is concatenated as it is.
        psql = "call NORRELIX_CREATE_WITHDRAWAL('" & SqlText(CODUSUARIO) & "'," & IDCASHIER & "," & CleanDotsCommas(PAMOUNT) & "," & PID & ",'" & SqlText(pdesc) & "'," & PIDCATE & "); "
        ExecuteProcedure(psql)
    End Sub
    Sub CerrarCajaActual(ByVal IDCASHIER As Integer, ByVal CODUSUARIO As String, ByVal CashPerdido As Double, ByVal UserComentario As String)
        ' The register and period come from Principal.IdCashier and Principal.PID. The user code
        ' and the comment are escaped text.
        Dim psql = "call app_get_CloseCashier(" & Principal.IdCashier & "," & Principal.PID & ",'" & SqlText(CODUSUARIO) & "','" & SqlText(UserComentario) & "' ); "
        ExecuteProcedure(psql)

    End Sub

    Public Sub LOG_RECORD_NORRELIX_USERS_LOGGEDIN()

        Dim PMSG As String

        PMSG = "Utilisateur connecté"

        LOG_RECORD_NORRELIX_USERS(PMSG)
    End Sub

    Public Sub LOG_RECORD_NORRELIX_USERS_LOGGEDOUT()

        Dim PMSG As String

        PMSG = "Utilisateur déconnecté, session fermée."

        LOG_RECORD_NORRELIX_USERS(PMSG)
    End Sub
    Public Sub LOG_RECORD_NORRELIX_USERS_LOGGEDOUTAUTO()

        Dim PMSG As String

        PMSG = "Utilisateur déconnecté, session fermée.Automatiquement par le protecteur d'écran."

        LOG_RECORD_NORRELIX_USERS(PMSG)
    End Sub

    ''' <summary>
    ''' Inserts one pos_audit_users row for the current user and register, with timestamps from the
    ''' server's SYSDATE(). It runs through ExecuteProcedureCmd, so a failed insert is logged there
    ''' and never reaches the caller.
    ''' </summary>
    Public Sub LOG_RECORD_NORRELIX_USERS(ByVal PMSG As String)
        Dim cn As New MySqlConnection()
        cn.ConnectionString = Principal.Coneccion

        Dim cmd As New MySqlCommand("INSERT INTO pos_audit_users (users_id,cash_registers_id,   message, record_date, created_by,  created_at, updated_at, updated_by) 
                                                           VALUES (@userid,@cash_registers_id, @message, SYSDATE(),     'SYSTEM',     SYSDATE(), SYSDATE(),  SYSDATE())", cn)

        Dim pcreated_by As String = Principal.CurrentUser.first_name & " " & Principal.CurrentUser.family_name


        cmd.Parameters.AddWithValue("@userid", Principal.CurrentUser.id)
        cmd.Parameters.AddWithValue("@cash_registers_id", Principal.IdCashier)
        cmd.Parameters.AddWithValue("@message", PMSG)
        ExecuteProcedureCmd(cmd)

    End Sub


    ''' <summary>
    ''' Writes a log entry through app_get_Insertar_log with the register, the message, the class
    ''' and function names, and the current user's name. If this write fails, ExecuteProcedureCmd
    ''' makes one more log attempt, and then the per-thread flag ends the chain.
    ''' </summary>
    Public Sub LOG_RECORD_NORRELIX(ByVal PLOG As String, Optional ByVal pclass As String = "", Optional pfunction As String = "")
        Dim cn As New MySqlConnection()
        cn.ConnectionString = Principal.Coneccion

        Dim cmd As New MySqlCommand("CALL app_get_Insertar_log(@IdCashier, @PLOG, @pclass, @pfunction,@pcreated_by)", cn)

        ' Before any user is loaded, both name parts are Nothing, and the name sent is a single
        ' space.
        Dim pcreated_by As String = Principal.CurrentUser.first_name & " " & Principal.CurrentUser.family_name


        cmd.Parameters.AddWithValue("@IdCashier", Principal.IdCashier)
        cmd.Parameters.AddWithValue("@PLOG", PLOG)
        cmd.Parameters.AddWithValue("@pclass", pclass)
        cmd.Parameters.AddWithValue("@pfunction", pfunction)
        cmd.Parameters.AddWithValue("@pcreated_by", pcreated_by)
        ExecuteProcedureCmd(cmd)

    End Sub


    ''' <summary>
    ''' Same as LOG_RECORD_NORRELIX, but the entry is stored through app_get_Insertar_log_websrm.
    ''' </summary>
    Public Sub LOG_RECORD_WEBSRM(ByVal PLOG As String, Optional ByVal pclass As String = "", Optional pfunction As String = "")
        Dim cn As New MySqlConnection()
        cn.ConnectionString = Principal.Coneccion

        ' Same parameters and the same error handling as LOG_RECORD_NORRELIX; only the procedure
        ' differs.
        Dim cmd As New MySqlCommand("CALL app_get_Insertar_log_websrm(@IdCashier, @PLOG, @pclass, @pfunction,@pcreated_by)", cn)

        Dim pcreated_by As String = Principal.CurrentUser.first_name & " " & Principal.CurrentUser.family_name


        cmd.Parameters.AddWithValue("@IdCashier", Principal.IdCashier)
        cmd.Parameters.AddWithValue("@PLOG", PLOG)
        cmd.Parameters.AddWithValue("@pclass", pclass)
        cmd.Parameters.AddWithValue("@pfunction", pfunction)
        cmd.Parameters.AddWithValue("@pcreated_by", pcreated_by)
        ExecuteProcedureCmd(cmd)

    End Sub

    ''' <summary>
    ''' Passes the register, the mode text and an optional message to the procedure; the omitted
    ''' message is sent as an empty string. Errors are swallowed by ExecuteProcedureCmd.
    ''' </summary>
    Public Sub LOG_RECORD_ONLINE_OFFLINE_MODE(ByVal Mode As String, Optional ByVal Pmessage As String = "")
        Dim cn As New MySqlConnection()
        cn.ConnectionString = Principal.Coneccion

        Dim cmd As New MySqlCommand("CALL NORRELIX_CHECK_WEBSRM_ONLINE_OFFLINE (@PIDCASHIER , @MODE , @PMESSAGE )", cn)

        cmd.Parameters.AddWithValue("@PIDCASHIER", Principal.IdCashier)
        cmd.Parameters.AddWithValue("@MODE", Mode)
        cmd.Parameters.AddWithValue("@PMESSAGE", Pmessage)

        ExecuteProcedureCmd(cmd)

    End Sub
    ''' <summary>
    ''' Saves every setting of one register row in a single UPDATE keyed on idcashier. It also
    ''' stamps MACHINE with this computer's name, which links the row to the machine-based lookups
    ''' above.
    ''' </summary>
    Public Sub SalvarDAtosCajaDB(ByVal url As String, ByVal folder As String, ByVal ejex As String, ByVal ejey As String,
                                 ByVal IDCASHIER As String,
                                 ByVal TextSuc As String, ByVal FontBarcode As String, ByVal SizeBarcode As String,
                                 ByVal PrinterLogoPath As String,
                                 ByVal ThanksLogoPath As String,
                                 ByVal CompanyLogo As String,
                                 ByVal L_ReceiptHeader As String,
                             ByVal LogoCompanyBMP As String,
                             ByVal FileStock As String,
                             ByVal FileSoundEcommers As String,
                             ByVal EnableShopify As String)



        ' Single quotes are doubled in each value here instead of passing through SqlText. The
        ' machine name is written as it is.
        Dim psql = "update POS_cashiers set  URL='" & Replace(url, "'", "''") & "', folder ='" & Replace(folder, "'", "''") & "', ejex ='" & Replace(ejex, "'", "''") & "', ejey='" & Replace(ejey, "'", "''") & "',  IDSUC='" & Replace(TextSuc, "'", "''") & "',MACHINE='" & Environment.MachineName.ToString() & "', FontBarcode ='" & Replace(FontBarcode, "'", "''") & "', SizeBarcode='" & Replace(SizeBarcode, "'", "''") & "',PrinterLogoPath ='" & Replace(PrinterLogoPath, "'", "''") & "' , ThanksLogoPath  ='" & Replace(ThanksLogoPath, "'", "''") & "', CompanyLogoPath ='" & Replace(CompanyLogo, "'", "''") & "' , headerReceipt ='" & Replace(L_ReceiptHeader, "'", "''") & "' ,LogoCompanybmppath='" & Replace(LogoCompanyBMP, "'", "''") & "'  ,FileStock='" & Replace(FileStock, "'", "''") & "' , FileSoundEcommers='" & Replace(FileSoundEcommers, "'", "''") & "' , EnableShopify='" & Replace(EnableShopify, "'", "''") & "'   where idcashier= '" & Replace(IDCASHIER, "'", "''") & "'"

        ' Backslashes are doubled over the whole statement after quoting. A path such as
        ' C:\Logos\a.bmp is therefore sent as C:\\Logos\\a.bmp, and MySQL's default escape
        ' handling reads it back with single backslashes.
        psql = Replace(psql, "\", "\\")


        ExecuteProcedure(psql)


    End Sub
    Sub CrearControlDetalle(ByVal PIDPRODUCT As Integer, ByVal PQUANTITY As Integer)
        Dim psql = "begin app_kitchen.CrearControlDetalle(" & PIDPRODUCT & "," & PQUANTITY & "); end;"
        ExecuteProcedure(psql)

    End Sub

    ''' <summary>
    ''' Thirteen integers are passed positionally: the register, the period, then the eleven counts
    ''' in their declared order. The procedure's parameter order must match.
    ''' </summary>
    Sub UpdateCalculator(ByVal PIdCashier As Integer, ByVal pid As Integer, ByVal PTotal100 As Integer,
                         ByVal PTotal050 As Integer, ByVal PTotal020 As Integer, ByVal PTotal010 As Integer,
                         ByVal PTotal005 As Integer, ByVal PTotal002 As Integer, ByVal PTotal001 As Integer,
                         ByVal PTotal0025 As Integer, ByVal PTotal0010 As Integer, ByVal PTotal0005 As Integer,
                         ByVal PTotal0001 As Integer)
        Dim psql = "CALL APP_CALCULATOR_UpdateCalculator(" & PIdCashier & "," & pid & "," & PTotal100 & "," & PTotal050 & "," & PTotal020 & "," & PTotal010 & "," & PTotal005 & "," & PTotal002 & "," & PTotal001 & "," & PTotal0025 & "," & PTotal0010 & "," & PTotal0005 & "," & PTotal0001 & "); "
        ExecuteProcedure(psql)

    End Sub

    ''' <summary>
    ''' Same argument layout as UpdateCalculator, sent to the opening procedure.
    ''' </summary>
    Sub OpenCalculator(ByVal PIdCashier As Integer, ByVal pid As Integer, ByVal PTotal100 As Integer,
                         ByVal PTotal050 As Integer, ByVal PTotal020 As Integer, ByVal PTotal010 As Integer,
                         ByVal PTotal005 As Integer, ByVal PTotal002 As Integer, ByVal PTotal001 As Integer,
                         ByVal PTotal0025 As Integer, ByVal PTotal0010 As Integer, ByVal PTotal0005 As Integer,
                         ByVal PTotal0001 As Integer)
        Dim psql = "CALL  APP_CALCULATOR_OpenCalculator(" & PIdCashier & "," & pid & "," & PTotal100 & "," & PTotal050 & "," & PTotal020 & "," & PTotal010 & "," & PTotal005 & "," & PTotal002 & "," & PTotal001 & "," & PTotal0025 & "," & PTotal0010 & "," & PTotal0005 & "," & PTotal0001 & "); "
        ExecuteProcedure(psql)

    End Sub
    Sub MarcarImpresa(ByVal IDpurchase As Double)
        ' IDpurchase is a Double, so a whole id such as 1234 prints without a decimal part.
        Dim psql = "CALL app_get_MarcarImpresa(" & IDpurchase.ToString() & "," & Principal.IdCashier.ToString & ")"
        ExecuteProcedure(psql)

    End Sub


    ''' <summary>
    ''' True when at least one pos_orders row has this orderId. An error returns 0 and so gives
    ''' False.
    ''' </summary>
    Function web_OrderExists(ByVal order_id As String) As Boolean
        Dim _RESULTADO As Double
        Dim _Resultado_b As Boolean = False
        Dim psql As String = "select count(1) from pos_orders where orderId ='" & SqlText(order_id) & "'"
        _RESULTADO = ExecuteFunctionDouble(psql)
        If _RESULTADO = 0 Then
            _Resultado_b = False
        Else
            _Resultado_b = True
        End If
        Return _Resultado_b
    End Function

    ''' <summary>
    ''' Same count rule for pos_persons: any matching row gives True, and an error gives False.
    ''' </summary>
    Public Function CheckifIdPersonaExists(ByVal idpersona As String) As Boolean
        Dim psql = " select count(1) from pos_persons where person_id ='" & SqlText(idpersona) & "'"
        Dim _RESULTADO As Double
        _RESULTADO = ExecuteFunctionDouble(psql)
        Return _RESULTADO > 0
    End Function

    ''' <summary>
    ''' Prepares a value for use inside single quotes in SQL text. Nothing becomes "", and anything
    ''' else goes through MySqlHelper.EscapeString, which escapes quote and backslash characters.
    ''' Callers wrap the result in single quotes themselves.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function

End Module
