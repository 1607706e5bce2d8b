' Browses one cashier's purchases in the current training mode, starting at the newest. For each
' purchase it shows the receipt text, the QR image and the Revenu Québec response fields, and a
' second panel shows any order that replaces it. The navigation and action buttons change the
' shared NumeroOrden field and then call CargarArchivo, which reloads everything from the
' database. Merchant copy, reproduction and full refund each create a new order through a stored
' procedure, send it to Revenu Québec, journal the step and move NumeroOrden to the new order
' before reloading. Partial refund and payment type change close the dialog with OK and leave the
' shown id in OrderNumberFound for the caller.
Imports System.IO
Imports MySql.Data.MySqlClient
Public Class DiaReciboFind
    ''' <summary>
    ''' Id of the purchase on display, and 0 when the cashier has no purchases in this training
    ''' mode. Every button acts on this value, and the Request methods overwrite it with the id of
    ''' the order they create.
    ''' </summary>
    Public NumeroOrden As Integer = 0
    ''' <summary>
    ''' Holds the receipt text of whichever order was rendered last, so after a load that fills the
    ''' second panel it holds the replacing order's text, not the main one's.
    ''' </summary>
    Public Text_to_print As String

    ''' <summary>
    ''' Declared without a type, so lookups such as PurchaseOrder("modImpr") are late bound by
    ''' column name; CargarArchivo treats Nothing as no order to show.
    ''' </summary>
    Public PurchaseOrder
    ''' <summary>
    ''' Order that replaces the shown one, as returned by GetNewReplacingOrder; it decides whether
    ''' the second panel is visible.
    ''' </summary>
    Public NEWPurchaseOrder
    ''' <summary>
    ''' Order replacing NEWPurchaseOrder; only whether it is Nothing is used, to grey out the second
    ''' panel.
    ''' </summary>
    Public NEWNEWPurchaseOrder
    ''' <summary>
    ''' Value handed back to the caller: 0 after cancel or a plain close, the shown id when closing
    ''' for partial refund or payment type change.
    ''' </summary>
    Public OrderNumberFound As Integer


    Private Sub Dialog2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        OrderNumberFound = 0
        If Principal.NORRELIX_TrainingMode = True Then
            Me.BackColor = Color.Red
        End If
        RichTextBox1.ZoomFactor = 1.6
        Quebec_NoTrans2.ForeColor = Color.Lime
        Quebec_NoTrans2.Text = ""
        Quebec_Date2.Text = ""
        Quebec_NoLot2.Text = ""
        Quebec_DateLOT2.Text = ""
        ButtonCopieMerchant.Text = "COPIE DU COMMERÇANT"
        ButtonCopieMerchant.Text = DataBase.GetLabel("merchant_copy").ToUpper()
        REproButton.Text = DataBase.GetLabel("bill_reproduction").ToUpper()
        CHANGETYPEPAYMENT_BUTTON.Text = DataBase.GetLabel("bill_chg_type_pay").ToUpper()
        CreditButton.Text = DataBase.GetLabel("bill_cre_note_f_refund").ToUpper()
        REFUND_PARTIAL.Text = DataBase.GetLabel("bill_partial_refund").ToUpper()
        TransType.Text = ""
        TransType2.Text = ""

        Label4.Text = DataBase.GetLabel("copy").ToUpper()
        Label3.Text = DataBase.GetLabel("refund").ToUpper()
        CHANGETYPEPAYMENT_BUTTON.Enabled = False


        ' Starts on the cashier's highest purchase id; when there is none the id is 0 and every
        ' action button is disabled before the load.
        NumeroOrden = GetIDpurchaseMAX()
        If NumeroOrden = 0 Then
            ButtonCopieMerchant.Enabled = False
            REproButton.Enabled = False
            CHANGETYPEPAYMENT_BUTTON.Enabled = False
            CreditButton.Enabled = False
            REFUND_PARTIAL.Enabled = False
        End If
        ' The load still runs with id 0; when no order comes back both panels fall into their
        ' cleared branches.
        CargarArchivo(NumeroOrden, 1)
    End Sub
    ''' <summary>
    ''' Everything runs inside one Try, so a missing column or dictionary key stops the redraw part
    ''' way and only its message is shown.
    ''' </summary>
    Private Sub CargarArchivo(NumeroOrden As Integer, show As Integer)
        TransType.Text = ""
        TransType2.Text = ""
        Try
            ' Any reload resets OrderNumberFound, so a value set earlier does not survive
            ' navigation or an action.
            OrderNumberFound = 0
            Quebec_NoTrans.ForeColor = Color.Lime
            Quebec_NoTrans.Text = ""
            Quebec_Date.Text = ""
            Quebec_NoLot.Text = ""
            Quebec_DateLOT.Text = ""
            RichTextBox1.BackColor = Color.White
            Panel1.BackColor = Color.White
            TextREcibo2.BackColor = Color.White
            Panel4.BackColor = Color.White

            Dim NewIdPurchase As String = ""
            PurchaseOrder = NORRELIX_Module.NORRELIX_GetOrderFromDB(NumeroOrden)
            NEWPurchaseOrder = NORRELIX_Module.GetNewReplacingOrder(NumeroOrden)


            If (Not PurchaseOrder Is Nothing) Then
                Text_to_print = PurchaseOrder("PrintText").ToString()
                PRINTMODE1.Text = PurchaseOrder("modImpr").ToString()
                If PurchaseOrder("modImpr").ToString() = "DUP" Then
                    Label1.Text = "COPIE DU COMMERÇANT"
                End If
                If PurchaseOrder("modImpr").ToString() = "RPR" Then
                    Label1.Text = "REPRODUCTION"
                End If
                ' ANN counts as refunded unless its payment type is CANCELED-TRANS, which gets its
                ' own label below; a PARTIAL-REFUND status counts as refunded whatever the print
                ' mode.
                If (PurchaseOrder("modImpr").ToString() = "ANN" And PurchaseOrder("typepayment").ToString() <> "CANCELED-TRANS") Or PurchaseOrder("status").ToString() = "PARTIAL-REFUND" Then
                    Label1.Text = "PAIEMENT REMBOURSÉ"
                    TransType.Text = "NOTE DE CRÉDIT"
                Else
                    If PurchaseOrder("modImpr").ToString() = "FAC" Then
                        Label1.Text = "PAIEMENT REÇU"
                    End If
                End If

                FormatAndDisplayReceipt(Text_to_print, RichTextBox1, True)

                Dim refundText = ""
                ' Refund versions get a suffix for the QR file name, e.g. idtrans_version 2 gives
                ' "-2", while version "0" adds nothing.
                If PurchaseOrder("idtrans_version").ToString() <> "0" Then
                    refundText = "-" & PurchaseOrder("idtrans_version").ToString()
                End If

                ' An order marked end_cycle "Yes" is greyed out and refund, credit and payment
                ' type changes are turned off for it.
                If PurchaseOrder("end_cycle").ToString() = "Yes" Then
                    REFUND_PARTIAL.Enabled = False
                    CreditButton.Enabled = False
                    CHANGETYPEPAYMENT_BUTTON.Enabled = False
                    Label3.Enabled = False
                    Label4.Enabled = False

                    RichTextBox1.BackColor = Color.LightGray
                    Panel1.BackColor = Color.LightGray
                Else
                    REFUND_PARTIAL.Enabled = True
                    CreditButton.Enabled = True
                    CHANGETYPEPAYMENT_BUTTON.Enabled = True
                    Label3.Enabled = True
                    Label4.Enabled = True
                    RichTextBox1.BackColor = Color.White
                    Panel1.BackColor = Color.White
                End If

                ' These three checks run in sequence and each overwrites the last, so the net
                ' result is: merchant copy on only when status is not CANCELED and payment type is
                ' not CANCELED-TRANS, and reproduction on whenever payment type is not
                ' CANCELED-TRANS.
                If PurchaseOrder("modImpr").ToString() = "FAC" Then
                    ButtonCopieMerchant.Enabled = True
                    REproButton.Enabled = True

                Else
                    ButtonCopieMerchant.Enabled = False
                    REproButton.Enabled = False

                End If

                If PurchaseOrder("status").ToString() = "CANCELED" Then
                    ButtonCopieMerchant.Enabled = False
                    REproButton.Enabled = False
                Else

                    ButtonCopieMerchant.Enabled = True
                    REproButton.Enabled = True

                End If
                If PurchaseOrder("typepayment").ToString() = "CANCELED-TRANS" Then
                    Label1.Text = "TRANSACTION ANNULÉE"
                    REproButton.Enabled = False
                    ButtonCopieMerchant.Enabled = False
                    CreditButton.Enabled = False
                    REFUND_PARTIAL.Enabled = False
                Else
                    REproButton.Enabled = True
                End If

                ' Transaction id used in the QR file name: the prefix followed by idtrans passed
                ' through Codigos.LPAD2 with width 6 and fill "0".
                NewIdPurchase = PurchaseOrder("idtrans_prefix").ToString() + Codigos.LPAD2(PurchaseOrder("idtrans").ToString(), 6, "0")

                Dim folderName As String = Principal.IdCashier & "." & NumeroOrden & "."
                ' For cashier 3, order 120 and version 2 this gives ReceiptsQrPath &
                ' "3.120.CodeQR.Transaction<id>-2.PNG".
                Dim pathString As String = Principal.ReceiptsQrPath & folderName & "CodeQR.Transaction" & NewIdPurchase & refundText + ".PNG"
                ' The old image is detached before it is disposed, so the control never paints a
                ' disposed image and each navigation releases the previous bitmap.
                Dim oldQr As Image = QRPicture.Image
                QRPicture.Image = Nothing
                If oldQr IsNot Nothing Then oldQr.Dispose()
                ' A missing QR file leaves the picture empty instead of raising an error.
                ' The image is copied so the file is not held open.
                If File.Exists(pathString) Then
                    QRPicture.Image = Codigos.ImagenSinBloqueo(pathString)
                End If


                Dim Result As Dictionary(Of String, String)

                ' Revenu Québec response stored for this order; an empty dictionary leaves the
                ' cleared labels as they are.
                Result = DataBase.GetResponseTransaction(NumeroOrden)

                If Result.Count > 0 Then
                    ' A Nothing value shows the literal "null" and an empty one shows a grey
                    ' placeholder; a key missing from the dictionary throws and ends the load
                    ' through the Catch.
                    Quebec_NoTrans.Text = If(Result("PsiNoTrans") Is Nothing, "null", Result("PsiNoTrans"))
                    If Quebec_NoTrans.Text = "" Then
                        Quebec_NoTrans.Text = "0000-0000-0000-0000"
                        Quebec_NoTrans.ForeColor = Color.LightGray
                    End If
                    Quebec_Date.Text = If(Result("PsiDatTrans") Is Nothing, "null", Result("PsiDatTrans"))
                    utc1.Text = PurchaseOrder("utc_websrm").ToString()
                    utclote1.Text = utc1.Text()
                    Quebec_Date.Text = ControllerEpson.FormatDateTimeString(Quebec_Date.Text)
                    Quebec_IDAPPRL.Text = Principal.RevenuQuebecIdentifiers.idapprl
                    Dim FormSchoolNo = ""
                    ' Or evaluates both sides, and VB compares Nothing as an empty string, so a
                    ' Nothing lot number does not throw here. With a lot number the lot time is
                    ' shown and the grey placeholder transaction number becomes "N/A".
                    If Result("noLot") Is Nothing Or Result("noLot") = "null" Then

                        FormSchoolNo = "N/A"
                        utclote1.Visible = False
                    Else
                        utclote1.Visible = True
                        FormSchoolNo = Result("noLot")
                        If Quebec_NoTrans.Text = "0000-0000-0000-0000" Then
                            Quebec_NoTrans.Text = "N/A"
                            Quebec_NoTrans.ForeColor = Color.Lime
                        End If
                    End If
                    Quebec_NoLot.Text = FormSchoolNo

                    ' Lot date goes through the same formatter as the transaction date.
                    Quebec_DateLOT.Text = Result("datLot")
                    Quebec_DateLOT.Text = ControllerEpson.FormatDateTimeString(Quebec_DateLOT.Text)

                End If

            Else
                ' No order for this id: the main panel is cleared, but the action buttons keep
                ' whatever state they had before.
                QRPicture.Image = Nothing
                Quebec_NoTrans.Text = "0000-0000-0000-0000"
                Quebec_NoTrans.ForeColor = Color.LightGray
                Quebec_Date.Text = ""
                Quebec_IDAPPRL.Text = Principal.RevenuQuebecIdentifiers.idapprl
                RichTextBox1.Text = ""
            End If
            ' The second panel's fields are reset before every load, so values from the previously
            ' shown order never linger.
            Quebec_NoTrans2.ForeColor = Color.Lime
            Quebec_NoTrans2.Text = ""
            Quebec_Date2.Text = ""
            Quebec_NoLot2.Text = ""
            Quebec_DateLOT2.Text = ""
            If (NEWPurchaseOrder) IsNot Nothing Then
                PRINTMODE2.Text = NEWPurchaseOrder("modImpr").ToString()
                ' Looks one step further along the replacement chain, only to know whether the
                ' replacement has itself been replaced.
                NEWNEWPurchaseOrder = NORRELIX_Module.GetNewReplacingOrder(NEWPurchaseOrder("idpurchase").ToString())
                If NEWPurchaseOrder("modImpr").ToString() = "DUP" Then
                    Label7.Text = "COPIE DU COMMERÇANT"
                End If
                If NEWPurchaseOrder("modImpr").ToString() = "RPR" Then
                    Label7.Text = "REPRODUCTION"
                End If
                ' Unlike the main panel, ANN here is labelled refunded even when the payment type
                ' is CANCELED-TRANS.
                If NEWPurchaseOrder("modImpr").ToString() = "ANN" Or (NEWPurchaseOrder("status").ToString() = "PARTIAL-REFUND") Then
                    Label7.Text = "PAIEMENT REMBOURSÉ"
                    TransType2.Text = "NOTE DE CRÉDIT"
                Else
                    If NEWPurchaseOrder("modImpr").ToString() = "FAC" Then
                        Label7.Text = "PAIEMENT REÇU"
                    End If
                End If

                PanelNewBill.Visible = True
                Text_to_print = NEWPurchaseOrder("PrintText").ToString()
                FormatAndDisplayReceipt(Text_to_print, TextREcibo2, True)


                Dim refundText = ""
                If NEWPurchaseOrder("idtrans_version").ToString() <> "0" Then
                    refundText = "-" & NEWPurchaseOrder("idtrans_version").ToString()
                End If

                ' Here the version suffix is part of the id itself, giving the same file name
                ' shape as the main panel's path.
                Dim idtransGeneber = NEWPurchaseOrder("idtrans_prefix").ToString() + Codigos.LPAD2(NEWPurchaseOrder("idtrans").ToString(), 6, "0") + refundText

                ' The folder part uses the replacing order's own idpurchase, not the shown id.
                Dim folderName = Principal.IdCashier & "." & NEWPurchaseOrder("idpurchase") & "."
                Dim pathString = (Principal.ReceiptsQrPath & folderName & "CodeQR.Transaction" & idtransGeneber & ".PNG")

                Dim oldQr As Image = QRPicture2.Image
                QRPicture2.Image = Nothing
                If oldQr IsNot Nothing Then oldQr.Dispose()
                If File.Exists(pathString) Then
                    QRPicture2.Image = Codigos.ImagenSinBloqueo(pathString)
                End If


                Dim Result As Dictionary(Of String, String)

                ' Response for the replacing order, handled the same way as the main panel.
                Result = DataBase.GetResponseTransaction(NEWPurchaseOrder("idpurchase").ToString())
                If Result.Count > 0 Then
                    Quebec_NoTrans2.Text = If(Result("PsiNoTrans") Is Nothing, "null", Result("PsiNoTrans"))
                    If Quebec_NoTrans2.Text = "" Then
                        Quebec_NoTrans2.Text = "0000-0000-0000-0000"
                        Quebec_NoTrans2.ForeColor = Color.LightGray
                    End If
                    utc2.Text = PurchaseOrder("utc_websrm").ToString()
                    utclote2.Text = utc2.Text()
                    Quebec_Date2.Text = If(Result("PsiDatTrans") Is Nothing, "null", Result("PsiDatTrans"))
                    Quebec_Date2.Text = ControllerEpson.FormatDateTimeString(Quebec_Date2.Text)
                    Quebec_IDAPPRL2.Text = Principal.RevenuQuebecIdentifiers.idapprl
                    Dim FormSchoolNo = ""
                    If Result("noLot") Is Nothing Or Result("noLot") = "null" Then
                        FormSchoolNo = "N/A"
                        utclote2.Visible = False
                    Else
                        utclote2.Visible = True
                        FormSchoolNo = Result("noLot")
                        If Quebec_NoTrans2.Text = "0000-0000-0000-0000" Then
                            Quebec_NoTrans2.Text = "N/A"
                            Quebec_NoTrans2.ForeColor = Color.Lime
                        End If
                    End If
                    Quebec_NoLot2.Text = FormSchoolNo

                    Quebec_DateLOT2.Text = Result("datLot")
                    Quebec_DateLOT2.Text = ControllerEpson.FormatDateTimeString(Quebec_DateLOT2.Text)
                End If
                ' Greys the second panel when its order has been superseded too.
                If NEWNEWPurchaseOrder IsNot Nothing Then
                    TextREcibo2.BackColor = Color.LightGray
                    Panel4.BackColor = Color.LightGray
                Else
                    TextREcibo2.BackColor = Color.White
                    Panel4.BackColor = Color.White
                End If
            Else
                ' No replacing order: the second panel is hidden and its fields are reset to
                ' placeholders.
                PanelNewBill.Visible = False
                QRPicture2.Image = Nothing
                Quebec_NoTrans2.Text = "0000-0000-0000-0000"
                Quebec_NoTrans2.ForeColor = Color.LightGray
                Quebec_Date2.Text = ""
                Quebec_IDAPPRL2.Text = Principal.RevenuQuebecIdentifiers.idapprl
                TextREcibo2.Text = ""
            End If

        Catch ex As Exception
            ' The error is only displayed, not rethrown, so callers such as the action buttons
            ' carry on with their next steps.
            Codigos.ShowMensaje(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closes with OK but clears OrderNumberFound first, so the caller receives 0.
    ''' </summary>
    Private Sub ButtonX2_Click(sender As Object, e As EventArgs)
        OrderNumberFound = 0

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes with Cancel and returns 0 in OrderNumberFound.
    ''' </summary>
    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        OrderNumberFound = 0
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Order matters: the request moves NumeroOrden to the new DUP order, so marking as printed,
    ''' reloading and printing all act on that new order, and the reload refreshes PurchaseOrder
    ''' before it is given to the printer. When a transaction is open the request only shows a
    ''' message and the later steps run on the unchanged id.
    ''' </summary>
    Private Sub ButtonX3_Click_1(sender As Object, e As EventArgs) Handles ButtonCopieMerchant.Click
        If (Codigos.YesNo(DataBase.GetLabel("msg_merchand_copy_conf"))) Then
            RequestMERCHANT_COPY(NumeroOrden)
            DatabaseSql.MarcarImpresa(NumeroOrden)
            CargarArchivo(NumeroOrden, 1)
            ControllerEpson.PurchaseOrder = PurchaseOrder
            ControllerEpson.Print_TYPEReport = "BILL"
            ' Unlike reproduction and refund, the merchant copy is printed without checking
            ' AutoPrintReceipAfterSell.
            ControllerEpson.cmdPrint_Click()
        End If
    End Sub

    ''' <summary>
    ''' Nothing becomes an empty string, and the text is passed through MySqlHelper.EscapeString
    ''' because callers splice it between quotes in SQL strings.
    ''' </summary>
    Private Function SqlText(Value As Object) As String
        Return MySqlHelper.EscapeString(If(Value Is Nothing, "", CStr(Value)))
    End Function

    ''' <summary>
    ''' Steps: open a journal entry, run the stored procedure with mode 'RPR', take the order id
    ''' read right after it as the new order, send that order to Revenu Québec, close the journal
    ''' entry under the new id and reload PurchaseOrder. With a transaction open nothing is created
    ''' and only a message is shown.
    ''' </summary>
    Private Sub RequestREPRODUCTION_COPY(PNumeroOrden As Integer)

        If (Not Principal.Transsaction_Open) Then
            Dim AuditNumber As Integer = NORRELIX_JOURNAL.GetJournalNextAvailableId()
            ' The journal text uses the NumeroOrden field while the procedure uses the parameter;
            ' the button passes the field, so both are the same id.
            NORRELIX_JOURNAL.CreateJournalEntry(AuditNumber, "REPRODUCTION RPR", "REPRODUCTION RPR " & NumeroOrden.ToString)
            DatabaseSql.ExecuteInserts("call NORRELIX_DUPLICATE_REPRODUCTION (" & Principal.IdCashier & ", " & PNumeroOrden.ToString & ",'RPR', '" & SqlText(Principal.NORRELIX_TIME_ZONE) & "' ,'" & SqlText(Principal.WEBSRM_TIME_ZONE) & "')")
            ' The new id must be read straight after the call, before any other insert, for it to
            ' be the order just created.
            Dim NewOrderNumber = DatabaseSql.GetUltimoNumeroOrder()
            RevenueQuebec.SendOrderToRevenueQuebec(NewOrderNumber)
            NumeroOrden = NewOrderNumber
            NORRELIX_JOURNAL.CreateJournalEntry(AuditNumber, "REPRODUCTION RPR", "REPRODUCTION RPR Complete =>" & NewOrderNumber.ToString())
            ' The journal entry is stored against the new order's id, not the source order's.
            NORRELIX_JOURNAL.SaveJournalToDB(AuditNumber, NewOrderNumber.ToString())
            PurchaseOrder = NORRELIX_Module.NORRELIX_GetOrderFromDB(NumeroOrden)
        Else
            Codigos.ShowMensaje(DataBase.GetLabel("msg_must_finish_curr_trans"))
        End If
    End Sub
    ''' <summary>
    ''' Same sequence as reproduction, with mode 'DUP' and a three-entry journal.
    ''' </summary>
    Private Sub RequestMERCHANT_COPY(PNumeroOrden As Integer)
        If (Not Principal.Transsaction_Open) Then
            Dim AuditNumber As Integer = NORRELIX_JOURNAL.GetJournalNextAvailableId()

            NORRELIX_JOURNAL.CreateJournalEntry(AuditNumber, "MERCHANT_COPY", "DUP" & PNumeroOrden.ToString)

            DatabaseSql.ExecuteInserts("call NORRELIX_DUPLICATE_REPRODUCTION (" & Principal.IdCashier & "," & PNumeroOrden.ToString + ",'DUP', '" & SqlText(Principal.NORRELIX_TIME_ZONE) & "' ,'" & SqlText(Principal.WEBSRM_TIME_ZONE) & "')")
            Dim NewOrderNumber = DatabaseSql.GetUltimoNumeroOrder()
            RevenueQuebec.SendOrderToRevenueQuebec(NewOrderNumber)
            NumeroOrden = NewOrderNumber
            NORRELIX_JOURNAL.CreateJournalEntry(AuditNumber, "MERCHANT_COPY", "DUP Nuveau Facture ->" & NumeroOrden.ToString)
            NORRELIX_JOURNAL.CreateJournalEntry(AuditNumber, "MERCHANT_COPY", "Completed")
            NORRELIX_JOURNAL.SaveJournalToDB(AuditNumber, NumeroOrden.ToString)

            PurchaseOrder = NORRELIX_Module.NORRELIX_GetOrderFromDB(NumeroOrden)

        Else
            Codigos.ShowMensaje(DataBase.GetLabel("msg_must_finish_curr_trans"))
        End If
    End Sub

    ''' <summary>
    ''' Full refund runs NORRELIX_ANULL_PURCHASE with mode 'PAP' and then follows the same
    ''' new-order, send, journal and reload sequence as the copies.
    ''' </summary>
    Private Sub RequestREFUND(PNumeroOrden As Integer)
        If (Not Principal.Transsaction_Open) Then
            'Crear entrada Auditoria
            Dim AuditNumber As Integer = NORRELIX_JOURNAL.GetJournalNextAvailableId()
            NORRELIX_JOURNAL.CreateJournalEntry(AuditNumber, "REFUND", "REFUND =>" & NumeroOrden.ToString)
            DatabaseSql.ExecuteInserts("call NORRELIX_ANULL_PURCHASE (" & Principal.IdCashier & "," & PNumeroOrden.ToString + ",'PAP', '" & SqlText(Principal.NORRELIX_TIME_ZONE) & "','" & SqlText(Principal.WEBSRM_TIME_ZONE) & "' )")
            Dim NewOrderNumber = DatabaseSql.GetUltimoNumeroOrder()
            RevenueQuebec.SendOrderToRevenueQuebec(NewOrderNumber)
            NumeroOrden = NewOrderNumber
            NORRELIX_JOURNAL.CreateJournalEntry(AuditNumber, "REFUND", "Order REFUNDED  Generated " & NumeroOrden.ToString)
            NORRELIX_JOURNAL.SaveJournalToDB(AuditNumber, NumeroOrden.ToString)
            PurchaseOrder = NORRELIX_Module.NORRELIX_GetOrderFromDB(NumeroOrden)
        Else
            Codigos.ShowMensaje(DataBase.GetLabel("msg_must_finish_curr_trans"))

        End If

    End Sub

    Private Sub ButtonAgregar_Click(sender As Object, e As EventArgs) Handles ButtonAgregar.Click
        ' Next id for this cashier; at the last purchase the id stays the same and the same order
        ' is reloaded.
        NumeroOrden = GetIDpurchaseAFT(NumeroOrden)
        CargarArchivo(NumeroOrden, 1)
    End Sub

    Private Sub ButtonMenos1_Click(sender As Object, e As EventArgs) Handles ButtonMenos1.Click
        ' Previous id; at the first purchase the id stays the same.
        NumeroOrden = GetidpurchaseBEF(NumeroOrden)
        CargarArchivo(NumeroOrden, 1)
    End Sub

    ''' <summary>
    ''' Shows the current zoom factor of the receipt box as a message.
    ''' </summary>
    Private Sub RichTextBox1_Click(sender As Object, e As EventArgs)
        Codigos.ShowMensaje(RichTextBox1.ZoomFactor)
    End Sub

    ''' <summary>
    ''' Same order of steps as the merchant copy, but printing happens only when
    ''' AutoPrintReceipAfterSell is set.
    ''' </summary>
    Private Sub ButtonX3_Click(sender As Object, e As EventArgs) Handles REproButton.Click
        If (Codigos.YesNo(DataBase.GetLabel("msg_reproduction_conf"))) Then
            RequestREPRODUCTION_COPY(NumeroOrden)
            DatabaseSql.MarcarImpresa(NumeroOrden)
            CargarArchivo(NumeroOrden, 1)

            If Principal.AutoPrintReceipAfterSell Then
                ControllerEpson.PurchaseOrder = PurchaseOrder
                ControllerEpson.Print_TYPEReport = "BILL"
                ControllerEpson.cmdPrint_Click()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Full refund with confirmation; on success the dialog moves to the new refund order and may
    ''' print it.
    ''' </summary>
    Private Sub ButtonX4_Click(sender As Object, e As EventArgs) Handles CreditButton.Click
        If (Codigos.YesNo(DataBase.GetLabel("msg_full_refund_conf"))) Then
            RequestREFUND(NumeroOrden)
            DatabaseSql.MarcarImpresa(NumeroOrden)
            CargarArchivo(NumeroOrden, 1)

            If Principal.AutoPrintReceipAfterSell Then
                ControllerEpson.PurchaseOrder = PurchaseOrder
                ControllerEpson.Print_TYPEReport = "BILL"
                ControllerEpson.cmdPrint_Click()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Largest id below the current one for this cashier and training mode. With ids 5, 8 and 12,
    ''' current 8 gives 5, and current 5 gives 0 from ifnull, which keeps 5.
    ''' </summary>
    Private Function GetidpurchaseBEF(CurrentIDPurchase As Integer) As Integer
        Dim strSQLcommand As String
        Dim NewidprDuch As Integer = 0

        strSQLcommand = "
                 SELECT ifnull(Max(idpurchase),0)
                   FROM pos_purchases
                  WHERE idcashier =" & Principal.IdCashier.ToString() & "
                    AND training_mode = '" & SqlText(Principal.NORRELIX_TrainingMode_string) & "'
                    AND idpurchase < " & CurrentIDPurchase.ToString & "
            "
        ' The Double result is narrowed into the Integer by VB conversion; ids are whole numbers,
        ' so no value changes.
        NewidprDuch = DatabaseSql.ExecuteFunctionDouble(strSQLcommand)

        If NewidprDuch = 0 Then
            NewidprDuch = CurrentIDPurchase
        End If


        Return NewidprDuch

    End Function
    ''' <summary>
    ''' Smallest id above the current one; with ids 5, 8 and 12, current 8 gives 12, and current 12
    ''' returns 0 from the query, so the id stays at 12.
    ''' </summary>
    Private Function GetIDpurchaseAFT(CurrentIDPurchase As Integer) As Integer
        Dim strSQLcommand As String
        Dim NewidprDuch As Integer = 0

        strSQLcommand = "
                 SELECT ifnull(Min(idpurchase),0)
                   FROM pos_purchases
                  WHERE idcashier =" & Principal.IdCashier.ToString() & "
                    AND training_mode = '" & SqlText(Principal.NORRELIX_TrainingMode_string) & "'
                    AND idpurchase > " & CurrentIDPurchase.ToString & "
            "
        NewidprDuch = DatabaseSql.ExecuteFunctionDouble(strSQLcommand)

        If NewidprDuch = 0 Then
            NewidprDuch = CurrentIDPurchase
        End If
        Return NewidprDuch

    End Function

    ''' <summary>
    ''' Highest id for this cashier and training mode, or 0 when there is none; the Load handler
    ''' relies on that 0 to disable the buttons.
    ''' </summary>
    Private Function GetIDpurchaseMAX() As Integer
        Dim strSQLcommand As String
        Dim NewidprDuch As Integer = 0

        strSQLcommand = "
                 SELECT ifnull(Max(idpurchase),0)
                   FROM pos_purchases
                  WHERE idcashier =" & Principal.IdCashier.ToString() & "
                    AND training_mode = '" & SqlText(Principal.NORRELIX_TrainingMode_string) & "'
             
            "
        NewidprDuch = DatabaseSql.ExecuteFunctionDouble(strSQLcommand)

        Return NewidprDuch

    End Function

    ''' <summary>
    ''' Hands the shown id back for a partial refund; this dialog does not check whether a
    ''' transaction is open.
    ''' </summary>
    Private Sub ButtonX3_Click_2(sender As Object, e As EventArgs) Handles REFUND_PARTIAL.Click
        OrderNumberFound = NumeroOrden
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Sets the shared Principal flag before closing so the caller knows the returned id is for a
    ''' payment type change; with a transaction open an error is shown and the dialog stays open.
    ''' </summary>
    Private Sub ButtonX3_Click_3(sender As Object, e As EventArgs) Handles CHANGETYPEPAYMENT_BUTTON.Click
        If (Not Principal.Transsaction_Open) Then
            OrderNumberFound = NumeroOrden
            Principal.Purchase_ref_modifying_PAYMENT_TYPE = True
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            Codigos.ShowError(DataBase.GetLabel("msg_must_finish_curr_trans"))
        End If
    End Sub
End Class
