' Computes the sale's totals from the product grid, lowers or removes grid lines, and writes the
' sale's lines to POS_TEMP before the order is created. RefrescarCalulos walks every grid row,
' applies matching discount entries and combo amounts to the subtotal, and counts items per
' category. It builds the amounts that are subtracted from each tax base, then sets the form-level
' GRAN* totals, Descuentazo and the labels. DisminuirCantidad ends with ResetDescuento, and
' LimpiarGrid ends with RefrescarCalulos. GenerarOrder sends the GRAN* totals as they stand, so
' they must be refreshed after the last grid change. Grid columns are read by position: 0 product
' id, 1 name, 2 quantity, 5 unit price, 6 line total, 7 tax flags, 8 combo id, 9 the value given
' to journal entries.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports SEV_Demo.PrintSevDemo
Imports DevComponents.DotNetBar
Imports Newtonsoft.Json
Imports System.Diagnostics.CodeAnalysis
Imports Microsoft.Web.WebView2.WinForms
Imports Microsoft.Web.WebView2.Core

Partial Public Class PrFormSell
    Inherits System.Windows.Forms.Form

    'Declaraciones


    Private Sub RefrescarCalulos(datagridview1 As DataGridView)


        Dim NORRELIX_Producto_Nom As String
        Dim NORRELIX_PROD_QUAN As String
        'CALCULOS
        Dim IGUALSI As Boolean = False
        Dim posicion_grinnei As Integer
        Dim SubTotaldePorod As Decimal

        Dim totalcantidad As Decimal
        Dim TotalTotalRows As Decimal
        Dim SubTotal As Decimal
        ' Each call rebuilds every total from the grid alone. SubTotal and the form-level
        ' DO_TOTAL, ITEMSTOTAL, TOTALTPS and TOTALTVQ are zeroed first, so nothing carries over
        ' from a previous run.
        SubTotal = 0
        DO_TOTAL = 0
        ITEMSTOTAL = 0
        TOTALTPS = 0
        TOTALTVQ = 0
        TotalTotalRows = 0
        Dim PricePerUnit As Double

        Dim Total_Riz As Double = 0
        Dim Gst_subtotal As Double = 0
        Dim Qst_subtotal As Double = 0
        Dim FED_SUB As Decimal
        Dim QST_SUB As Decimal
        Dim CONTROLADOR1 As Decimal
        Dim rebateproducto As Decimal
        Dim TotalDescuento As Double
        Dim ndex As Integer
        Dim CantidadprodudDescuentada As Integer

        FED_SUB = 0
        QST_SUB = 0
        ' ArregloCategorias2 slots are keyed by category id, not by list position. Each listed
        ' category's slot is zeroed and given its id before the rows add to it.
        For i = 0 To ControladorCategorias - 1
            ArregloCategorias2(ArregloCategorias(i).IDCATE).Total = 0
            ArregloCategorias2(ArregloCategorias(i).IDCATE).Cantidad = 0
            ArregloCategorias2(ArregloCategorias(i).IDCATE).IDCATE = ArregloCategorias(i).IDCATE

        Next
        rebateproducto = 0

        ' The For Each only sets how many passes run. Cells are read through TotalTotalRows, which
        ' starts at 0 and rises once per pass so it tracks the row position. Rows whose name cell
        ' is Nothing skip pricing, but their combo column is still read.
        For Each row As DataGridViewRow In datagridview1.Rows
            If datagridview1.Rows(TotalTotalRows).Cells(1).Value <> Nothing Then

                PricePerUnit = datagridview1.Rows(TotalTotalRows).Cells(5).Value
                posicion_grinnei = BuscarIndice(datagridview1.Rows(TotalTotalRows).Cells(0).Value)

                CONTROLADOR1 = 1
                IGUALSI = False
                CantidadprodudDescuentada = 0
                TotalDescuento = 0
                ' Discount entries are scanned from index 1 through ContadorArregloDescuentos, and
                ' every entry for this product is applied. Example: price 10, quantity 3, one
                ' entry with Precio -2, Porcentaje 20 and Quantity 1. SubTotal gains 8 here and 20
                ' for the other two units, and the rebate gains 2.
                If Principal.ContadorArregloDescuentos > 0 Then
                    Do While CONTROLADOR1 <= Principal.ContadorArregloDescuentos
                        If Principal.ArregloDescuentos(CONTROLADOR1).idproduct = ArregloProductos(posicion_grinnei).IDProduct Then

                            Dim x As Decimal = PricePerUnit + (PricePerUnit * Principal.ArregloDescuentos(CONTROLADOR1).Porcentaje / 100)
                            x = Math.Truncate(x * 100) / 100
                            ' The price kept for the subtotal is the unit price plus the entry's
                            ' Precio amount. The percentage only feeds TotalDescuento and the
                            ' rebate.
                            x = PricePerUnit + Principal.ArregloDescuentos(CONTROLADOR1).Precio
                            SubTotal += x * Principal.ArregloDescuentos(CONTROLADOR1).Quantity
                            ' TotalDescuento is assigned, not summed, so with several matching
                            ' entries it holds the last one's amount.
                            TotalDescuento = (PricePerUnit) * Principal.ArregloDescuentos(CONTROLADOR1).Porcentaje / 100 * Principal.ArregloDescuentos(CONTROLADOR1).Quantity
                            rebateproducto += PricePerUnit * Principal.ArregloDescuentos(CONTROLADOR1).Porcentaje / 100 * Principal.ArregloDescuentos(CONTROLADOR1).Quantity
                            ' The rebate is rounded to cents after each match, so its total is a
                            ' sum of already rounded steps.
                            rebateproducto = Math.Round(rebateproducto, 2)
                            IGUALSI = True
                            CantidadprodudDescuentada += Principal.ArregloDescuentos(CONTROLADOR1).Quantity

                        End If


                        CONTROLADOR1 += 1
                    Loop
                End If


                ' Units covered by discount entries are taken out of the count that is charged at
                ' full price.
                If IGUALSI Then
                    SubTotal += PricePerUnit * (datagridview1.Rows(TotalTotalRows).Cells(2).Value - CantidadprodudDescuentada)
                Else
                    SubTotal += PricePerUnit * datagridview1.Rows(TotalTotalRows).Cells(2).Value
                End If

                ' The category quantity and total use the full grid quantity at the undiscounted
                ' unit price, as does the line total written to column 6.
                ArregloCategorias2(ArregloProductos(posicion_grinnei).Idcate).Cantidad += datagridview1.Rows(TotalTotalRows).Cells(2).Value

                ArregloCategorias2(ArregloProductos(posicion_grinnei).Idcate).Total += PricePerUnit * datagridview1.Rows(TotalTotalRows).Cells(2).Value

                datagridview1.Rows(TotalTotalRows).Cells(6).Value = datagridview1.Rows(TotalTotalRows).Cells(2).Value * datagridview1.Rows(TotalTotalRows).Cells(5).Value

                ' A quantity below FED_NoTaxableFrom flags the row F and leaves its amount out of
                ' Gst_subtotal. Otherwise price times quantity plus TotalDescuento is added.
                ' Gst_subtotal is later subtracted from SubTotal to give the amount passed to
                ' NORRELIX_GetTotalTps. Example: with a threshold of 6, quantity 2 is flagged F,
                ' while quantity 6 is added.
                If ArregloProductos(posicion_grinnei).FED_NoTaxableFrom > datagridview1.Rows(TotalTotalRows).Cells(2).Value Then
                    datagridview1.Rows(TotalTotalRows).Cells(7).Value = "F"
                Else
                    'taxes
                    Gst_subtotal += PricePerUnit * datagridview1.Rows(TotalTotalRows).Cells(2).Value + TotalDescuento
                    datagridview1.Rows(TotalTotalRows).Cells(7).Value = ""
                End If

                ' The same test runs against QC_NoTaxableFrom for Qst_subtotal. P is appended, so
                ' column 7 ends as "", "F", "P" or "FP".
                If ArregloProductos(posicion_grinnei).QC_NoTaxableFrom > datagridview1.Rows(TotalTotalRows).Cells(2).Value Then
                    datagridview1.Rows(TotalTotalRows).Cells(7).Value &= "P"
                Else
                    'TAXES
                    Qst_subtotal += PricePerUnit * datagridview1.Rows(TotalTotalRows).Cells(2).Value + TotalDescuento

                    datagridview1.Rows(TotalTotalRows).Cells(7).Value &= ""
                End If

                'Calculos
                ITEMSTOTAL = ITEMSTOTAL + datagridview1.Rows(TotalTotalRows).Cells(2).Value


                ' The quantity is padded to 3 characters with Codigos.RPAD, and the name is cut to
                ' its first 21 characters.
                NORRELIX_PROD_QUAN = datagridview1.Rows(TotalTotalRows).Cells(2).Value
                NORRELIX_Producto_Nom = datagridview1.Rows(TotalTotalRows).Cells(1).Value
                NORRELIX_PROD_QUAN = Codigos.RPAD(NORRELIX_PROD_QUAN, 3)

                If NORRELIX_Producto_Nom.Length > 21 Then
                    NORRELIX_Producto_Nom = NORRELIX_Producto_Nom.Substring(0, 21)
                End If

                ' Counts the rows that carry a product name.
                SubTotaldePorod += 1
            End If
            totalcantidad = 0
            ' Column 8 holds a combo id, or 0 for none. Every ArregloCombos entry with that id
            ' adds its ComboProducts_Total. When that total is nonzero, it is also tested against
            ' its product's thresholds using Combo_Product_Qty.
            ndex = datagridview1.Rows(TotalTotalRows).Cells(8).Value
            If ndex <> 0 Then
                For Each com As StrutureCombos In ArregloCombos
                    If com.Combo_id = ndex Then
                        totalcantidad += com.ComboProducts_Total
                        posicion_grinnei = BuscarIndice(com.Combo_Product_id)
                        If com.ComboProducts_Total <> 0 Then
                            If ArregloProductos(posicion_grinnei).FED_NoTaxableFrom > com.Combo_Product_Qty Then
                                'sin tax
                                com.ComboProducts_tax_ref = "F"
                            Else
                                'con tax
                                Gst_subtotal += com.ComboProducts_Total
                                com.ComboProducts_tax_ref = ""
                            End If

                            If ArregloProductos(posicion_grinnei).QC_NoTaxableFrom > com.Combo_Product_Qty Then
                                'Sin tax
                                com.ComboProducts_tax_ref += "P"
                            Else
                                'Con Tax
                                Qst_subtotal += com.ComboProducts_Total
                            End If
                        End If
                    End If
                Next


                ' A row's combo amounts are summed in totalcantidad first and then enter SubTotal
                ' once.
                SubTotal += totalcantidad
            End If

            TotalTotalRows += 1
        Next
        LabelREbate.Text = "0.00"

        ' Descuentazo keeps the discount-entry rebate for GenerarOrder. The label shows the raw
        ' value here and is formatted only when the grid is empty.
        Descuentazo = rebateproducto
        LabelREbate.Text = Descuentazo

        TotalTotalRows = 0

        ' SubTotal is rounded before the tax bases are taken, and each tax is rounded again after
        ' the calls. Example: 28.004 becomes 28.00, and with nothing subtracted both tax functions
        ' receive 28.00.
        SubTotal = Math.Round(SubTotal, 2)
        TOTALTPS = DataBase.NORRELIX_GetTotalTps(SubTotal - Gst_subtotal)
        TOTALTVQ = DataBase.NORRELIX_GetTotalTvq(SubTotal - Qst_subtotal)


        TOTALTPS = Math.Round(TOTALTPS, 2)
        TOTALTVQ = Math.Round(TOTALTVQ, 2)


            ' The grand total adds both taxes to the rounded subtotal, and the GRAN* copies are
            ' what GenerarOrder sends. Example: 28.00 + 1.40 + 2.79 = 32.19.
            DO_TOTAL = CDbl(TOTALTPS) + CDbl(TOTALTVQ) + CDbl((SubTotal))
            GRANSUBTOTAL = SubTotal
            GRANTOTAL = DO_TOTAL
            GRANTOTALTPS = TOTALTPS
            GRANTOTALTVQ = TOTALTVQ


            ' The displayed total also subtracts Descuento, which GRANTOTAL does not include.
            LTotalTotal1.Text = "$ " & Codigos.NORRELIX_MY_DECIMALFORMAT(DO_TOTAL - Descuento)
            LabelTPS.Text = Codigos.NORRELIX_MY_DECIMALFORMAT(TOTALTPS)

            LABELTVQ.Text = Codigos.NORRELIX_MY_DECIMALFORMAT(TOTALTVQ)
            LabelSUBTOTAL.Text = Codigos.NORRELIX_MY_DECIMALFORMAT(SubTotal)


            Items.Text = ITEMSTOTAL

        ' An empty grid clears DEVOLUCION and all discount state and disables hold saving and the
        ' percentage button. As a result, no discount from this sale remains for the next one.
        If datagridview1.Rows.Count = 0 Then
            'cuando no hay nada 
            DEVOLUCION = False
            Descuento = 0
            LabelREbate.Text = "00.00"
            LabelREbate.Text = Codigos.NORRELIX_MY_DECIMALFORMAT(0)
            SAVEHOLD.Enabled = False
            PorcenBoton.Enabled = False
            Descuentazo = 0
            PorcentajeDescuento = 0

        Else
            SAVEHOLD.Enabled = True
            PorcenBoton.Enabled = True

        End If
        ' With an active hold, its label is written to RichTextBox1 and the delete-hold button is
        ' enabled. VB string comparison treats Nothing and an empty string alike, so both tests
        ' agree.
        If Principal.ACTUALHOLDON <> "" Then

            NORRELIX_Module.FormatAndDisplayReceipt("##BMLO##" & DataBase.GetLabel("holdon", Nothing) & " :" & Principal.ACTUALHOLDON, RichTextBox1, False)
        End If

        If Principal.ACTUALHOLDON <> Nothing Then
            BotonEliminarHold.Enabled = True
        Else
            BotonEliminarHold.Enabled = False
        End If

        ' Lists each category marked Show with the quantity accumulated above.
        CATESLABEL.Text = ""
        For i = 0 To ControladorCategorias - 1
            If ArregloCategorias(i).Show Then CATESLABEL.Text &= ArregloCategorias(i).Description & " " & ArregloCategorias2(ArregloCategorias(i).IDCATE).Cantidad & "  "
        Next
        ' Every recalculation ends with these two calls, including one on an empty grid.
        ShowCurrentTransacionLabel()

        ClearPaymentInfo()


    End Sub
    ''' <summary>
    ''' Lowers the selected row's quantity by one, or removes the row after confirmation when it is
    ''' exactly 1. Either way, a journal entry records the row text before and after. It does
    ''' nothing while NORRELIX_ALLOW_UPADATE is False or the grid is empty, and a row with no name
    ''' is left alone.
    ''' </summary>
    Private Sub DisminuirCantidad(DataGridView1 As DataGridView)

        If NORRELIX_ALLOW_UPADATE = False Then
            Exit Sub
        End If
        If DataGridView1.Rows.Count <= 0 Then
            Exit Sub
        End If

        ' CurrentRow must be set here, and its index is read again for every cell access.
        If DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(1).Value <> Nothing Then
            Dim cant As Integer
            cant = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(2).Value


            ' Only a quantity of exactly 1 leads to deletion. A quantity of 3 becomes 2, and 0 or
            ' less also goes to the decrement branch.
            If cant - 1 = 0 Then

                Dim ConrmeacionEliminacion = New DiaSeguro

                ConrmeacionEliminacion.Label1.Text = DataBase.GetLabel("msg_item_delete", Nothing)
                Dim NombreProductoEliminar As String
                ' The name, row text and column 9 value are read before Remove, since the row is
                ' gone afterwards.
                NombreProductoEliminar = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(1).Value
                If ConrmeacionEliminacion.ShowDialog() = DialogResult.OK Then
                    ' A nonzero combo id in column 8 has its combo products cleared before the row
                    ' is removed.
                    If DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(8).Value <> 0 Then

                        Clear_Product_Combos(DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(8).Value)
                    End If


                    Dim xOLDROW As String = NORRELIX_Module.NORRELIX_DataGridViewRowToText(DataGridView1.CurrentRow)
                    Dim POSITIONDATA As Integer = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(9).Value
                    DataGridView1.Rows.Remove(DataGridView1.CurrentRow)
                    ' ResetDescuento runs here, before the journal entry, and again at the end, so
                    ' on this path it is called twice.
                    ResetDescuento(DataGridView1)

                    NORRELIX_JOURNAL.CreateJournalEntry(POSITIONDATA, "Produit supprimé  ", NombreProductoEliminar & vbCrLf & NORRELIX_Module.NORRELIX_GETLogTEXTTranssactionFromDatagrid(DataGridView1, xOLDROW, Nothing, GRANSUBTOTAL.ToString))

                End If
                ConrmeacionEliminacion.Dispose()
            Else

                Dim xNAME As String
                xNAME = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(1).Value
                Dim xOLDROW, xNEWROW As String
                Dim xNEWIROW As DataGridViewRow
                xOLDROW = NORRELIX_Module.NORRELIX_DataGridViewRowToText(DataGridView1.CurrentRow)
                ' The quantity and line total are updated in the grid before the new row is
                ' captured for the journal. The entry also records GRANSUBTOTAL as last computed.
                DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(2).Value = cant - 1

                DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(6).Value = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(5).Value * DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(2).Value


                xNEWIROW = DataGridView1.Rows(DataGridView1.CurrentRow.Index)
                NORRELIX_JOURNAL.CreateJournalEntry(DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(9).Value, "Produit modifié  ", xNAME & vbCrLf & NORRELIX_Module.NORRELIX_GETLogTEXTTranssactionFromDatagrid(DataGridView1, xOLDROW, xNEWIROW, GRANSUBTOTAL.ToString))

            End If
        End If
        ' Runs on every path past the guards, including a cancelled deletion.
        ResetDescuento(DataGridView1)


    End Sub

    ''' <summary>
    ''' Empties the product grid and DataGridOrders, resets ContadorOrdenesToPay and recomputes.
    ''' Totals, labels and discount state then take their empty-grid values.
    ''' </summary>
    Private Sub LimpiarGrid(DataGridView1 As DataGridView)
        Dim TotalTotalRows As Integer = 0

        DataGridView1.Rows.Clear()


        Dim contador As Integer
        contador = DataGridOrders.Rows.Count
        TotalTotalRows = 1
        ' Removes the first row once for each row counted before the loop, which empties
        ' DataGridOrders without any index shifting.
        Do While TotalTotalRows <= contador

            DataGridOrders.Rows.Remove(DataGridOrders.Rows(0))
            TotalTotalRows = TotalTotalRows + 1

        Loop
        ContadorOrdenesToPay = 0

        RefrescarCalulos(DataGridView1)
    End Sub

    ''' <summary>
    ''' Adds a row of six blank values whose name cell is Nothing, so RefrescarCalulos skips its
    ''' pricing.
    ''' </summary>
    Private Sub FilaVacia(DataGridView1 As DataGridView)
        'filas vacias 
        Dim row0() As String = {"", Nothing, "", "", "", ""}

        Dim rows As Object() = row0

        DataGridView1.Rows.Add(rows)
    End Sub
    ''' <summary>
    ''' Inserts one sale line into POS_TEMP, tagged with the current cashier id, on its own
    ''' connection. Price and total pass through CleanDotsCommas, and the other values are bound as
    ''' given. On failure the error is shown and logged with the SQL and the parameter JSON. The
    ''' connection is then disposed and the exception rethrown.
    ''' </summary>
    Private Sub INSERT_POS_TEMP_PRODUCTS(P_IDPRODUCT As String, P_PRODUCT_NAME As String, P_QUANTITY As String, P_PRICE As String, P_TOTAL As String, P_ORDEN As String, P_REVENUE_TAX_REF As String, P_COMBO As String)

        Dim INSERT_POS_TEMP_PRODUCTS As String = "
               INSERT INTO POS_TEMP (IDPRODUCT,PRODUCTNAME,QUANTITY,PRICE,TOTAL,orden,idcashier,revenue_tax_reference,combo) 
               VALUES (@P_IDPRODUCT,@P_PRODUCT_NAME,@P_QUANTITY,@P_PRICE,@P_TOTAL,@P_ORDEN,@P_ID_CASHIER,@P_REVENUE_TAX_REF,@P_COMBO)
              "
        Dim conectar As New MySqlConnection()
        conectar.ConnectionString = Principal.Coneccion
        Dim comando = New MySqlCommand(INSERT_POS_TEMP_PRODUCTS, conectar)
        Try
            conectar.Open()
            comando.Parameters.AddWithValue("@P_IDPRODUCT", P_IDPRODUCT)
            comando.Parameters.AddWithValue("@P_PRODUCT_NAME", P_PRODUCT_NAME)
            comando.Parameters.AddWithValue("@P_QUANTITY", P_QUANTITY)
            comando.Parameters.AddWithValue("@P_PRICE", NORRELIX_Module.CleanDotsCommas(P_PRICE))
            comando.Parameters.AddWithValue("@P_TOTAL", NORRELIX_Module.CleanDotsCommas(P_TOTAL))
            comando.Parameters.AddWithValue("@P_ORDEN", P_ORDEN)
            comando.Parameters.AddWithValue("@P_ID_CASHIER", Principal.IdCashier.ToString)
            comando.Parameters.AddWithValue("@P_REVENUE_TAX_REF", P_REVENUE_TAX_REF)
            '@P_COMBO
            comando.Parameters.AddWithValue("@P_COMBO", P_COMBO)
            ' Errors are shown, logged and rethrown, so GenerarOrder stops before the order is
            ' created if one insert fails.
            Dim dr As MySqlDataReader = comando.ExecuteReader()

        Catch ex As Exception
            MessageBox.Show("Error: " + ex.Message)
            DatabaseSql.LOG_RECORD_NORRELIX("FATAL Error: " & INSERT_POS_TEMP_PRODUCTS & " " & NORRELIX_Module.GetParametersJson(comando) & ex.Message, Me.GetType().FullName.ToString(), System.Reflection.MethodBase.GetCurrentMethod().Name)
            conectar.Dispose()
            Throw

        End Try

        ' On success, the connection is closed and disposed only if it is still open.
        If conectar.State = ConnectionState.Open Then
            conectar.Close()
            conectar.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Inserts a zero-valued DUMMY line at order position 1; GenerarOrder calls it when the grid
    ''' has no rows.
    ''' </summary>
    Private Sub CreateDUMMYPOS_TEMP_PRODUCT()
        INSERT_POS_TEMP_PRODUCTS(0, "DUMMY", 0, 0, 0, 1, "", 0)
    End Sub

    ''' <summary>
    ''' Writes the current sale to POS_TEMP and creates the order from the totals left by the last
    ''' RefrescarCalulos run. Temporary tables are cleared and the discount and combo arrays saved
    ''' first. Each row is then inserted with its position as orden.
    ''' </summary>
    Private Sub GenerarOrder(P_TIPO_PAGO As String, P_TOTAL_PAGADO As Double, P_VUELTO As Double, P_TIP As Double, P_TOTAL_CASH As Double, P_TOTAL_DEBIT As Double, P_TOTAL_CREDIT As Double, p_TOTAL_CHEQUE As Double, p_TOTAL_GIFT As Double, P_EXTRA_DEBIT As Double, P_TOTAL_ECOM As Double, P_TOTAL_ROUNDED As Double, P_FORMIMPR As String, P_MOD_IMPR As String, P_STATUS As String, DataGridView1 As DataGridView)

        DatabaseSql.BorrarTemporal()
        DatabaseSql.BorrarTemporalDescuento()
        DataBase.Salvar_arreglo_descuento_temp()
        DataBase.Salvar_arreglo_combos_temp(ArregloCombos)
        Dim index As Integer = 0
        Dim P_VOID_TRANS As String = "No"
        Try
            For Each row As DataGridViewRow In DataGridView1.Rows

                Dim letra As String
                letra = DataGridView1.Rows(index).Cells(7).Value
                ' Single tax flags are padded to two characters, so F keeps the left place and P
                ' the right. "F" becomes "F " and "P" becomes " P", while "FP" and "" pass
                ' unchanged.
                If letra = "F" Then
                    letra += " "

                ElseIf letra = "P" Then
                    letra = " " + letra
                End If

                INSERT_POS_TEMP_PRODUCTS(DataGridView1.Rows(index).Cells(0).Value, DataGridView1.Rows(index).Cells(1).Value, DataGridView1.Rows(index).Cells(2).Value, DataGridView1.Rows(index).Cells(5).Value, DataGridView1.Rows(index).Cells(6).Value, index.ToString, letra, DataGridView1.Rows(index).Cells(8).Value)
                index += 1
            Next
            ' An empty grid still gets one placeholder line in POS_TEMP.
            If DataGridView1.Rows.Count = 0 Then
                CreateDUMMYPOS_TEMP_PRODUCT()
            End If
            ' A cancelled transaction is sent with the void flag set to Yes.
            If P_TIPO_PAGO = "CANCELED-TRANS" Then
                P_VOID_TRANS = "Yes"
            End If
            ' ERROR_GAVE takes the create call's result. The insert and update flags are
            ' re-enabled only when no exception has been raised up to here.
            ERROR_GAVE = NORRELIX_Module.NORRELIX_CREATE_ORDER(P_TIPO_PAGO, P_TOTAL_PAGADO, P_VUELTO, P_TIP, P_TOTAL_CASH, P_TOTAL_DEBIT, P_TOTAL_CREDIT, p_TOTAL_CHEQUE, p_TOTAL_GIFT, GRANSUBTOTAL, GRANTOTALTPS, GRANTOTALTVQ, GRANTOTAL, Descuentazo, PorcentajeDescuento, P_EXTRA_DEBIT, TotalCashBack, P_TOTAL_ECOM, P_TOTAL_ROUNDED, Principal.NORRELIX_TrainingMode_string, Principal.Purchase_ref_modifying, P_FORMIMPR, P_MOD_IMPR, P_STATUS, Principal.NORRELIX_TIME_ZONE, Principal.WEBSRM_TIME_ZONE, P_VOID_TRANS)

            ULTIMOVUELTO.Text = DataBase.GetLabel("lbl_Last_Change", Nothing) & ": " & Math.Round(VUELTO, 2) & " , " & DataBase.GetLabel("lbl_Last_Transaction", Nothing) & ": " & Math.Round(GRANTOTAL, 2) & " $   " & TimeOfDay
            NORRELIX_ALLOW_INSERT = True
            NORRELIX_ALLOW_UPADATE = True
        Catch ex As Exception
            ' Any failure, including a rethrown insert error, sets ERROR_GAVE and logs the message
            ' with NumeroOrden. The insert and update flags keep their current values.
            ERROR_GAVE = True
            MessageBox.Show("Error: " + ex.Message)
            DatabaseSql.LOG_RECORD_NORRELIX("FATAL Error: " & ex.Message & " " & NumeroOrden, Me.GetType().FullName.ToString(), System.Reflection.MethodBase.GetCurrentMethod().Name)

        End Try
    End Sub


End Class
