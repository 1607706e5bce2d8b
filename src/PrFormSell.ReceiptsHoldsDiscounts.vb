' Reprints earlier receipts, reloads a past order with its combos and discounts into the sale
' grid, saves and deletes hold-on orders, applies item discounts and loads pending person orders,
' all through MySQL queries on Principal.Coneccion. The grid is filled row by row through
' InsertarProductosGridFromHoldon, and RefrescarCalulos is called afterwards so totals match the
' rows. Discounts live in Principal.ArregloDescuentos, used from index 1 up to
' Principal.ContadorArregloDescuentos. ArregloCombos holds combo parts parsed from JSON on load
' and is serialized back, per row, when a hold is saved.
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json

Partial Public Class PrFormSell
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lets the user pick an earlier order and loads it for reprint. Afterwards inserts are off and
    ''' updates are on, unless Principal.Purchase_ref_modifying_PAYMENT_TYPE is True, in which case
    ''' both are off.
    ''' </summary>
    Private Sub ImprimirRecibosAnteriores()
        Dim reciboFind As New DiaReciboFind
        Dim OrderNumber As Integer
        '''''''''''''''''''''''''''''
        ' imprimir reciptos  antariores
        '''''''''''''''''''''''''''''
        reciboFind.ShowDialog()
        OrderNumber = reciboFind.OrderNumberFound
        ' An OrderNumberFound of 0 is taken as no order chosen. The dialog is disposed by hand on
        ' both exits, so each return must be preceded by Dispose.
        If OrderNumber = 0 Then
            reciboFind.Dispose()
            Return
        End If


        'soloo cargamos la orden vieja , aqui  no deveria cargar el historical porque  esto es un recibo viejo

        CargarOrdenVieja(OrderNumber)
        ' The flags are set after CargarOrdenVieja, so they describe the order that was just
        ' loaded.
        NORRELIX_ALLOW_INSERT = False
        NORRELIX_ALLOW_UPADATE = True
        'si la orden  es tipe de -pago - entonces no la puedo vovler a modificar 
        If Principal.Purchase_ref_modifying_PAYMENT_TYPE = True Then
            NORRELIX_ALLOW_INSERT = False
            NORRELIX_ALLOW_UPADATE = False

        End If
        reciboFind.Dispose()
        Return
    End Sub
    ''' <summary>
    ''' Hides the same four containers that Mostrar_Todo shows, so the two must be changed together.
    ''' </summary>
    Private Sub Esconder_Todo()

        PanelEx1.Visible = False
        Panel2.Visible = False

        TabControl1.Visible = False
        PanelEx2.Visible = False



        Return
    End Sub

    Private Sub Mostrar_Todo()

        PanelEx1.Visible = True
        Panel2.Visible = True

        TabControl1.Visible = True
        PanelEx2.Visible = True


    End Sub

    ''' <summary>
    ''' Busy-waits until the clock passes EndTime. Because dblSecs is set to 0 on entry, EndTime
    ''' ends up 1/86400 of a second after the second reading of Now, whatever value is passed.
    ''' </summary>
    Private Sub Delay(ByVal dblSecs As Double)
        dblSecs = 0
        Dim StartTime As DateTime
        Dim EndTime As DateTime
        Try
            StartTime = Now
            StartTime.AddSeconds(1 / 86400)
            StartTime = Now
            StartTime = StartTime.AddSeconds(1 / 86400)
            EndTime = StartTime.AddSeconds(dblSecs)
            ' Application.DoEvents keeps the form painting during the wait, but it also lets other
            ' event handlers run inside this loop.
            Do While Now() <= EndTime
                Application.DoEvents()
            Loop
        Catch ex As Exception
            Codigos.ShowMensaje(ex.ToString)
        End Try
        Return
    End Sub

    Private Sub Check_Click_1(sender As Object, e As EventArgs)
        CierreParcial()
        Return
    End Sub

    ''' <summary>
    ''' Opens the withdrawals dialog with this cashier, PID and user. EcomNewOrderTimer is kept off
    ''' while the modal dialog is open and is turned back on afterwards.
    ''' </summary>
    Private Sub CierreParcial()
        EcomNewOrderTimer.Enabled = False
        Dim Cerrarparcial As New DiaWithdrawals
        Cerrarparcial.IDCASHIER = Me.IdCashier
        Cerrarparcial.PID = Me.PID
        Cerrarparcial.CODUSUARIO = Principal.CurrentUser.id
        Cerrarparcial.Usuario = Me.Usuario
        Me.ExpandablePanel1.Expanded() = False

        ' The dialog result is not used. OK and cancel both lead to Dispose and to the timer being
        ' re-enabled.
        If Cerrarparcial.ShowDialog() = Windows.Forms.DialogResult.OK Then
        End If
        Cerrarparcial.Dispose()
        EcomNewOrderTimer.Enabled = True
        Return
    End Sub
    ''' <summary>
    ''' Parses a JSON array of objects whose keys are the ones SalvarNuevoHoldOn writes, and appends
    ''' one StrutureCombos per object to ArregloCombos. The list is not cleared here, so repeated
    ''' calls accumulate entries. A missing key or malformed JSON is only written to the console,
    ''' and entries added before the failure stay in the list.
    ''' </summary>
    Private Sub CargarComboFromJson(ByVal jsonString As String)
        Try
            Dim list As List(Of Dictionary(Of String, Object)) = JsonConvert.DeserializeObject(Of List(Of Dictionary(Of String, Object)))(jsonString)
            Dim stru As StrutureCombos
            For Each item In list
                stru.Combo_id = Convert.ToInt32(item("combo_id"))
                stru.Product_id = Convert.ToInt32(item("idproduct"))
                stru.Combo_Product_id = Convert.ToInt32(item("combo_idproduct"))
                stru.Combo_Product_Qty = Convert.ToInt32(item("combo_product_qty"))
                stru.Combo_Product_Name = item("combo_product_name").ToString()
                stru.ComboProducts_tax_ref = item("combo_product_tax_ref").ToString()

                ArregloCombos.Add(stru)


                Console.WriteLine($"Combo ID: {stru.Combo_id}, Product ID: {stru.Product_id}, " &
                              $"Combo Product ID: {stru.Combo_Product_id}, Qty: {stru.Combo_Product_Qty}, " &
                              $"Name: {stru.Combo_Product_Name}")
            Next
        Catch ex As Exception
            Console.WriteLine("Error parsing JSON: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the stored discount lines of one purchase for the current cashier into
    ''' Principal.ArregloDescuentos. CargarOrdenVieja calls this only after at least one line of
    ''' that purchase was read.
    ''' </summary>
    Private Sub CargarDescuentosFromDB(ByVal orden As Integer)
        Dim entro As Boolean = False
        Dim suma As Double

        ' Declarar la conexión y el comando SQL

        Dim conexion As New MySqlConnection
        Dim sql As String

        sql = " 
                            SELECT 
                                   pd.IDPRODUCT,
                                   pd.QUANTITY,
                                   pd.PORCENTAJE,
                                   pd.price
                              FROM pos_purchases_discount pd
                             WHERE pd.idcashier =@P_IDCASHIER
                               AND pd.idpurchase=@P_IDPURCHASE"
        conexion.ConnectionString = Principal.Coneccion
        Dim comando As New MySqlCommand(sql, conexion)
        comando.Parameters.AddWithValue("@P_IDCASHIER", Principal.IdCashier.ToString())
        comando.Parameters.AddWithValue("P_IDPURCHASE", orden.ToString())
        ' The counter is zeroed before the query, so a failed read leaves no discounts rather than
        ' stale ones. Entries are written from index 1, as the readers expect.
        Principal.ContadorArregloDescuentos = 0
        Try

            'Abrir la conexión 

            conexion.Open()


            Dim reader As MySqlDataReader
            reader = comando.ExecuteReader()
            Do While (reader.Read())
                Principal.ContadorArregloDescuentos = Principal.ContadorArregloDescuentos + 1
                ' The columns are read with GetDecimal, so they must come back as decimal values.
                ' Convert.ToInt32 on a decimal rounds half to even, so 2.5 would become 2.
                Principal.ArregloDescuentos(Principal.ContadorArregloDescuentos).idproduct = Convert.ToInt32(reader.GetDecimal(0))
                Principal.ArregloDescuentos(Principal.ContadorArregloDescuentos).Quantity = Convert.ToDouble(reader.GetDecimal(1))
                Principal.ArregloDescuentos(Principal.ContadorArregloDescuentos).Porcentaje = Convert.ToDouble(reader.GetDecimal(2))
                Principal.ArregloDescuentos(Principal.ContadorArregloDescuentos).Precio = reader.GetDecimal(3)


            Loop

        Catch ex As Exception
            ' The error is both shown and logged with the SQL text and parameter values. Entries
            ' read before the failure stay counted.
            Codigos.ShowMensaje(ex.Message, True)
            LOG_RECORD_NORRELIX("FATAL Error: " & sql & " " & GetParametersJson(comando) & ex.Message, "DataBase", System.Reflection.MethodInfo.GetCurrentMethod.Name)

            If conexion.State = ConnectionState.Open Then conexion.Close()
            suma = 0
        End Try
        If conexion.State = ConnectionState.Open Then conexion.Close()

        conexion.Dispose()
        comando.Dispose()
        Return
    End Sub
    ''' <summary>
    ''' Reads the detail lines of a non-canceled purchase, in orden order, joined to its header. It
    ''' inserts each line into DataGridView1 with its combo id, loads the purchase's discounts and
    ''' recalculates. Purchase_ref_modifying is reset to 0 first and set to the purchase id only
    ''' when a row is read, so an unknown or canceled purchase loads no discounts.
    ''' </summary>
    Private Sub CargarOrdenVieja(ByVal P_IDPURCHASE As Integer)
        Dim suma As Double

        ' Declarar la conexión y el comando SQL

        Dim conexion As New MySqlConnection
        Dim sql As String

        sql = " 
                            SELECT 
                                   pd.idproduct,
                                   pd.quantity,
                                   pd.cost,                                   
                                   pp.idtrans,
                                   pp.idtrans_version,
                                   pd.combo as combo,
                                   PD.COMBO_DETAILS AS combo_det,
                                   pp.idtrans_prefix,
                                   PP.TYPEPAYMENT
                              from POS_purchases_det pd ,POS_purchases pp
                             where pp.idcashier =@P_IDCASHIER
                               AND pp.idpurchase=@P_IDPURCHASE
                               and pd.idcashier=pp.idcashier
                               and pd.idpurchase=pp.idpurchase      
                               and pp.status !='CANCELED'
                              Order by orden asc
"
        conexion.ConnectionString = Principal.Coneccion
        Dim comando As New MySqlCommand(sql, conexion)
        comando.Parameters.AddWithValue("@P_IDCASHIER", Principal.IdCashier.ToString())
        comando.Parameters.AddWithValue("P_IDPURCHASE", P_IDPURCHASE.ToString())
        Dim reader As MySqlDataReader
        Dim Tcounter As Integer = 1
        Dim idproduct As Integer
        Dim Quantity As Integer
        Dim Cost As Double
        Dim combo As Integer = 0
        Principal.Purchase_ref_modifying = 0
        ' ClearCombosArray is called before reading, so the combo parts appended by
        ' CargarComboFromJson belong to this order.
        ClearCombosArray()
        Try

            'Abrir la conexión 

            conexion.Open()


            reader = comando.ExecuteReader()
            Do While (reader.Read())
                idproduct = Convert.ToInt32(reader.GetDecimal(0))
                Quantity = Convert.ToInt32(reader.GetDecimal(1))
                Cost = Convert.ToDouble(reader.GetDecimal(2))
                ' Set for each row read. SalvarNuevoHoldOn and DeleteHoldon set it back to False.
                Principal.Transsaction_Open = True
                ' The combo column is read as text and converted implicitly to Integer. A
                ' non-numeric value throws and ends the load in the Catch block.
                combo = reader.GetString(5)
                Dim combo_details = reader.GetString(6)
                CargarComboFromJson(combo_details)

                ' Opción 4: Guardar los datos en variables para usarlos después

                Principal.Purchase_ref_modifying = P_IDPURCHASE
                ' The payment type is taken from column 8 of each row, so the value left is the
                ' one from the last row read.
                Principal.Purchase_ref_modifying_TYPE_PAYMENT = reader.GetString(8)
                InsertarProductosGridFromHoldon(idproduct, Quantity, DataGridView1, Cost, combo)

            Loop
            If Principal.Purchase_ref_modifying = P_IDPURCHASE Then
                CargarDescuentosFromDB(P_IDPURCHASE)
            End If
            ' Runs after the discounts are loaded so that totals include them. It also runs when
            ' no rows were found.
            RefrescarCalulos(DataGridView1)

        Catch ex As Exception
            Codigos.ShowMensaje(ex.Message, True)
            LOG_RECORD_NORRELIX("FATAL Error: " & sql & " " & GetParametersJson(comando) & ex.Message, "DataBase", System.Reflection.MethodInfo.GetCurrentMethod.Name)

            If conexion.State = ConnectionState.Open Then conexion.Close()
            suma = 0
        End Try
        If conexion.State = ConnectionState.Open Then conexion.Close()

        conexion.Dispose()
        comando.Dispose()
        Return
    End Sub

    ''' <summary>
    ''' Asks for a hold name, then writes one POS_HOLD_ON header with ITEMSTOTAL and GRANTOTAL and
    ''' one POS_HOLD_ON_DET row per grid row. Grid cells 0, 2, 5, 1 and 8 hold id, quantity, cost,
    ''' product name and combo id. When a hold is already being edited, its name is locked and the
    ''' old rows are deleted before the new ones are written.
    ''' </summary>
    Private Sub SalvarNuevoHoldOn(ByVal DataGridView1 As DataGridView)
        Dim SQLstring As String
        SQLstring = Nothing
        Dim Conexion As New MySqlConnection
        Conexion.ConnectionString = Coneccion

        ' Declarar la conexión y el comando SQL


        Dim form As New DiaHoldOnName
        ' In VB, comparing a String to Nothing treats Nothing as an empty string, so an empty
        ' ACTUALHOLDON also counts as no current hold.
        If Principal.ACTUALHOLDON <> Nothing Then
            form.HoldName.text = Principal.ACTUALHOLDON
            form.HoldName.Enabled = False
        End If
        Dim command As New MySqlCommand
        Dim idproduct As Integer
        Dim counter As Integer

        Dim CREATIONDATE As String
        Dim HoldName As String
        Dim sp As String

        If form.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.ExpandablePanel1.Expanded() = False
            If DataGridView1.Rows.Count > 0 Then
                Try
                    Conexion.Open()
                    ' The delete and the inserts share one transaction, so a failed insert leaves the
                    ' stored hold as it was (closing the connection rolls back).
                    Dim Transaccion = Conexion.BeginTransaction()
                    If Principal.ACTUALHOLDON <> Nothing Then
                        CREATIONDATE = Principal.HOldOnCreationDate
                        BorrarHoldOn(Principal.ACTUALHOLDON, Conexion)
                    End If

                    SQLstring = "INSERT 
                                  INTO POS_HOLD_ON 
                                       (NAME,ITEMS,TOTAL,IDCASHIER,total_tips,Ecom) 
                                VALUES (@NAME,@ITEMS,@TOTAL,@IDCASHIER,@TOTAL_TIPS,@ECOM)
                           "

                    command = New MySqlCommand(SQLstring, Conexion)
                    ' The name is stored upper-cased. Header and detail rows are written with the
                    ' same upper-cased value.
                    command.Parameters.AddWithValue("@NAME", form.HoldName.Text.ToUpper)
                    command.Parameters.AddWithValue("@ITEMS", ITEMSTOTAL.ToString)
                    command.Parameters.AddWithValue("@TOTAL", GRANTOTAL.ToString)
                    command.Parameters.AddWithValue("@IDCASHIER", Principal.IdCashier.ToString)
                    If (Me.NORRELIX_PROCESSING_ECOM) Then
                        command.Parameters.AddWithValue("@ECOM", "Yes")
                        command.Parameters.AddWithValue("@TOTAL_TIPS", Me.NORRELIX_PROCESSING_ECOM_TIPS)
                    Else
                        command.Parameters.AddWithValue("@ECOM", "No")
                        command.Parameters.AddWithValue("@TOTAL_TIPS", 0)

                    End If

                    command.ExecuteNonQuery()

                    counter = 0

                    For Each rows In DataGridView1.Rows

                        SQLstring = "INSERT 
                                  INTO POS_HOLD_ON_DET 
                                       (IDPRODUCT,QUANTITY,NAME,IDCASHIER,COST, PRODUCTNAME,combo_details) 
                                VALUES (@IDPRODUCT,@QUANTITY,@NAME,@IDCASHIER,@COST, @PRODUCTNAME,@COMBO_DETAILS)"

                        command = New MySqlCommand(SQLstring, Conexion)
                        command.Parameters.AddWithValue("@IDPRODUCT", DataGridView1.Rows(counter).Cells(0).Value)
                        command.Parameters.AddWithValue("@QUANTITY", DataGridView1.Rows(counter).Cells(2).Value)
                        command.Parameters.AddWithValue("@NAME", form.HoldName.Text.ToUpper)
                        command.Parameters.AddWithValue("@IDCASHIER", Principal.IdCashier.ToString)
                        command.Parameters.AddWithValue("@COST", DataGridView1.Rows(counter).Cells(5).Value.ToString)
                        command.Parameters.AddWithValue("@PRODUCTNAME", DataGridView1.Rows(counter).Cells(1).Value.ToString)
                        Dim ocombo As List(Of Object)
                        Dim combo_details As String
                        ocombo = New List(Of Object)()
                        ' A non-zero combo id gathers every ArregloCombos entry with that id into
                        ' JSON. It uses the same keys CargarComboFromJson reads back.
                        If DataGridView1.Rows(counter).Cells(8).Value <> 0 Then
                            For Each itemx In ArregloCombos
                                If itemx.Combo_id = DataGridView1.Rows(counter).Cells(8).Value Then
                                    Try
                                        Dim agregar As New Dictionary(Of String, Object)
                                        agregar.Add("combo_id", itemx.Combo_id)
                                        agregar.Add("idproduct", itemx.Product_id)
                                        agregar.Add("combo_idproduct", itemx.Combo_Product_id)
                                        agregar.Add("combo_product_qty", itemx.Combo_Product_Qty)
                                        agregar.Add("combo_product_name", itemx.Combo_Product_Name)
                                        agregar.Add("combo_product_tax_ref", itemx.ComboProducts_tax_ref)
                                        ocombo.Add(agregar)

                                    Catch ex As Exception

                                    End Try

                                End If

                            Next
                            combo_details = JsonConvert.SerializeObject(ocombo, Formatting.Indented)
                        End If
                        ' Covers the first row, where the local still holds Nothing.
                        If combo_details = Nothing Then combo_details = "[]"
                        command.Parameters.AddWithValue("@COMBO_DETAILS", combo_details)
                        command.ExecuteNonQuery()

                        counter = counter + 1
                        ' A local declared inside a VB loop body keeps its value between
                        ' iterations. Without this reset, a non-combo row would be saved with the
                        ' previous row's combo JSON.
                        combo_details = "[]"
                    Next
                    ' The commit comes before the procedure call, so the procedure runs outside
                    ' the transaction. It receives the name as typed, escaped but not upper-cased.
                    Transaccion.Commit()
                    sp = "call NORRELIX_CREATE_HOLD_ON_TEXT('" & MySqlHelper.EscapeString(form.HoldName.Text) & "')"
                    ExecuteProcedure(sp)
                Catch ex As Exception
                    LOG_RECORD_NORRELIX("ERROR " & SQLstring & "-> " & ex.Message, "", "")
                    Codigos.ShowError("Error: " & ex.Message)
                    Conexion.Close()
                    Conexion.Dispose()
                    Return
                End Try
                Principal.ACTUALHOLDON = Nothing
                ' counter equals the number of detail rows written, so 3 rows give 2, the
                ' zero-based index of the last row.
                Principal.ContadorHoldOn = counter - 1
                Descuento = 0
                LimpiarGrid(DataGridView1)
                Informacion.Text = ""
                RichTextBox1.Text = ""
                Me.NORRELIX_PROCESSING_ECOM_TIPS = 0
                NORRELIX_PROCESSING_ECOM = False
                NORRELIX_PROCESSING_ECOM_NAME = ""
                Me.NORRELIX_ALLOW_UPADATE = True
                NORRELIX_ALLOW_INSERT = True
                ' The button stays enabled only while PersonasHoldOnAmount reports holds left for
                ' this cashier.
                If PersonasHoldOnAmount(IdCashier) > 0 Then
                    ButtonHoldOn.Enabled = True
                Else
                    ButtonHoldOn.Enabled = False
                End If
            End If
        End If

        ' These steps run even when the name dialog is cancelled or the grid is empty, so the
        ' combo list and journal are cleared unless the save fails.
        Conexion.Close()
        Conexion.Dispose()
        Principal.Transsaction_Open = False
        NORRELIX_JOURNAL.ClearJournal()
        ArregloCombos.Clear()
        Return
    End Sub


    ''' <summary>
    ''' After confirmation, deletes the current hold and resets the same sale state that a
    ''' successful save resets. Unlike SalvarNuevoHoldOn, it does not clear ArregloCombos or the
    ''' journal.
    ''' </summary>
    Private Sub DeleteHoldon(ByVal datagridview1 As DataGridView)
        Dim form As New DiaSeguro

        form.Label1.Text = GetLabel("msg_delete_holdon", Nothing) & " " & Principal.ACTUALHOLDON
        If form.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.ExpandablePanel1.Expanded() = False

            Call BorrarHoldOn(Principal.ACTUALHOLDON)
            Principal.ACTUALHOLDON = Nothing
            Principal.Transsaction_Open = False
            Descuento = 0
            LimpiarGrid(datagridview1)
            If PersonasHoldOnAmount(IdCashier) > 0 Then
                ButtonHoldOn.Enabled = True
            Else
                ButtonHoldOn.Enabled = False
            End If
            Informacion.Text = ""
            RichTextBox1.Text = ""
            Me.NORRELIX_PROCESSING_ECOM_TIPS = 0
            NORRELIX_PROCESSING_ECOM = False
            NORRELIX_PROCESSING_ECOM_NAME = ""
            Me.NORRELIX_ALLOW_UPADATE = True
            NORRELIX_ALLOW_INSERT = True
        End If
        form.Dispose()
        Return
    End Sub

    ''' <summary>
    ''' Copies every grid row whose product has VariableCost "No" into the discount dialog, so
    ''' variable-cost products cannot be discounted. On OK, the dialog's discount rows replace the
    ''' whole discount array.
    ''' </summary>
    Private Sub HacerDescuentos(ByVal DataGridView1 As DataGridView)

        Dim indice As Integer
        Dim cad As Integer

        If DataGridView1.Rows.Count > 0 Then
            Me.ExpandablePanel1.Expanded() = False

            Dim formarray As New DiaItemsDiscounts
            Dim llaves() = {"12", "test", "45"}

            Dim valores() = {llaves}

            Dim cuantos As Integer = 0
            Dim cuantos2 As Integer = 0
            For Each lr As DataGridViewRow In DataGridView1.Rows

                ' Tu codigo, procesar la fila.
                indice = BuscarIndice(lr.Cells(0).Value)
                If ArregloProductos(indice).VariableCost = "No" Then
                    ' cuantos2 counts the rows copied so far and is used as the target row index.
                    ' Each copy therefore needs exactly one row added by this call.
                    formarray.FilaVaciaGridOriginal()
                    formarray.DataGridOrderOriginal.Rows(cuantos2).Cells(0).Value = lr.Cells(0).Value 'id  producto
                    formarray.DataGridOrderOriginal.Rows(cuantos2).Cells(1).Value = lr.Cells(1).Value 'nombre del producto
                    formarray.DataGridOrderOriginal.Rows(cuantos2).Cells(2).Value = lr.Cells(2).Value 'quantidad
                    formarray.DataGridOrderOriginal.Rows(cuantos2).Cells(4).Value = lr.Cells(5).Value 'precio  de venta
                    formarray.DataGridOrderOriginal.Rows(cuantos2).Cells(3).Value = ArregloProductos(indice).Idcate

                    cuantos2 = cuantos2 + 1
                End If

            Next

            If formarray.ShowDialog = Windows.Forms.DialogResult.OK Then

                ' Cancel leaves the previous discounts in place. The counter restarts at 0 only
                ' when the dialog returns OK.
                Principal.ContadorArregloDescuentos = 0
                For Each itmes As DataGridViewRow In formarray.DataGridOrderDisccount.Rows
                    Principal.ContadorArregloDescuentos = Principal.ContadorArregloDescuentos + 1
                    Principal.ArregloDescuentos(Principal.ContadorArregloDescuentos).idproduct = itmes.Cells(0).Value
                    Principal.ArregloDescuentos(Principal.ContadorArregloDescuentos).Quantity = itmes.Cells(2).Value
                    Principal.ArregloDescuentos(Principal.ContadorArregloDescuentos).Porcentaje = itmes.Cells(3).Value
                    Dim pos As Integer = BuscarIndice(Principal.ArregloDescuentos(Principal.ContadorArregloDescuentos).idproduct)
                    ' Precio is the discount per unit, taken from the catalog price and not from
                    ' grid cell 5. For example, a price of 12.50 at 20 percent gives 2.50, rounded
                    ' to 2 decimals.
                    Principal.ArregloDescuentos(Principal.ContadorArregloDescuentos).Precio = CDec(Math.Round(ArregloProductos(pos).Price * Principal.ArregloDescuentos(Principal.ContadorArregloDescuentos).Porcentaje / 100, 2))
                Next
            End If



            formarray.Dispose()

            ' Runs whether or not the dialog was accepted, so totals are refreshed either way.
            NoDescuentoboton.Enabled = True

            RefrescarCalulos(DataGridView1)
        End If
        Return
    End Sub

    ''' <summary>
    ''' Zeroing the counter is enough to drop all discounts. Array entries past the counter are
    ''' ignored, so they are not erased.
    ''' </summary>
    Private Sub ResetDescuento(ByVal DataGridView1 As DataGridView)
        Principal.ContadorArregloDescuentos = 0
        PorcentajeDescuento = 0
        Descuentazo = 0
        RefrescarCalulos(DataGridView1)
        Return
    End Sub

    ''' <summary>
    ''' Loads the order into PurchaseOrder. When AutoPrintReceipAfterSell is on, it prints it as
    ''' BILL and marks it printed, then always shows the receipt dialog for that order number.
    ''' </summary>
    Private Sub GenerarRecibo2(ByVal GetLastOrderNo As Integer)

        Dim Tiketts As String

        Dim sku As Object = NORRELIX_GetOrderFromDB(GetLastOrderNo.ToString)
        PurchaseOrder = sku
        Tiketts = ""

        If Principal.AutoPrintReceipAfterSell = True Then
            Print_TYPEReport = "BILL"
            cmdPrint_Click2()
            DatabaseSql.MarcarImpresa(GetLastOrderNo)
        End If

        Dim recibo2 As New DiaRecibo

        recibo2.NumeroOrden = GetLastOrderNo
        recibo2.ShowDialog()
        recibo2.Dispose()


        Return
    End Sub
    ''' <summary>
    ''' Runs one query for each of the first ContadorOrdenesToPay entries of ArregloOrdenesToPay,
    ''' looked up by person and order id, and inserts each detail line into the grid with combo 0.
    ''' An error is shown and the loop moves on to the next order. Totals are recalculated once,
    ''' after all orders.
    ''' </summary>
    Public Sub CargarHolonOrdenes(ByVal datagridview1 As DataGridView)
        Dim idproduct As Integer
        Dim Quantity As Integer
        Dim Cost As Double
        Dim suma As Double
        Dim reader As MySqlDataReader = Nothing

        Dim x As Integer

        For x = 0 To ContadorOrdenesToPay - 1

            ' Declarar la conexión y el comando SQL

            Dim conexion As New MySqlConnection
            Dim sql As String
            sql = " select idproduct,
                           quantity,
                           cost 
                      from POS_ORDERS_DET 
                     where person_id =@PERSON_ID and order_id =@ORDER_ID"

            conexion.ConnectionString = Principal.Coneccion

            Dim comando As New MySqlCommand(sql, conexion)
            comando.Parameters.AddWithValue("@PERSON_ID", ArregloOrdenesToPay(x).PersonID)
            comando.Parameters.AddWithValue("@ORDER_ID", ArregloOrdenesToPay(x).Order_id)
            Try

                conexion.Open()
                reader = comando.ExecuteReader()
                Do While (reader.Read())
                    idproduct = Convert.ToInt32(reader.GetDecimal(0))
                    Quantity = Convert.ToInt32(reader.GetDecimal(1))
                    Cost = Convert.ToDouble(reader.GetDecimal(2))

                    InsertarProductosGridFromHoldon(idproduct, Quantity, datagridview1, Cost, 0)

                Loop

            Catch ex As Exception
                MessageBox.Show("Error: " & ex.Message)
                suma = 0
                If conexion.State = ConnectionState.Open Then conexion.Close()
            End Try
            If conexion.State = ConnectionState.Open Then conexion.Close()

            comando.Dispose()
            ' reader is declared outside the loop and starts as Nothing, which guards Dispose when
            ' the first query fails before a reader exists.
            If reader IsNot Nothing Then reader.Dispose()

        Next

        ' Runs once after the loop, so the grid is recalculated a single time whether no orders,
        ' some or all of them loaded.
        RefrescarCalulos(datagridview1)
        datagridview1.Focus()
        Return
    End Sub

End Class
