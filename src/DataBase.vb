' Shared helpers for a point-of-sale program that reads the connection string, cashier id and
' language from Principal and either returns values or writes them back into Principal's shared
' fields. These fields include the cash-denomination totals, the translated label list and the
' discount counter. Tax helpers round money to cents. Other helpers check whether cash should be
' withdrawn from the drawer, load drawer counts, and read month boundaries from the database
' server's clock. They also save a cashier's pending discount and combo lines to temp tables, and
' read stored tax-reporting responses and error logs. GetLabel relies on ListOFLabels, which
' LlenarListaEtiquetas fills. Most database methods catch their own errors, usually log them
' through DatabaseSql.LOG_RECORD_NORRELIX, and return zeros, empty collections or Nothing instead
' of throwing.
Imports MySql.Data.MySqlClient

Module DataBase

    ''' <summary>
    ''' Returns the TPS tax on a subtotal: the subtotal times Principal.PercentageTPS, rounded to
    ''' cents. For example, with a rate of 0.05, a subtotal of 12.35 gives 0.6175, which becomes
    ''' 61.75, rounds to 62 and returns 0.62.
    ''' </summary>
    Function NORRELIX_GetTotalTps(subtotal As Decimal) As Decimal
        Dim TAXTPS As Decimal
        TAXTPS = subtotal * Principal.PercentageTPS
        ' Scaling by 100 before Math.Round and dividing after keeps two decimals. Math.Round's
        ' default midpoint rule rounds half to even, so 0.125 gives 12.5, which rounds to 12 and
        ' returns 0.12, not 0.13.
        TAXTPS = Math.Round(TAXTPS * 100) / 100
        Return TAXTPS
    End Function


    ''' <summary>
    ''' Same calculation and cent rounding as the TPS helper, but using Principal.PercentageTVQ.
    ''' </summary>
    Function NORRELIX_GetTotalTvq(subtotal As Decimal) As Decimal
        Dim TAXTVQ As Decimal
        TAXTVQ = subtotal * Principal.PercentageTVQ
        TAXTVQ = Math.Round(TAXTVQ * 100) / 100
        Return TAXTVQ
    End Function

    ''' <summary>
    ''' Decides whether the drawer holds enough cash to ask for a withdrawal. It takes the cash sold
    ''' for this register and PID, subtracts what has already been withdrawn, and compares the
    ''' result with the amount the register must keep.
    ''' </summary>
    Function HacerWithdrawal(CAJA As Integer, PID As Integer) As Boolean
        Dim MONTOPORMINTENER As Double
        Dim MONTOVENDIDOCASH As Double
        Dim WITHDRAWALAMOUNT As Double

        MONTOPORMINTENER = DatabaseSql.ObtenerWithdrawal(CAJA)
        MONTOVENDIDOCASH = DatabaseSql.ObtenerMontoVendidoCash(CAJA, PID)
        WITHDRAWALAMOUNT = DatabaseSql.WithdrawalsAmount(CAJA, PID)
        ' The comparison is strict. For example, 500 sold minus 100 withdrawn is 400; against a
        ' keep amount of 300 this returns True, while against a keep amount of 400 it returns
        ' False.
        If MONTOVENDIDOCASH - WITHDRAWALAMOUNT > MONTOPORMINTENER Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Loads the eleven denomination totals of the calculator row with process 'P' for this cashier
    ''' and id into Principal.Total100 through Principal.Total0001, in the same column order as the
    ''' SELECT.
    ''' </summary>
    Sub CargarCalculadoraActual(PIdcashier As Integer, PID As Integer)
        Dim connection As New MySqlConnection
        Dim sql As String

        ' Both ids are Integers, so the concatenated text holds only digits. The process letter
        ' separates this row from the 'C' row read by CargarCalculadoraClose.
        sql = "select total100,total050,total020,total010,total005,total002,total001,total0025,total0010,total0005,total0001 from POS_Calculator where idcashier= " & PIdcashier & " and id =" & PID & "  and process ='" & "P" & "'"
        connection.ConnectionString = Principal.Coneccion
        Dim command As New MySqlCommand(sql, connection)
        Try


            connection.Open()
            Dim Reader4 As MySqlDataReader
            Reader4 = command.ExecuteReader()

            ' When several rows match, the last row's values win. When no row matches, the
            ' Principal totals keep whatever they held before; they are not reset.
            While Reader4.Read

                ' GetDecimal throws on a NULL column. That sends control to the Catch, which
                ' overwrites any totals already set in this pass with zeros.
                Principal.Total100 = Reader4.GetDecimal(0)
                Principal.Total050 = Reader4.GetDecimal(1)
                Principal.Total020 = Reader4.GetDecimal(2)
                Principal.Total010 = Reader4.GetDecimal(3)
                Principal.Total005 = Reader4.GetDecimal(4)
                Principal.Total002 = Reader4.GetDecimal(5)
                Principal.Total001 = Reader4.GetDecimal(6)
                Principal.Total0025 = Reader4.GetDecimal(7)
                Principal.Total0010 = Reader4.GetDecimal(8)
                Principal.Total0005 = Reader4.GetDecimal(9)
                Principal.Total0001 = Reader4.GetDecimal(10)

            End While

        Catch ex As Exception

            ' Any failure, whether during the connection, the query or a NULL value, leaves all
            ' eleven totals at zero.
            Principal.Total100 = 0
            Principal.Total050 = 0
            Principal.Total020 = 0
            Principal.Total010 = 0
            Principal.Total005 = 0
            Principal.Total002 = 0
            Principal.Total001 = 0
            Principal.Total0025 = 0
            Principal.Total0010 = 0
            Principal.Total0005 = 0
            Principal.Total0001 = 0

            If connection.State = ConnectionState.Open Then
                connection.Close()
            End If

        End Try

        ' Closes the connection after a successful read. The catch path has already closed it on
        ' failure, which is why the State check comes first.
        If connection.State = ConnectionState.Open Then
            connection.Close()

        End If


        connection.Dispose()
        command.Dispose()

    End Sub

    ''' <summary>
    ''' Same loading logic as CargarCalculadoraActual, but for the calculator row with process 'C'.
    ''' It writes into the same Principal totals, so whichever of the two methods ran last decides
    ''' what those fields hold.
    ''' </summary>
    Sub CargarCalculadoraClose(PIdcashier As Integer, PID As Integer)
        Dim connection As New MySqlConnection
        Dim sql As String

        ' The 'C' filter is the only difference in the query from the 'P' variant.
        sql = "select total100,total050,total020,total010,total005,total002,total001,total0025,total0010,total0005,total0001 from POS_Calculator where idcashier= " & PIdcashier & " and id =" & PID & "  and process ='" & "C" & "'"
        connection.ConnectionString = Principal.Coneccion
        Dim command As New MySqlCommand(sql, connection)
        Try


            connection.Open()

            Dim Reader4 As MySqlDataReader
            Reader4 = command.ExecuteReader()

            While Reader4.Read

                Principal.Total100 = Reader4.GetDecimal(0)
                Principal.Total050 = Reader4.GetDecimal(1)
                Principal.Total020 = Reader4.GetDecimal(2)
                Principal.Total010 = Reader4.GetDecimal(3)
                Principal.Total005 = Reader4.GetDecimal(4)
                Principal.Total002 = Reader4.GetDecimal(5)
                Principal.Total001 = Reader4.GetDecimal(6)
                Principal.Total0025 = Reader4.GetDecimal(7)
                Principal.Total0010 = Reader4.GetDecimal(8)
                Principal.Total0005 = Reader4.GetDecimal(9)
                Principal.Total0001 = Reader4.GetDecimal(10)


            End While

        Catch ex As Exception

            Principal.Total100 = 0
            Principal.Total050 = 0
            Principal.Total020 = 0
            Principal.Total010 = 0
            Principal.Total005 = 0
            Principal.Total002 = 0
            Principal.Total001 = 0
            Principal.Total0025 = 0
            Principal.Total0010 = 0
            Principal.Total0005 = 0
            Principal.Total0001 = 0
            ' This variant also logs the exception message after zeroing the totals.
            DatabaseSql.LOG_RECORD_NORRELIX("Error: " & ex.Message, "", "")
            If connection.State = ConnectionState.Open Then
                connection.Close()
            End If
        End Try

        If connection.State = ConnectionState.Open Then
            connection.Close()

        End If


        connection.Dispose()
        command.Dispose()

    End Sub
    ''' <summary>
    ''' Returns the first day of the current month as day/month/four-digit-year text. The date comes
    ''' from the database server's clock, not the local machine's.
    ''' </summary>
    Function FISRTDAYMONTH() As String
        Dim SQL As String

        Dim fecha As String

        SQL = "SELECT DATE_FORMAT(SYSDATE(),'01/%m/%Y') From Dual "


        fecha = DatabaseSql.ExecuteFunctionString(SQL)

        Return fecha

    End Function

    ''' <summary>
    ''' Returns the last day of the current month, using LAST_DAY on the server's clock, in the same
    ''' day/month/year text format as FISRTDAYMONTH.
    ''' </summary>
    Function LASTDAYMONTH() As String
        Dim SQL As String

        Dim fecha As String

        SQL = "SELECT  DATE_FORMAT(LAST_DAY(SYSDATE()),'%d/%m/%Y') From Dual "


        fecha = DatabaseSql.ExecuteFunctionString(SQL)

        Return fecha
    End Function

    ''' <summary>
    ''' Reports whether today is the last day of the month, judged by the server's clock.
    ''' </summary>
    Function ISLASTDAYMONTH() As Boolean
        Dim SQL As String

        Dim ID As Double

        SQL = "SELECT DATEDIFF(SYSDATE(), LAST_DAY(SYSDATE())) From Dual "


        ID = DatabaseSql.ExecuteFunctionDouble(SQL)
        ' DATEDIFF(today, last day) is 0 only on the last day and negative on every earlier day of
        ' the month, so only 0 means True.
        If ID = 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Writes the cashier's pending discount entries from Principal.ArregloDescuentos into
    ''' POS_PURCHASES_DISCOUNT_TEMP, one row per entry. Then it resets the counter so the entries
    ''' count as saved.
    ''' </summary>
    Sub Salvar_arreglo_descuento_temp()

        ' A zero counter means there is nothing to save, so no connection is opened.
        If Principal.ContadorArregloDescuentos = 0 Then
            Return
        End If

        Dim sql As String = "
        INSERT INTO POS_PURCHASES_DISCOUNT_TEMP (IDCASHIER, IDPRODUCT, QUANTITY, PORCENTAJE, PRICE)
        VALUES (@P_IDCASHIER, @P_IDPRODUCT, @P_QUANTITY, @P_PORCENTAJE, @P_PRICE)
    "

        Using connection As New MySqlConnection(Principal.Coneccion)
            Using command As New MySqlCommand(sql, connection)

                Try
                    connection.Open()

                    ' The parameters are declared once and only their values change on each pass
                    ' through the loop. The cashier id is bound as text.
                    command.Parameters.AddWithValue("@P_IDCASHIER", Principal.IdCashier.ToString)
                    command.Parameters.Add("@P_IDPRODUCT", MySqlDbType.Int32)
                    command.Parameters.Add("@P_QUANTITY", MySqlDbType.Int32)
                    command.Parameters.Add("@P_PORCENTAJE", MySqlDbType.Decimal)
                    command.Parameters.Add("@P_PRICE", MySqlDbType.Decimal)

                    ' The array is read from index 1 up to the counter, so entry 0 is never saved.
                    ' The counter must not exceed the array's upper bound.
                    For i = 1 To Principal.ContadorArregloDescuentos
                        Dim descuento As Principal.Descuentos = Principal.ArregloDescuentos(i)
                        command.Parameters("@P_IDPRODUCT").Value = descuento.idproduct
                        command.Parameters("@P_QUANTITY").Value = descuento.Quantity
                        command.Parameters("@P_PORCENTAJE").Value = descuento.Porcentaje
                        command.Parameters("@P_PRICE").Value = descuento.Precio
                        command.ExecuteNonQuery()
                    Next

                    ' The counter is reset only after every row has been inserted. The rows are
                    ' written one by one without a transaction, so rows inserted before a failure
                    ' stay in the table.
                    Principal.ContadorArregloDescuentos = 0
                Catch ex As Exception

                    ' On failure the error is shown, then logged with the SQL text and the bound
                    ' parameter values. The counter is left unchanged.
                    MessageBox.Show("Error: " & ex.Message)
                    DatabaseSql.LOG_RECORD_NORRELIX("FATAL Error: " & sql & " " & GetParametersJson(command) & ex.Message, "DataBase", System.Reflection.MethodBase.GetCurrentMethod().Name)
                    Return

                End Try

            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Replaces the cashier's rows in pos_purchases_combos_temp with the entries of the given list.
    ''' Nothing happens, not even the delete, when the list is Nothing or empty.
    ''' </summary>
    Sub Salvar_arreglo_combos_temp(ByVal ArregloCombos As System.Collections.Generic.List(Of PrFormSell.StrutureCombos))


        If ArregloCombos Is Nothing OrElse ArregloCombos.Count = 0 Then
            Return
        End If

        ' Deleting first makes the table hold exactly this call's rows for the cashier, rather
        ' than adding to the rows of earlier calls.
        Dim sql_delete As String = "DELETE FROM pos_purchases_combos_temp WHERE idcashier = @P_IDCASHIER"

        Dim sql_insert As String = "
        INSERT INTO pos_purchases_combos_temp (idcashier, combo_id, idproduct, combo_idproduct, combo_product_name, combo_product_qty,combo_product_price,combo_product_tax_ref) 
        VALUES (@P_IDCASHIER, @P_COMBO_ID, @P_PRODUCT_ID, @P_COMBO_PRODUCT_ID, @P_COMBO_PRODUCT_NAME, @P_COMBO_PRODUCT_QTY,@combo_product_price,@combo_product_tax_ref)
    "

        Dim algunError As Boolean = False

        Using connection As New MySqlConnection(Principal.Coneccion)

            ' Open sits outside any Try, so a connection failure propagates to the caller and the
            ' list is left intact.
            connection.Open()

            ' Eliminar registros existentes para el idcashier
            Using commandDelete As New MySqlCommand(sql_delete, connection)
                ' A failed delete is shown and logged, and the method returns without inserting,
                ' so the list is kept.
                Try
                    commandDelete.Parameters.AddWithValue("@P_IDCASHIER", Principal.IdCashier.ToString)
                    commandDelete.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show("Error: " & ex.Message)
                    DatabaseSql.LOG_RECORD_NORRELIX("FATAL Error: " & sql_delete & " " & GetParametersJson(commandDelete) & ex.Message, "DataBase", System.Reflection.MethodBase.GetCurrentMethod().Name)
                    Return
                End Try
            End Using

            ' Insertar nuevos registros para el idcashier
            Using command As New MySqlCommand(sql_insert, connection)

                command.Parameters.AddWithValue("@P_IDCASHIER", Principal.IdCashier.ToString)
                command.Parameters.Add("@P_COMBO_ID", MySqlDbType.Int32)
                command.Parameters.Add("@P_PRODUCT_ID", MySqlDbType.Int32)
                command.Parameters.Add("@P_COMBO_PRODUCT_ID", MySqlDbType.Int32)
                command.Parameters.Add("@P_COMBO_PRODUCT_NAME", MySqlDbType.VarChar, 255)
                command.Parameters.Add("@P_COMBO_PRODUCT_QTY", MySqlDbType.Int32)
                command.Parameters.Add("@combo_product_price", MySqlDbType.Decimal)
                command.Parameters.Add("@combo_product_tax_ref", MySqlDbType.VarChar)

                For Each combo In ArregloCombos
                    ' Entries with a Combo_id of 0 are skipped and never written. If every other
                    ' row succeeds, they are still removed by the Clear below.
                    If combo.Combo_id <> 0 Then
                        ' Each row has its own Try, so one failed insert is shown and logged but
                        ' does not stop the rows after it.
                        Try
                            command.Parameters("@P_COMBO_ID").Value = combo.Combo_id
                            command.Parameters("@P_PRODUCT_ID").Value = combo.Product_id
                            command.Parameters("@P_COMBO_PRODUCT_ID").Value = combo.Combo_Product_id
                            command.Parameters("@P_COMBO_PRODUCT_NAME").Value = combo.Combo_Product_Name
                            command.Parameters("@P_COMBO_PRODUCT_QTY").Value = combo.Combo_Product_Qty
                            command.Parameters("@combo_product_price").Value = combo.ComboProducts_Total
                            command.Parameters("@combo_product_tax_ref").Value = combo.ComboProducts_tax_ref
                            command.ExecuteNonQuery()
                        Catch ex As Exception
                            MessageBox.Show("Error: " & ex.Message)
                            DatabaseSql.LOG_RECORD_NORRELIX("FATAL Error: " & sql_insert & " " & GetParametersJson(command) & ex.Message, "DataBase", System.Reflection.MethodBase.GetCurrentMethod().Name)
                            algunError = True
                        End Try
                    End If
                Next
            End Using
        End Using

        ' The list is cleared only when every row was inserted.
        If Not algunError Then
            ArregloCombos.Clear()
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds Principal.ListOFLabels from system_languages_labels, keeping only entries whose
    ''' JSON languages_id equals Principal.Idioma. Each entry pairs the JSON label with its
    ''' traduction.
    ''' </summary>
    Sub LlenarListaEtiquetas()
        Dim _connection As New MySqlConnection(Principal.Coneccion)
        Dim sql As String = "SELECT JSON_UNQUOTE(JSON_EXTRACT(attributes, '$.label')) label ,JSON_UNQUOTE(JSON_EXTRACT(attributes, '$.traduction')) traduction
                               FROM system_languages_labels
                              WHERE JSON_UNQUOTE(JSON_EXTRACT(attributes, '$.languages_id'))=@P_IDLANG"

        Dim _command As New MySqlCommand(sql, _connection)
        _command.Parameters.AddWithValue("@P_IDLANG", Principal.Idioma)
        Dim objeto As Principal.Etiquetas
        ' A new list replaces the old one before the query runs, so a failed load leaves only the
        ' labels read before the error, or none at all.
        Principal.ListOFLabels = New List(Of Principal.Etiquetas)
        Principal.ListOFLabels.Clear()

        Try
            _connection.Open()

            Using _reader As MySqlDataReader = _command.ExecuteReader()
                While _reader.Read()
                    objeto = New Principal.Etiquetas
                    ' GetString throws on NULL, so a label row missing label or traduction ends
                    ' the load at that row. The error is logged.
                    objeto.label = _reader.GetString(0)
                    objeto.desc = _reader.GetString(1)
                    Principal.ListOFLabels.Add(objeto)

                End While
            End Using

        Catch ex As Exception
            DatabaseSql.LOG_RECORD_NORRELIX("Cargar Lista Labels " & ex.Message, "", "")
        Finally
            If _connection.State = ConnectionState.Open Then
                _connection.Close()
            End If
            _connection.Dispose()
            _command.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Title-cases text. It lowercases the whole string, then uppercases the first character of
    ''' each space-separated piece. For example, "hello  WORLD" becomes "Hello  World".
    ''' </summary>
    Function InitCap(ByVal str As String) As String
        ' A Nothing input throws at ToLower. Splitting only on single spaces keeps runs of spaces
        ' as empty pieces, which String.Join restores unchanged.
        Dim strArray() As String = str.ToLower.Split(" "c)
        For i As Integer = 0 To strArray.Length - 1
            ' The length check skips those empty pieces, where indexing character 0 would fail.
            If strArray(i).Length > 0 Then
                strArray(i) = Char.ToUpper(strArray(i)(0)) & strArray(i).Substring(1)
            End If
        Next
        InitCap = String.Join(" ", strArray)
    End Function

    ''' <summary>
    ''' Returns the display text for a label key, looked up in Principal.ListOFLabels, then fills
    ''' any {0}-style placeholders with the given values.
    ''' </summary>
    Function GetLabel(PLABEL As String, Optional placeholders As String() = Nothing) As String


        ' Validar si el label está en la lista
        Dim label As String = PLABEL
        label = InitCap(label)
        ' The key is matched case-insensitively against the loaded labels. The first matching
        ' entry is used.
        If Principal.ListOFLabels.Any(Function(x) x.label.ToUpper() = PLABEL.ToUpper()) Then
            Dim obj As Principal.Etiquetas = Principal.ListOFLabels.First(Function(x) x.label.ToUpper() = PLABEL.ToUpper())
            ' The translation is uppercased, its underscores become spaces, and it is then
            ' title-cased. For example, "total_cash" gives "TOTAL CASH", which gives "Total Cash".
            label = Replace(obj.desc.ToUpper(), "_", " ")
            label = InitCap(label)
        Else
            ' When the key is not in the list, this call returns the title-cased key itself with
            ' any underscores kept. The list is reloaded only so that later calls can find it.
            LlenarListaEtiquetas()
        End If

        ' Si hay placeholders, los reemplazamos
        If placeholders IsNot Nothing AndAlso placeholders.Length > 0 Then
            ' String.Format fills {0}, {1} and so on from the array in order. Text whose braces do
            ' not form valid format items makes String.Format throw a FormatException.
            label = String.Format(label, placeholders)
        End If

        Return label
    End Function

    ''' <summary>
    ''' Reads the stored reporting response for one purchase of the current cashier. It pulls fields
    ''' out of the srm_response and response_transaction JSON columns into a dictionary keyed by
    ''' field name.
    ''' </summary>
    Function GetResponseTransaction(idpurchase As String) As Dictionary(Of String, String)
        Dim sql As String = "
        SELECT 
               JSON_UNQUOTE(JSON_EXTRACT(srm_response, '$.StatusCode')) AS StatusCode,
               JSON_UNQUOTE(JSON_EXTRACT(srm_response, '$.StatusDescription')) AS StatusDescription,
               JSON_UNQUOTE(JSON_EXTRACT(response_transaction, '$.ProchainCasEssai')) AS ProchainCasEssai,
               JSON_UNQUOTE(JSON_EXTRACT(response_transaction, '$.NoTrans')) AS NoTrans,
               JSON_UNQUOTE(JSON_EXTRACT(response_transaction, '$.PsiNoTrans')) AS PsiNoTrans,
               JSON_UNQUOTE(JSON_EXTRACT(response_transaction, '$.PsiDatTrans')) AS PsiDatTrans,
               JSON_UNQUOTE(JSON_EXTRACT(response_transaction, '$.datLot')) AS datLot,
               JSON_UNQUOTE(JSON_EXTRACT(response_transaction, '$.noLot')) AS noLot
          FROM pos_purchases
         WHERE idpurchase = @idpurchase 
           AND idcashier  = @idcashier
"
        Dim result As New Dictionary(Of String, String)
        Try
            Using connection As New MySqlConnection(Principal.Coneccion)
                connection.Open()

                Using command As New MySqlCommand(sql, connection)
                    command.Parameters.AddWithValue("@idpurchase", idpurchase)
                    command.Parameters.AddWithValue("@idcashier", Principal.IdCashier)

                    Using reader As MySqlDataReader = command.ExecuteReader()
                        ' Only the first matching row is read. When no row matches, or the query
                        ' fails, the dictionary comes back empty or incomplete, so callers should
                        ' check that a key exists before reading it.
                        If reader.Read() Then
                            ' Acceso directo por nombre de campo
                            result("ProchainCasEssai") = reader("ProchainCasEssai").ToString()
                            result("NoTrans") = reader("NoTrans").ToString()
                            result("PsiNoTrans") = reader("PsiNoTrans").ToString()
                            result("PsiDatTrans") = reader("PsiDatTrans").ToString()
                            result("datLot") = If(IsDBNull(reader("datLot")), Nothing, reader("datLot").ToString())
                            result("noLot") = If(IsDBNull(reader("noLot")), Nothing, reader("noLot").ToString())
                            result("StatusCode") = If(IsDBNull(reader("StatusCode")), Nothing, reader("StatusCode").ToString())
                            result("StatusDescription") = If(IsDBNull(reader("StatusDescription")), Nothing, reader("StatusDescription").ToString())
                        End If
                    End Using
                End Using
            End Using

        Catch ex As Exception
            DatabaseSql.LOG_RECORD_NORRELIX("Database GetResponseTransaction : " & sql & " " & ex.Message, "Database", "GetResponseTransaction")

        End Try
        Return result
    End Function

    ''' <summary>
    ''' Returns the last_signa_websrm_sent value from the current cash register's JSON attributes.
    ''' </summary>
    Function GetLast_preced_SentRevenueQuebec() As String
        Dim sql As String = "
                               SELECT
                                      JSON_UNQUOTE(JSON_EXTRACT(attributes, '$.last_signa_websrm_sent')) AS actu
                                 FROM norrelix_cash_registers
                                WHERE id = @idcashier;                                             
                          "
        Dim result As String = Nothing
        Try
            Using connection As New MySqlConnection(Principal.Coneccion)
                connection.Open()

                Using command As New MySqlCommand(sql, connection)
                    command.Parameters.AddWithValue("@idcashier", Principal.IdCashier)


                    Using reader As MySqlDataReader = command.ExecuteReader()
                        ' If several rows match, the last one wins. Each row builds a one-entry
                        ' dictionary only to pass its value on to result.
                        While reader.Read()

                            Dim info As New Dictionary(Of String, String)
                            ' A NULL or empty stored value is replaced with a fixed run of equals
                            ' signs, so a register with no previous value still gets a non-empty
                            ' string.
                            If Not IsDBNull(reader("actu")) Then
                                If (reader("actu") <> "") Then
                                    info("actu") = reader("actu")
                                Else
                                    info("actu") = "========================================================================================"
                                End If
                            Else
                                info("actu") = "========================================================================================"
                            End If
                            result = info("actu")
                        End While

                    End Using

                End Using
            End Using

        Catch ex As Exception
            DatabaseSql.LOG_RECORD_NORRELIX("Database GetLast_preced_SentRevenueQuebec : " & sql & " " & ex.Message, "Database", "GetLast_preced_SentRevenueQuebec")

        End Try


        ' Nothing is returned when no register row matches or the query fails.
        Return result

    End Function

    ''' <summary>
    ''' Lists the current cashier's purchases whose typepayment is 'TMPRECEIPT', oldest id first,
    ''' each as a dictionary of text values that includes the JSON reporting fields.
    ''' </summary>
    Function GetTempPurchases() As List(Of Dictionary(Of String, String))
        Dim sql As String = "
                            SELECT idpurchase,
                                   typepayment,
                                   total,
                                   taxtps,
                                   taxtvq ,
                                   fecha as bill_date,
                                   JSON_UNQUOTE(JSON_EXTRACT(srm_response, '$.StatusCode')) AS StatusCode,
                                   JSON_UNQUOTE(JSON_EXTRACT(srm_response, '$.StatusDescription')) AS StatusDescription,
                                   JSON_UNQUOTE(JSON_EXTRACT(response_transaction, '$.ProchainCasEssai')) AS ProchainCasEssai,
                                   JSON_UNQUOTE(JSON_EXTRACT(response_transaction, '$.NoTrans')) AS NoTrans,
                                   JSON_UNQUOTE(JSON_EXTRACT(response_transaction, '$.PsiNoTrans')) AS PsiNoTrans,
                                   JSON_UNQUOTE(JSON_EXTRACT(response_transaction, '$.PsiDatTrans')) AS PsiDatTrans,
                                   JSON_UNQUOTE(JSON_EXTRACT(response_transaction, '$.datLot')) AS datLot,
                                   JSON_UNQUOTE(JSON_EXTRACT(response_transaction, '$.noLot')) AS noLot
                              FROM pos_purchases
                             WHERE idcashier = @idcashier
                               AND typepayment='TMPRECEIPT'                                
                          ORDER BY idpurchase asc
                            
                            "
        Dim results As New List(Of Dictionary(Of String, String))
        Try
            Using connection As New MySqlConnection(Principal.Coneccion)
                connection.Open()

                Using command As New MySqlCommand(sql, connection)
                    command.Parameters.AddWithValue("@idcashier", Principal.IdCashier)


                    Using reader As MySqlDataReader = command.ExecuteReader()
                        While reader.Read()

                            Dim info As New Dictionary(Of String, String)
                            ' Several keys differ from the column names: IdPurchase, TypePayment,
                            ' Total, TPS and TVQ. Callers must use these keys.
                            info("IdPurchase") = reader("idpurchase").ToString()
                            info("bill_date") = reader("bill_date").ToString()
                            info("TypePayment") = reader("typepayment").ToString()
                            info("Total") = reader("total").ToString()
                            info("TPS") = reader("taxtps").ToString()
                            info("TVQ") = reader("taxtvq").ToString()
                            ' Unlike GetResponseTransaction, NULL JSON fields become "" here
                            ' rather than Nothing, so every key is always present and never
                            ' Nothing.
                            info("StatusCode") = If(IsDBNull(reader("StatusCode")), "", reader("StatusCode").ToString())
                            info("NoTrans") = If(IsDBNull(reader("NoTrans")), "", reader("NoTrans").ToString())
                            info("StatusDescription") = If(IsDBNull(reader("StatusDescription")), "", reader("StatusDescription").ToString())
                            info("ProchainCasEssai") = If(IsDBNull(reader("ProchainCasEssai")), "", reader("ProchainCasEssai").ToString())
                            info("PsiNoTrans") = If(IsDBNull(reader("PsiNoTrans")), "", reader("PsiNoTrans").ToString())
                            info("PsiDatTrans") = If(IsDBNull(reader("PsiDatTrans")), "", reader("PsiDatTrans").ToString())
                            info("datLot") = If(IsDBNull(reader("datLot")), "", reader("datLot").ToString())
                            info("noLot") = If(IsDBNull(reader("noLot")), "", reader("noLot").ToString())

                            results.Add(info)

                        End While

                    End Using

                End Using
            End Using

        Catch ex As Exception
            DatabaseSql.LOG_RECORD_NORRELIX("Database GetTempPurchases : " & sql & " " & ex.Message, "Database", "GetTempPurchases")

        End Try
        Return results
    End Function

    ''' <summary>
    ''' Status 'All' lists every row of this cash register. Any other status lists only this register's rows
    ''' whose acknowledged equals that text, newest id first.
    ''' </summary>
    Function GetWebSRMErrors(Optional status As String = "No") As List(Of Dictionary(Of String, String))
        ' AND binds tighter than OR, so this filter reads as "this register AND acknowledged
        ' equals the status", or "status is 'All' AND this register".
        Dim sql As String = "
                         SELECT message,acknowledged,return_code,needs_resend,users_id,
                                created_at,
                                created_by
                           FROM pos_websrm_error_log
                          WHERE cash_Registers_id = @idcashier
                            AND acknowledged = @status    
                             or  (@status     = 'All' AND cash_Registers_id = @idcashier)
                       ORDER BY id DESC
                         "
        Dim results As New List(Of Dictionary(Of String, String))
        Try
            Using connection As New MySqlConnection(Principal.Coneccion)
                connection.Open()

                Using command As New MySqlCommand(sql, connection)
                    command.Parameters.AddWithValue("@idcashier", Principal.IdCashier)
                    command.Parameters.AddWithValue("@status", status)


                    Using reader As MySqlDataReader = command.ExecuteReader()
                        While reader.Read()

                            Dim info As New Dictionary(Of String, String)

                            ' Every value goes through ToString, so NULL columns come back as ""
                            ' and dates as text in the machine's culture format.
                            info("message") = reader("message").ToString()
                            info("return_code") = reader("return_code").ToString()
                            info("needs_resend") = reader("needs_resend").ToString()
                            info("acknowledged") = reader("acknowledged").ToString()
                            info("users_id") = reader("users_id").ToString()
                            info("created_at") = reader("created_at").ToString()
                            info("created_by") = reader("created_by").ToString()
                            results.Add(info)

                        End While
                    End Using

                End Using
            End Using

        Catch ex As Exception
            DatabaseSql.LOG_RECORD_NORRELIX("Database GetWebSRMErrors : " & sql & " " & ex.Message, "Database", "GetWebSRMErrors")

        End Try

        Return results

    End Function

    ''' <summary>
    ''' Runs the given SQL text as is and returns each row as a dictionary from column name to text.
    ''' </summary>
    Function GetStringFromQuery(sql As String) As List(Of Dictionary(Of String, String))
        Dim objects As New List(Of Dictionary(Of String, String))

        Dim connection As New MySqlConnection(Principal.Coneccion)
        Try
            connection.Open()

            Dim command As New MySqlCommand(sql, connection)
            Dim reader As MySqlDataReader = command.ExecuteReader()

            While reader.Read()
                Dim obj As New Dictionary(Of String, String)
                For i As Integer = 0 To reader.FieldCount - 1
                    ' Assigning by name means a later column with the same name overwrites an
                    ' earlier one. NULL values become "".
                    obj(reader.GetName(i)) = reader(i).ToString() ' string concreto
                Next
                objects.Add(obj)
            End While

        Catch ex As Exception
            ' On failure the error is shown and logged, and the rows collected before the error
            ' are still returned.
            MessageBox.Show("Error: " & ex.Message)
            DatabaseSql.LOG_RECORD_NORRELIX("Database GetObjectsFromQuery -> " & sql & " -> " & ex.Message, "Database", "GetObjectsFromQuery")
        Finally
            If connection.State = ConnectionState.Open Then
                connection.Close()
            End If
            connection.Dispose()
        End Try

        Return objects
    End Function
    ''' <summary>
    ''' Like GetStringFromQuery, but keeps each value as its original .NET type. Database NULLs come
    ''' back as DBNull.Value.
    ''' </summary>
    Function GetObjectsFromQuery(sql As String) As List(Of Object)
        Dim objects As New List(Of Object)
        Dim connection As New MySqlConnection(Principal.Coneccion)
        Try
            connection.Open()

            Dim command As New MySqlCommand(sql, connection)
            Dim reader As MySqlDataReader = command.ExecuteReader()

            While reader.Read()
                Dim obj As New Dictionary(Of String, Object)
                For i As Integer = 0 To reader.FieldCount - 1
                    obj(reader.GetName(i)) = reader.GetValue(i)
                Next
                ' Each item is a Dictionary(Of String, Object) stored as Object, so callers must
                ' cast it back before reading columns.
                objects.Add(obj)
            End While

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
            DatabaseSql.LOG_RECORD_NORRELIX("Database GetObjectsFromQuery -> " & sql & " -> " & ex.Message, "Database", "GetObjectsFromQuery")
        Finally
            If connection.State = ConnectionState.Open Then
                connection.Close()
            End If
            connection.Dispose()

        End Try
        Return objects


    End Function

End Module
