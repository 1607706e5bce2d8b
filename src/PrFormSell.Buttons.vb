' Button, timer and helper handlers for the point-of-sale form. Most handlers first collapse
' ExpandablePanel1 and then pass DataGridView1 to shared sale routines (sell, discount, hold,
' quantity change, cancel), which work on the grid and on flags kept on Principal. The "Vender"
' button either runs a normal sale or, when Principal.Purchase_ref_modifying holds a purchase,
' posts a partial refund with journal entries, a Revenue Quebec send and a printed receipt, and
' then resets the screen. The two timers cooperate: EcomNewOrderTimer polls for e-commerce orders,
' and Timer_BlockScreen locks the screen; dialogs pause both and restore them afterwards. An
' in-memory combo list, ArregloCombos, is searched, filtered and numbered by small helpers.
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.Linq
Imports DevComponents.DotNetBar.Metro.Rendering
Imports DevComponents.DotNetBar.Rendering
Imports Microsoft.VisualBasic.Devices
Imports MySql.Data.Types
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports SEV_Demo

Partial Public Class PrFormSell
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marks every order listed in DataGridOrders as paid and links it to IDPURCHASE. Cell 2 holds
    ''' the person id and cell 3 the order id. Each row gets its own connection and command. A
    ''' failure on one row is shown and logged, and the loop goes on to the next row, so some orders
    ''' can end up updated and others not.
    ''' </summary>
    Private Sub ActualizarOrdenesPagadas(IDPURCHASE As Integer)
        For Each row In DataGridOrders.Rows
            Dim con1 As New MySql.Data.MySqlClient.MySqlConnection
            con1.ConnectionString = Principal.Coneccion

            Dim QUERY As String = "update POS_Orders set idpurchase = @idpurchase,  paid='Y' where person_id = @person_id And Order_id =@order_id"
            Dim comando As New MySql.Data.MySqlClient.MySqlCommand(QUERY, con1)
            comando.Parameters.AddWithValue("@idpurchase", IDPURCHASE)
            comando.Parameters.AddWithValue("@person_id", row.Cells(2).value)
            comando.Parameters.AddWithValue("@order_id", row.Cells(3).value)
            Try
                con1.Open()
                comando.ExecuteNonQuery()
                If con1.State = ConnectionState.Open Then
                    con1.Close()
                End If
            Catch ex As Exception
                MessageBox.Show("Error: " & ex.Message)
                DatabaseSql.LOG_RECORD_NORRELIX(QUERY & " -> " & ex.Message, "", "")
                If con1.State = ConnectionState.Open Then
                    con1.Close()
                End If

            End Try
            ' The connection is closed here on both the success path and the error path, so the
            ' Dispose calls below always act on a closed connection.
            If con1.State = ConnectionState.Open Then
                con1.Close()
            End If
            con1.Dispose()
            comando.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Closes the sale screen and returns to Principal. Purchases not yet sent to Revenue Quebec
    ''' are offered first. Closing is refused while a transaction is open.
    ''' </summary>
    Private Sub Button6_Click_3(sender As Object, e As EventArgs) Handles ButtonSalir.Click
        If RevenueQuebec.GetPurchasesNotSentRevenueQuebecCount > 0 Then

            Dim dd As New DiaPendingRevenue
            dd.ShowDialog()
            dd.Dispose()
            ShowStatusRevenue()

        End If
        ExpandablePanel1.Expanded = False

        Dim a As New DiaSeguro
        If Not Principal.Transsaction_Open Then
            a.Label1.Text = DataBase.GetLabel("msg_close_app", Nothing)
            If a.ShowDialog = DialogResult.OK Then
                Principal.b14.Enabled = Enabled
                Dispose()
                Me.Close()
                Principal.Show()
                NORRELIX_Module.Cancel_CurrentTranssaction()
                ShowCurrentTransacionLabel()
                Principal.ShowStatusRevenue()
            End If
        Else
            Codigos.ShowError(DataBase.GetLabel("msg_must_finish_curr_trans", Nothing))
        End If

    End Sub

    Private Sub ButtonX4_Click(sender As Object, e As EventArgs)
        ExpandablePanel1.Expanded = False
        ImprimirRecibosAnteriores()
    End Sub
    ''' <summary>
    ''' The polling timer is off while the discount routine runs and is started again once it
    ''' returns.
    ''' </summary>
    Private Sub ButtonX1_Click(sender As Object, e As EventArgs)
        EcomNewOrderTimer.Enabled = False
        ExpandablePanel1.Expanded = False
        HacerDescuentos(DataGridView1)
        EcomNewOrderTimer.Enabled = True
    End Sub
    Private Sub ButtonX1_Click_2(sender As Object, e As EventArgs) Handles SAVEHOLD.Click
        ExpandablePanel1.Expanded = False
        SalvarNuevoHoldOn(DataGridView1)
    End Sub

    Private Sub ButtonX24_Click_1(sender As Object, e As EventArgs) Handles ButtonEliminar.Click
        ExpandablePanel1.Expanded = False
        Eliminar_Item(DataGridView1)
        RefrescarCalulos(DataGridView1)
        ExpandablePanel1.Expanded = False
    End Sub
    Private Sub ButtonX24_Click_2(sender As Object, e As EventArgs) Handles ButtonAgregar.Click
        ' NORRELIX_ALLOW_UPADATE is cleared when an e-commerce hold is loaded, so quantities of
        ' such an order cannot be raised from here.
        If NORRELIX_ALLOW_UPADATE Then
            ExpandablePanel1.Expanded = False
            AgregarCantidad(DataGridView1, True)
            RefrescarCalulos(DataGridView1)
            ExpandablePanel1.Expanded = False
        End If
    End Sub
    Private Sub ButtonX25_Click(sender As Object, e As EventArgs) Handles ButtonMenos1.Click
        ' The same e-commerce lock as the +1 button.
        If NORRELIX_ALLOW_UPADATE Then
            ExpandablePanel1.Expanded = False
            DisminuirCantidad(DataGridView1)
            RefrescarCalulos(DataGridView1)
            ExpandablePanel1.Expanded = False
        End If
    End Sub


    Private Sub ButtonX27_Click(sender As Object, e As EventArgs) Handles ButtonCancelar.Click
        ExpandablePanel1.Expanded = False
        ' Cancelling does nothing when no transaction is open.
        If Principal.Transsaction_Open Then
            CANCELAR(True, DataGridView1)
        End If

    End Sub

    ''' <summary>
    ''' Adds up column 2 over the grid rows, skipping the new-row placeholder and any non-numeric
    ''' cell. For example, rows holding 2, 3 and "abc" give 5. It is compared with the original
    ''' order's item count when deciding whether a partial refund has changed anything.
    ''' </summary>
    Private Function GetCurrentCountItems(DataGridview1 As DataGridView) As Integer
        Dim result As Integer = 0
        For Each row As DataGridViewRow In DataGridview1.Rows
            If Not row.IsNewRow Then
                If IsNumeric(row.Cells(2).Value) Then
                    result = result + Convert.ToInt32(row.Cells(2).Value)
                End If
            End If
        Next
        Return result
    End Function


    Private Sub ButtonX26_Click(sender As Object, e As EventArgs) Handles ButtonVender.Click
        ExpandablePanel1.Expanded = False
        ' The partial-refund path runs only when a purchase reference is set and the
        ' payment-type-change flag is off. With the flag on, the Else branch runs an ordinary sale
        ' instead.
        If Principal.Purchase_ref_modifying <> 0 And Not Principal.Purchase_ref_modifying_PAYMENT_TYPE Then
            If Codigos.YesNo(DataBase.GetLabel("msg_partial_refund_conf", Nothing)) Then

                'Create the Partial Refund entery JOURNAL 
                Dim JOURNAL_ID As Integer = NORRELIX_JOURNAL.GetJournalNextAvailableId()
                NORRELIX_JOURNAL.CreateJournalEntry(JOURNAL_ID, "CREDIT NOTE", "remboursement partiel")

                Dim Order_Original_Vieja = NORRELIX_Module.NORRELIX_GetOrderFromDB(Principal.Purchase_ref_modifying)

                ' The refund goes ahead only when the grid's item total differs from the stored
                ' order's "items". For example, 5 originally and 3 now proceeds, while 5 and 5
                ' does nothing further, although the journal entry above has already been created.
                If CDbl(Order_Original_Vieja("items").ToString) <> GetCurrentCountItems(DataGridView1) Then

                    Dim contador As Integer = 0
                    ' The temporary product table is emptied before the grid is copied into it, so
                    ' only the current rows are refunded.
                    DatabaseSql.BorrarTemporal()
                    ' A line that fails to insert is shown and logged there; the refund is not posted.
                    Try
                        For Each row As DataGridViewRow In DataGridView1.Rows
                            ' Column 7 holds a one-letter code. "F" is padded to "F " and "P" to "
                            ' P" before insertion, and any other value is passed through
                            ' unchanged.
                            Dim Cantidad As String = DataGridView1.Rows(contador).Cells(7).Value
                            If Cantidad = "F" Then
                                Cantidad = Cantidad & " "
                            ElseIf Cantidad = "P" Then
                                Cantidad = " " & Cantidad
                            End If
                            ' Columns 0, 1, 2, 5, 6 and 8 are copied. The running index contador
                            ' is passed as the line number, so lines are numbered from "0" in grid
                            ' order.
                            Me.INSERT_POS_TEMP_PRODUCTS(
                                DataGridView1.Rows(contador).Cells(0).Value,
                                DataGridView1.Rows(contador).Cells(1).Value,
                                DataGridView1.Rows(contador).Cells(2).Value,
                                DataGridView1.Rows(contador).Cells(5).Value,
                                DataGridView1.Rows(contador).Cells(6).Value,
                                contador.ToString,
                                Cantidad,
                                DataGridView1.Rows(contador).Cells(8).Value)
                            contador = contador + 1
                        Next
                    Catch ex As Exception
                        Exit Sub
                    End Try
                    ' Posts the refund against the original purchase using the form's current
                    ' grand totals (TPS, TVQ, subtotal, total) and both time-zone settings.
                    NORRELIX_Module.NORRELIX_PARTIAL_REFUND(Principal.Purchase_ref_modifying, GRANTOTALTPS, GRANTOTALTVQ, GRANSUBTOTAL, GRANTOTAL, "PAP", Principal.NORRELIX_TIME_ZONE, Principal.WEBSRM_TIME_ZONE)
                    ' This must stay after NORRELIX_PARTIAL_REFUND. The number read here is used for
                    ' the journal, the tax report and the printed receipt.
                    Dim recibo As Integer = DatabaseSql.GetUltimoNumeroOrder
                    Dim transsaccion As String = "CREDIT NOTE"
                    ' The same JOURNAL_ID is used for both entries, so the refund's opening and
                    ' closing entries are saved together with the receipt number below.
                    NORRELIX_JOURNAL.CreateJournalEntry(JOURNAL_ID, "CREDIT NOTE", "Transaction " &
                                    transsaccion & " Receipt : " & recibo.ToString)

                    NORRELIX_JOURNAL.SaveJournalToDB(JOURNAL_ID, recibo.ToString)

                    RevenueQuebec.SendOrderToRevenueQuebec(recibo)
                    ShowStatusRevenue()
                    GenerarRecibo2(recibo)

                    ' Everything below returns the screen to a normal sale. Setting
                    ' Purchase_ref_modifying to 0 ends partial-refund mode. The two NORRELIX_ALLOW
                    ' flags undo the lock an e-commerce hold sets.
                    Button7.Visible = True
                    Button7.Enabled = True
                    LimpiarGrid(DataGridView1)
                    RefrescarCalulos(DataGridView1)
                    TotalCashBack = 0
                    Descuentazo = 0
                    PorcentajeDescuento = 0
                    LabelREbate.Text = "0.00"
                    DataGridOrders.Visible = False
                    Principal.Purchase_ref_modifying = 0
                    Principal.Transsaction_Open = False
                    ClearCombosArray()
                    ResetBlockScreen()
                    MySql.Data.MySqlClient.MySqlConnection.ClearAllPools()
                    ExpandablePanel1.Expanded = False
                    RevenueQuebec.WebSRMErrorChecktoShow()
                    NORRELIX_ALLOW_INSERT = True
                    NORRELIX_ALLOW_UPADATE = True
                    ShowCurrentTransacionLabel()
                End If
            End If
        Else
            ' The normal sale path. Here only the lock timer, the connection pools, the panel, the
            ' WebSRM error check and the status label are refreshed. Grid and flag cleanup is left
            ' to Vender.
            Vender(DataGridView1)
            ResetBlockScreen()
            MySql.Data.MySqlClient.MySqlConnection.ClearAllPools()
            ExpandablePanel1.Expanded = False
            RevenueQuebec.WebSRMErrorChecktoShow()
            ShowCurrentTransacionLabel()
        End If
    End Sub

    Private Sub Timer_BlockScreen_Tick(sender As Object, e As EventArgs) Handles Timer_BlockScreen.Tick
        LockScreen(True)
    End Sub
    ''' <summary>
    ''' Shared by the manual lock button and the idle timer (auto = True). It logs the logout,
    ''' closes the other modal dialogs, hides this form and blocks on DiaUnlockScreen. Once
    ''' unlocked, it reloads the user fields from Principal, logs the login and restarts the idle
    ''' countdown.
    ''' </summary>
    Private Sub LockScreen(Optional auto As Boolean = False)
        TimerSoundREpetition.Enabled = False
        Dim logged_type As String = ""
        If auto Then
            logged_type = "Automatiquement par le protecteur d'écran."
            DatabaseSql.LOG_RECORD_NORRELIX_USERS_LOGGEDOUTAUTO()
        Else
            DatabaseSql.LOG_RECORD_NORRELIX_USERS_LOGGEDOUT()
        End If

        ' ToList takes a snapshot first, because closing a form removes it from
        ' Application.OpenForms and would otherwise change the collection while it is being
        ' enumerated. Only modal forms other than this one and the form named "Principal" are
        ' closed.
        For Each openForm As Form In Application.OpenForms.OfType(Of Form).ToList()
            If openForm.Modal = True Then
                If openForm IsNot Me Then
                    If Not openForm.Name = "Principal" Then
                        openForm.Close()
                    End If

                End If
            End If
        Next

        Me.Hide()
        ' The idle timer is stopped so that it cannot fire again while the unlock dialog is
        ' already showing.
        Timer_BlockScreen.Enabled = False
        Dim dia As New DiaUnlockScreen
        dia.BringToFront()
        dia.ShowDialog()
        Me.Show()
        ' These fields are read after the dialog returns, so they show whatever user
        ' Principal.CurrentUser holds at that point.
        Usuario = Principal.CurrentUser.full_name
        CodUsuario = Principal.CurrentUser.id

        LUSUARIO.Text = Principal.CurrentUser.first_name & " Agissant en tant que " & Principal.CurrentRevenueUser.UserName

        DatabaseSql.LOG_RECORD_NORRELIX_USERS_LOGGEDIN()

        ResetBlockScreen()
        Traducir()
        ' The sound repetition timer is switched off again, in case a polling tick turned it on
        ' while the screen was locked.
        TimerSoundREpetition.Enabled = False
    End Sub
    ''' <summary>
    ''' Restarts the idle countdown only when auto-lock is configured; otherwise the timer is left
    ''' as it is. Stop followed by Start makes the full interval count from now. The setting is in
    ''' minutes, so a value of 5 gives 5 × 60000 = 300000 ms.
    ''' </summary>
    Private Sub ResetBlockScreen()
        If Principal.AutoBlockScreen = True Then
            Timer_BlockScreen.Stop()
            Timer_BlockScreen.Enabled = Principal.AutoBlockScreen
            Timer_BlockScreen.Interval = Principal.AutoBlockScreenInterval * 60000
            Timer_BlockScreen.Start()
        End If
    End Sub
    ''' <summary>
    ''' Manual lock. It first offers the pending Revenue Quebec purchases, as the exit button does,
    ''' and then locks without the auto flag, so the manual logout is logged.
    ''' </summary>
    Private Sub ButtonX24_Click_3(sender As Object, e As EventArgs) Handles ButtonX24.Click
        If RevenueQuebec.GetPurchasesNotSentRevenueQuebecCount > 0 Then
            Dim dd As New DiaPendingRevenue
            dd.ShowDialog()
            dd.Dispose()

            ShowStatusRevenue()
        End If
        ExpandablePanel1.Expanded = False
        LockScreen()
    End Sub
    ''' <summary>
    ''' Reloads every visible caption through DataBase.GetLabel. It runs again after each unlock.
    ''' </summary>
    Private Sub Traducir()
        Label3.Text = DataBase.GetLabel("rebate", Nothing)
        Label4.Text = DataBase.GetLabel("tax_tvq", Nothing)
        Label5.Text = DataBase.GetLabel("TAX_TPS", Nothing)
        Labe5.Text = DataBase.GetLabel("subtotal", Nothing)
        Label7.Text = DataBase.GetLabel("articles", Nothing)
        ButtonHoldOn.Text = DataBase.GetLabel("holdon", Nothing)
        SAVEHOLD.Text = DataBase.GetLabel("holdon", Nothing)
        BotonEliminarHold.Text = DataBase.GetLabel("delhold", Nothing)
        NoDescuentoboton.Text = DataBase.GetLabel("lbl_clear_disc", Nothing)
        PorcenBoton.Text = DataBase.GetLabel("lbl_discounts", Nothing)
        Button7.Text = DataBase.GetLabel("bills", Nothing)
        Button13.Text = DataBase.GetLabel("lbl_Withdrawal", Nothing)
        Button10.Text = DataBase.GetLabel("lbl_CashAdm", Nothing)
        Button9.Text = DataBase.GetLabel("lbl_totals", Nothing)
        Button3.Text = DataBase.GetLabel("orders", Nothing)
        Button6.Text = DataBase.GetLabel("ecomn", Nothing)
        Button5.Text = DataBase.GetLabel("Admin", Nothing)
        ExpandablePanel1.Text = DataBase.GetLabel("operations", Nothing)
        Button12.Text = DataBase.GetLabel("change_price", Nothing)
        Button2.Text = DataBase.GetLabel("pending_transs_rq", Nothing)
        Button4.Text = DataBase.GetLabel("WebSRMErrors", Nothing)
        Button14.Text = DataBase.GetLabel("training_mode", Nothing)
    End Sub
    ''' <summary>
    ''' Switching tabs resets the discount array counter kept on Principal.
    ''' </summary>
    Private Sub TabControl2_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs)
        Principal.ContadorArregloDescuentos = 0
    End Sub
    Private Sub ButtonX5_Click_1(sender As Object, e As EventArgs) Handles ButtonX5.Click
        Dim a As New DiaFindPersonas
        a.ShowDialog()
    End Sub
    Private Sub ButtonX3_Click(sender As Object, e As EventArgs)
        ExpandablePanel1.Expanded = False
        Dim a As New DiaCashControl
        a.ShowDialog()
        a.Dispose()
    End Sub
    ''' <summary>
    ''' Polls for new e-commerce orders. Sound is suppressed while the unlock screen is open or a
    ''' transaction is in progress. New order names are listed in RichTextBox1 using the "##RSL##"
    ''' and "##RSLR##" markers that FormatAndDisplayReceipt receives.
    ''' </summary>
    Private Sub TimerOrdenesInternet_Tick_1(sender As Object, e As EventArgs) Handles EcomNewOrderTimer.Tick

        Dim sound_allow = True

        For Each f As Form In Application.OpenForms().OfType(Of Form)().ToList
            If f.Name = "DiaUnlockScreen" Then
                sound_allow = False
            End If
        Next

        ' The timer is disabled during the check and enabled again at the end, so the next
        ' interval counts from when this check finishes.
        EcomNewOrderTimer.Enabled = False

        If Principal.Transsaction_Open Then
            sound_allow = False
        End If

        Dim NORRELIX_EcomOrders = NORRELIX_CMS.CheckNewEcomOrders(sound_allow)
        ' The hold button is refreshed on every tick, so it becomes available as soon as this
        ' cashier has at least one hold.
        ButtonHoldOn.Enabled = PersonasHoldOnAmount(IdCashier) > 0
        Dim thereisneworders As Boolean = False

        Dim new_ecom_orders_text As String
        For Each Order As NORRELIX_CMS.NORRELIX_Order In NORRELIX_EcomOrders
            new_ecom_orders_text = new_ecom_orders_text & "##RSL##" & Order.name & vbCrLf
            thereisneworders = True
        Next

        ' When there are no new orders this label is never assigned before it is passed to
        ' FormatAndDisplayReceipt.
        Dim NEW_ecom_label As String

        If thereisneworders Then
            NEW_ecom_label = "##RSLR##" & DataBase.GetLabel("you_have_orders_coming", Nothing) & vbCrLf & new_ecom_orders_text
        End If

        ' During an open transaction sound_allow was false for the check, so the new-order sound
        ' is played here instead.
        If thereisneworders And Principal.Transsaction_Open Then
            NORRELIX_Module.NORRELIX_PlaySystemSoundNewOrder()
        End If

        ' Repeating sound starts only while the idle lock timer is off.
        If Not Timer_BlockScreen.Enabled And thereisneworders Then
            TimerSoundREpetition.Enabled = True
        End If


        NORRELIX_Module.FormatAndDisplayReceipt(NEW_ecom_label, RichTextBox1, False)

        EcomNewOrderTimer.Enabled = True
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs)
        ExpandablePanel1.Expanded = False
        Dim a As New DiaBackOffice
        a.ShowDialog()
        a.Dispose()
    End Sub

    ''' <summary>
    ''' Both timers are paused while the dialog is open, so neither a poll nor an automatic lock
    ''' happens behind it. The lock timer is then set back to the configured auto-lock state.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        EcomNewOrderTimer.Enabled = False
        Timer_BlockScreen.Enabled = False
        ExpandablePanel1.Expanded = False
        Dim a As New DiaOrders
        a.ShowDialog()
        a.Dispose()
        EcomNewOrderTimer.Enabled = True
        Timer_BlockScreen.Enabled = Principal.AutoBlockScreen
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        EcomNewOrderTimer.Enabled = False
        Timer_BlockScreen.Enabled = False
        ExpandablePanel1.Expanded = False
        Dim a As New DiaOrdersAcknowledge
        a.ShowDialog()
        a.Dispose()
        ' Acknowledged orders are now holds.
        ButtonHoldOn.Enabled = PersonasHoldOnAmount(IdCashier) > 0
        EcomNewOrderTimer.Enabled = True
        Timer_BlockScreen.Enabled = Principal.AutoBlockScreen
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        EcomNewOrderTimer.Enabled = False
        ExpandablePanel1.Expanded = False
        Dim a As New DiaCashControl
        a.ShowDialog()
        a.Dispose()
        EcomNewOrderTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Reprinting can change which purchases are pending, so the Revenue Quebec status is refreshed
    ''' afterwards.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ExpandablePanel1.Expanded = False
        ImprimirRecibosAnteriores()
        ShowStatusRevenue()
    End Sub

    Private Sub Button12_Click_2(sender As Object, e As EventArgs)
        EcomNewOrderTimer.Enabled = False
        ExpandablePanel1.Expanded = False

        Dim buscorecibo As New DiaReciboFind
        ' The old order is loaded only when a receipt is confirmed in DiaReciboFind.
        If buscorecibo.ShowDialog = DialogResult.OK Then
            Dim NUMERO As Integer = buscorecibo.NumeroOrden
            CargarOrdenVieja(NUMERO)
        End If
        ExpandablePanel1.Expanded = False
        EcomNewOrderTimer.Enabled = True
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles BotonEliminarHold.Click
        ExpandablePanel1.Expanded = False
        DeleteHoldon(DataGridView1)
    End Sub

    ''' <summary>
    ''' Loads a saved hold into the grid. The dialog opens only when this cashier has holds and no
    ''' e-commerce order is being processed; otherwise the button is disabled. The chosen hold's
    ''' name and creation date are kept on Principal.
    ''' </summary>
    Private Sub Button9_Click_1(sender As Object, e As EventArgs) Handles ButtonHoldOn.Click
        ExpandablePanel1.Expanded = False
        EcomNewOrderTimer.Enabled = False
        If (DatabaseSql.PersonasHoldOnAmount(IdCashier) > 0) And Not NORRELIX_PROCESSING_ECOM Then
            ExpandablePanel1.Expanded = False
            ButtonHoldOn.Enabled = True
            Dim holdon As New DiaHoldOn
            If holdon.ShowDialog = DialogResult.OK Then
                Principal.ACTUALHOLDON = holdon.Persona
                Principal.HOldOnCreationDate = holdon.CreatedDate

                CargarHoldOn(holdon.Persona, DataGridView1)
                ' An e-commerce hold locks the grid. NORRELIX_ALLOW_UPADATE gates the +1 and -1
                ' buttons, and the processing flags keep other holds from being opened until it is
                ' done.
                If holdon.ISEcom Then
                    NORRELIX_ALLOW_INSERT = False
                    NORRELIX_ALLOW_UPADATE = False
                    NORRELIX_PROCESSING_ECOM = True
                    NORRELIX_PROCESSING_ECOM_NAME = holdon.Persona
                    NORRELIX_PROCESSING_ECOM_TIPS = holdon.Total_tips
                End If
                ' Selecting the first row gives ShowCurrentCombo a current row to work with.
                If DataGridView1.Rows.Count > 0 Then
                    DataGridView1.Rows(0).Selected = True
                End If
                ShowCurrentCombo()
            End If

        Else
            ButtonHoldOn.Enabled = False
        End If
        EcomNewOrderTimer.Enabled = True
    End Sub

    Private Sub Button9_Click_2(sender As Object, e As EventArgs) Handles Button9.Click
        EcomNewOrderTimer.Enabled = False
        ExpandablePanel1.Expanded = False
        Dim a As New DiaTotals
        a.ShowDialog()
        a.Dispose()
        EcomNewOrderTimer.Enabled = True
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        ExpandablePanel1.Expanded = False
        CierreParcial()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles NoDescuentoboton.Click
        ExpandablePanel1.Expanded = False
        ResetDescuento(DataGridView1)
    End Sub

    Private Sub Button14_Click_1(sender As Object, e As EventArgs) Handles PorcenBoton.Click
        EcomNewOrderTimer.Enabled = False
        ExpandablePanel1.Expanded = False
        HacerDescuentos(DataGridView1)
        EcomNewOrderTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Returns True when any entry in ArregloCombos belongs to Product_id. The HashSet collects
    ''' distinct combo ids, but any non-empty set gives True. For example, a product appearing in
    ''' combos 2 and 5 gives True, and a product appearing in none gives False.
    ''' </summary>
    Private Function Validadate_Product_Combos(Product_id As Integer) As Boolean
        Dim combo_ids As New HashSet(Of Integer)

        For Each item In ArregloCombos
            If item.Product_id = Product_id Then
                combo_ids.Add(item.Combo_id)
            End If
        Next
        If combo_ids.Count = 0 Then
            Return False
        Else
            Dim combosetUnited = combo_ids.Count >= 1
            Return combosetUnited
        End If
    End Function

    ''' <summary>
    ''' Replaces ArregloCombos with a copy that leaves out every entry of combo_id, and returns
    ''' whether any entries remain. For example, ids [1, 1, 2] cleared of 1 leave [2] and return
    ''' True.
    ''' </summary>
    Private Function Clear_Product_Combos(combo_id As Integer) As Boolean
        Dim filteredCombos As New List(Of StrutureCombos)()
        For Each combo As StrutureCombos In ArregloCombos
            If combo.Combo_id <> combo_id Then
                filteredCombos.Add(combo)
            End If
        Next
        ArregloCombos = filteredCombos
        Return filteredCombos.Count <> 0
    End Function

    ''' <summary>
    ''' Returns the Combo_id of the last entry in list order, not the largest, or 0 when the list is
    ''' empty. For ids [3, 1] it returns 1.
    ''' </summary>
    Private Function GetLastComboID() As Integer
        Dim lastComboId As Integer = 0
        For Each combo As StrutureCombos In ArregloCombos
            lastComboId = combo.Combo_id
        Next
        Return lastComboId
    End Function

    ''' <summary>
    ''' Returns one more than the largest Combo_id, so a new combo never reuses a number. For ids
    ''' [3, 1] it returns 4, and for an empty list it returns 1.
    ''' </summary>
    Private Function GetNewComboID() As Integer
        Dim Maxcombo_id As Integer = 0
        For Each combo As StrutureCombos In ArregloCombos
            If combo.Combo_id > Maxcombo_id Then
                Maxcombo_id = combo.Combo_id
            End If
        Next
        Return Maxcombo_id + 1
    End Function
    Private Sub ShowCombosContent()
        Dim contentBuilder As System.Text.StringBuilder = New System.Text.StringBuilder()

        For Each item In ArregloCombos
            ' Entries with Combo_id 0 are skipped. If every entry is skipped, the builder stays
            ' empty and the "no combo" label is shown instead.
            If item.Combo_id = 0 Then
                Continue For
            End If

            contentBuilder.AppendFormat("Combo ID: {0}", item.Combo_id).AppendLine()
            contentBuilder.AppendFormat("Product ID: {0}", item.Product_id).AppendLine()
            contentBuilder.AppendFormat("Combo Product ID: {0}", item.Combo_Product_id).AppendLine()
            contentBuilder.AppendFormat("Product Name: {0}", item.Combo_Product_Name).AppendLine()
            contentBuilder.AppendFormat("Quantity: {0}", item.Combo_Product_Qty).AppendLine()
            contentBuilder.AppendFormat("Total: {0}", item.ComboProducts_Total).AppendLine()
            contentBuilder.AppendLine()
        Next

        Dim finalReceiptText = contentBuilder.ToString()

        If finalReceiptText = "" Then
            Informacion.Text = DataBase.GetLabel("msg_nocombo_found", Nothing)
        Else
            NORRELIX_Module.FormatAndDisplayReceipt(finalReceiptText, Informacion, True)
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        RevenueQuebec.SendOrderToRevenueQuebec(76)
    End Sub

    ''' <summary>
    ''' Runs the form's load routine again to refresh the screen.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ExpandablePanel1.Expanded = False
        FormLoad(sender, e)
    End Sub

    ''' <summary>
    ''' Sets the transaction captions. Later checks override earlier ones: a payment-type change
    ''' replaces the partial-refund caption, which in turn replaces the open-transaction caption.
    ''' The training-mode prefix is added only to Label_transsacion.
    ''' </summary>
    Private Sub ShowCurrentTransacionLabel()
        Dim trainingModeText As String = ""
        Dim TopModeText As String = ""

        If Principal.NORRELIX_TrainingMode Then
            trainingModeText = DataBase.GetLabel("training_mode", Nothing) & " -> "
        Else
            trainingModeText = ""
        End If

        Dim ModeType As String = ""


        If Principal.Transsaction_Open Then
            Label_transsacion.Text = trainingModeText & DataBase.GetLabel("msg_trans_openned", Nothing)
            MSG_transsac.Text = DataBase.GetLabel("Closing Receipt", Nothing)
        Else
            Label_transsacion.Text = trainingModeText & ""
            MSG_transsac.Text = ""
        End If
        If Principal.Purchase_ref_modifying <> 0 Then
            MSG_transsac.Text = DataBase.GetLabel("Partial Refund", Nothing)
        End If
        If Principal.Purchase_ref_modifying_PAYMENT_TYPE Then
            MSG_transsac.Text = DataBase.GetLabel("Change Type of Payment", Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Training mode can be toggled only between transactions. The boolean and its "Yes"/"No"
    ''' string are changed together, and each change is logged to the user log.
    ''' </summary>
    Private Sub SwitchTrainingMode()
        If Not Principal.Transsaction_Open Then
            If Principal.NORRELIX_TrainingMode Then
                Principal.NORRELIX_TrainingMode = False
                Principal.NORRELIX_TrainingMode_string = "No"
                DatabaseSql.LOG_RECORD_NORRELIX_USERS("L'utilisateur a désactivé le mode formation")
            Else
                Principal.NORRELIX_TrainingMode = True
                Principal.NORRELIX_TrainingMode_string = "Yes"
                DatabaseSql.LOG_RECORD_NORRELIX_USERS("L'utilisateur a activé le mode formation.")
            End If
        Else
            Codigos.ShowError(DataBase.GetLabel("msg_must_finish_curr_trans", Nothing))
        End If
        ExpandablePanel1.Expanded = False
        ShowTrainingMode()
    End Sub

    ''' <summary>
    ''' A red background marks training mode and black marks normal mode. The transaction label is
    ''' refreshed so its training prefix matches.
    ''' </summary>
    Private Sub ShowTrainingMode()
        If Principal.NORRELIX_TrainingMode Then
            BackColor = Color.Red
        Else
            BackColor = Color.Black
        End If
        ShowCurrentTransacionLabel()
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click

        Dim x As New DiaPendingTempBills()

        x.ShowDialog()

    End Sub
End Class
