''' <summary>
''' Collects the tendered amount for one payment and works out the change or tip against the order
''' total. On load, CASH payments get the rounding adjustment added to TOTAL, and the form sets up
''' either the Clover transaction page or ecommerce mode. The keypad and bill buttons fill
''' PaidAmount and PaidAmountDecimal, and each entry path ends in actualizar. That method derives
''' Monto_pagado and the change, then calls RefrechPagado to update the boxes and the tip. The
''' caller sets the public fields before showing the form; it closes with OK only after the
''' DiaSeguro confirmation, and with Cancel only after the cancel confirmation.
''' </summary>
Public Class DiaPayByCash
    Public VTIPO_PAGO As String
    Public TOTAL As Double
    Public descuento As Double
    Public Monto_pagado As Double
    ''' <summary>
    ''' Whole currency units of the tendered amount. PaidAmountDecimal holds the cents as a whole
    ''' number, and Monto_pagado is always rebuilt from the two.
    ''' </summary>
    Public PaidAmount As Integer
    Public PaidAmountDecimal As Integer
    ''' <summary>
    ''' Holds the rounding adjustment itself, not the rounded total. It is 0 for any payment type
    ''' other than CASH.
    ''' </summary>
    Public Total_Rounded As Double
    Public isClover As Boolean
    Public CLoverID As String
    Public V_TOTAL_TIP As Double
    Public V_TOTAL_CHANGE As Double
    ''' <summary>
    ''' Keypad buffer. AppendAmountDigit reads its digits as cents, while AmountDigit overwrites it
    ''' with a whole bill value.
    ''' </summary>
    Public AUX_MONTO_PAGADO As String
    Public CARD_last4 As String = ""
    Public CARD_card_type As String = ""
    Public CARD_trans_no As String = ""
    Public CARD_authcode As String = ""
    Public CARD_TEXT_INFO As String = ""

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Pays exactly TOTAL. For TOTAL 12.35, PaidAmount is 12 and the cents are Math.Round(0.35
        ' * 100) = 35; rounding absorbs the floating-point error in the subtraction.
        PaidAmount = Math.Floor(TOTAL)

        PaidAmountDecimal = Math.Round((TOTAL - PaidAmount) * 100)

        Me.actualizar()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim dialogobtn As New DiaSeguro

        ' Same confirmation flow as ButtonX1. The DiaSeguro title shows the total, and only OK
        ' from it closes this form with Cancel.
        dialogobtn.Label1.Text = DataBase.GetLabel("msg_cancel_current_order", Nothing)
        dialogobtn.Text = TOTAL.ToString

        Dim respuesta As DialogResult = dialogobtn.ShowDialog

        If respuesta = DialogResult.OK Then
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        End If
    End Sub

    Private Sub PAYBYCASH_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Traducir()
        ' Card details come from the caller through CARD_TEXT_INFO and are only displayed here.
        Me.CARD_INFO.Text = Me.CARD_TEXT_INFO
        ' Both branches disable the two amount boxes. The amount can only be entered through the
        ' buttons, or comes with the card terminal's payment.
        If isClover = True Then
            Me.Panel1.Visible = False
            Me.WebBrowser1.Visible = True
            ' Shows the Clover transaction page for CLoverID in place of the keypad panel. Here
            ' actualizar runs before the cash rounding below is applied.
            Me.WebBrowser1.Url = New Uri("https://www.clover.com/tx/p/" & CLoverID)
            Me.WebBrowser1.BringToFront()
            TEXTMONTOPAGADO_Integer.Enabled = False
            TEXTMONTOPAGADODEcimals.Enabled = False
            Me.actualizar()
        Else
            Me.Panel1.Visible = True
            Me.WebBrowser1.Visible = False
            TEXTMONTOPAGADO_Integer.Enabled = False
            TEXTMONTOPAGADODEcimals.Enabled = False
            Principal.NORRELIX_PAYMENT_INFO = ""
        End If
        ' The adjustment is added to TOTAL and rounded to two places. A hypothetical -0.02 on
        ' 12.37 gives 12.35. TotalBefore is written first so it keeps the unadjusted figure.
        Dim Redondeo As Double = If(VTIPO_PAGO = "CASH", DatabaseSql.GetRedondeoCanada(TOTAL), 0)
        Total_Rounded = Redondeo
        Me.TotalBefore.Text = NORRELIX_MY_DECIMALFORMAT(TOTAL)
        Me.TOTAL = Math.Round(Me.TOTAL + Redondeo, 2)
        Me.TotalRounded.Text = NORRELIX_MY_DECIMALFORMAT(Redondeo)
        If Principal.FormaVender.NORRELIX_PROCESSING_ECOM Then
            Me.TOTAL = Me.TOTAL
            ' This runs after the cash rounding is added above. The tendered amount is the
            ' rounded TOTAL plus the tip.
            PaidAmount = Math.Floor(TOTAL + V_TOTAL_TIP)
            PaidAmountDecimal = Math.Round((TOTAL + V_TOTAL_TIP - PaidAmount) * 100)
            ' Ecommerce mode hides both entry panels and disables the clear button, so the
            ' precomputed amount cannot be changed.
            Me.Panel1.Visible = False
            Me.Panel2.Visible = False
            Me.ButtonX10.Enabled = False
            Me.ExtraLAbel.Text = Principal.FormaVender.NORRELIX_PROCESSING_ECOM_NAME
            Me.actualizar()
        End If
        ' Runs whether or not ecommerce mode is on, so the label is always refreshed.
        Me.ExtraLAbel.Text = Principal.FormaVender.NORRELIX_PROCESSING_ECOM_NAME

        Me.TextTip.Text = NORRELIX_MY_DECIMALFORMAT(V_TOTAL_TIP)
        Me.Vuelto.Text = NORRELIX_MY_DECIMALFORMAT(V_TOTAL_CHANGE)

        ' Non-cash types get the exact-amount OK button. CASH starts with an empty keypad buffer.
        If VTIPO_PAGO <> "CASH" Then Me.OK_Button.Visible = True Else AUX_MONTO_PAGADO = ""

        Me.LABELTIPOPAGO.Text = DataBase.GetLabel(VTIPO_PAGO, Nothing)
        Me.TEXTTOTAL.Text = NORRELIX_MY_DECIMALFORMAT(TOTAL)
        ' When the discount exceeds the total, the keypad buffer restarts empty.
        If Math.Round(TOTAL - descuento, 2) < 0 Then AUX_MONTO_PAGADO = ""
    End Sub
    ''' <summary>
    ''' Bill buttons replace the tendered amount rather than adding to it. After the $20 button the
    ''' buffer is "20", so pressing keypad 1 next gives "201", read as 2.01.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        Me.AmountDigit(5)
        Me.actualizar()
    End Sub
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        Me.AmountDigit(10)
        Me.actualizar()
    End Sub
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        Me.AmountDigit(20)
        Me.actualizar()
    End Sub
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Me.AmountDigit(30)
        Me.actualizar()
    End Sub
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Me.AmountDigit(40)
        Me.actualizar()
    End Sub
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Me.AmountDigit(50)
        Me.actualizar()
    End Sub
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Me.AmountDigit(60)
        Me.actualizar()
    End Sub
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Me.AmountDigit(80)
        Me.actualizar()
    End Sub
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Me.AmountDigit(100)
        Me.actualizar()
    End Sub
    Private Sub actualizar()
        ' Rebuilds the paid amount from its parts. For example, 20 and 5 give 20.05.
        Monto_pagado = Math.Round(PaidAmount + (PaidAmountDecimal / 100), 2)
        ' Only CASH produces change. A negative value is the remaining balance, for example 18.00
        ' paid against 18.75 gives -0.75, which ButtonX2 rejects.
        V_TOTAL_CHANGE = If(VTIPO_PAGO = "CASH", Monto_pagado - TOTAL, 0)
        Me.TextTip.Text = NORRELIX_MY_DECIMALFORMAT(V_TOTAL_TIP)
        Me.Vuelto.Text = NORRELIX_MY_DECIMALFORMAT(V_TOTAL_CHANGE)
        ' Must run last. It zeroes V_TOTAL_TIP and recomputes it, so the tip shown on the line
        ' above may be replaced.
        Me.RefrechPagado()
    End Sub

    ''' <summary>
    ''' Resets the buffer, tip, change and both amount parts to zero.
    ''' </summary>
    Private Sub ButtonX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX10.Click
        AUX_MONTO_PAGADO = ""
        Me.V_TOTAL_TIP = 0
        Me.TextTip.Text = NORRELIX_MY_DECIMALFORMAT(V_TOTAL_TIP)
        Me.V_TOTAL_CHANGE = 0
        Me.Vuelto.Text = NORRELIX_MY_DECIMALFORMAT(V_TOTAL_CHANGE)
        PaidAmount = 0
        PaidAmountDecimal = 0
        Me.actualizar()
    End Sub
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' And binds tighter than Or, so this reads as (paid >= TOTAL for non-cash) Or CASH.
        ' Non-cash change is always 0, and cash needs change >= 0, so either way the payment must
        ' cover TOTAL.
        If V_TOTAL_CHANGE >= 0 And (TOTAL <= Monto_pagado And VTIPO_PAGO <> "CASH" Or VTIPO_PAGO = "CASH") Then
            ' A zero payment is refused even when TOTAL is zero.
            If Monto_pagado <> 0 Then
                Dim dialogobtn As New DiaSeguro
                dialogobtn.Label1.Text = DataBase.GetLabel("msg_order_confirmation", Nothing)
                dialogobtn.Text = TOTAL.ToString
                Dim respuesta As DialogResult = dialogobtn.ShowDialog
                If respuesta = DialogResult.OK Then
                    ' Guarantees the tip box holds a value before the form closes with OK.
                    If Me.TextTip.Text = "" Then Me.TextTip.Text = 0
                    Me.DialogResult = DialogResult.OK
                    Me.Close()
                End If
                dialogobtn.Dispose()
            Else
                Codigos.ShowMensaje(DataBase.GetLabel("msg_total_must_be_entered", Nothing))
            End If
        Else
            Codigos.ShowMensaje(DataBase.GetLabel("msg_remaining_balance", Nothing))
        End If
    End Sub
    ''' <summary>
    ''' Cancelling the whole order needs a second confirmation. Closing DiaSeguro any other way
    ''' leaves this form open.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Dim dialogobtn As New DiaSeguro
        dialogobtn.Label1.Text = DataBase.GetLabel("msg_cancel_current_order", Nothing)
        dialogobtn.Text = TOTAL.ToString

        Dim respuesta As DialogResult = dialogobtn.ShowDialog

        If respuesta = DialogResult.OK Then
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        End If
        dialogobtn.Dispose()
    End Sub
    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        Me.AppendAmountDigit(1)
    End Sub
    Private Sub ButtonX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX8.Click
        Me.AppendAmountDigit(2)
    End Sub
    Private Sub ButtonX11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX11.Click
        Me.AppendAmountDigit(3)
    End Sub
    Private Sub ButtonX9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX9.Click
        Me.AppendAmountDigit(4)
    End Sub
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Me.AppendAmountDigit(5)
    End Sub
    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        Me.AppendAmountDigit(6)
    End Sub
    Private Sub ButtonX12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX12.Click
        Me.AppendAmountDigit(7)
    End Sub
    Private Sub ButtonX13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX13.Click
        Me.AppendAmountDigit(8)
    End Sub
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        Me.AppendAmountDigit(9)
    End Sub
    Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click
        Me.AppendAmountDigit(0)
    End Sub
    ''' <summary>
    ''' A "0" buffer is replaced rather than extended, so leading zeros don't pile up. An empty
    ''' buffer simply takes the digit.
    ''' </summary>
    Private Sub AppendAmountDigit(ByVal digit As Integer)
        If AUX_MONTO_PAGADO = "0" Then
            AUX_MONTO_PAGADO = digit.ToString
        Else
            AUX_MONTO_PAGADO = AUX_MONTO_PAGADO & digit.ToString
        End If
        Dim amount As Decimal
        ' The buffer is read as cents. For "1234", 1234 \ 100 = 12 and 1234 Mod 100 = 34. If
        ' parsing fails, the digit stays in the buffer but the amounts keep their last values.
        If Decimal.TryParse(AUX_MONTO_PAGADO, amount) Then
            Dim wholePart As Integer = amount \ 100
            Dim centsPart As Integer = amount Mod 100
            Me.PaidAmount = wholePart
            Me.PaidAmountDecimal = centsPart
            Me.actualizar()
        End If
    End Sub
    ''' <summary>
    ''' The value is treated as whole units. For 50, the floor is 50 and the cents are 0.
    ''' </summary>
    Private Sub AmountDigit(ByVal digit As Integer)
        AUX_MONTO_PAGADO = digit.ToString
        Dim amount As Decimal
        If Decimal.TryParse(AUX_MONTO_PAGADO, amount) Then
            Dim wholePart As Integer = Math.Floor(amount)
            Dim centsPart As Integer = (amount - wholePart) * 100
            Me.PaidAmount = wholePart
            Me.PaidAmountDecimal = centsPart

            Me.actualizar()
        End If
    End Sub
    Public Sub RefrechPagado()
        ' Tip is derived only here. It is cleared first and set again only for card-like types.
        V_TOTAL_TIP = 0
        Me.TEXTMONTOPAGADO_Integer.Text = PaidAmount.ToString

        If PaidAmountDecimal = 0 Then
            Me.TEXTMONTOPAGADODEcimals.Text = "00"
        Else
            Me.TEXTMONTOPAGADODEcimals.Text = PaidAmountDecimal.ToString("00")
        End If
        Monto_pagado = Math.Round(PaidAmount + (PaidAmountDecimal / 100), 2)
        ' For types other than CASH, GIFT and CHEQUE, any overpayment becomes the tip. Paying
        ' 45.50 on a TOTAL of 40 gives a tip of 5.50.
        If VTIPO_PAGO <> "CASH" And VTIPO_PAGO <> "GIFT" And VTIPO_PAGO <> "CHEQUE" Then
            If Monto_pagado > TOTAL Then
                Me.V_TOTAL_TIP = Math.Round(Monto_pagado - TOTAL, 2)
                Me.TextTip.Text = NORRELIX_MY_DECIMALFORMAT(V_TOTAL_TIP)
            Else
                Me.TextTip.Text = NORRELIX_MY_DECIMALFORMAT(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the label texts from DataBase.GetLabel keys. The payment-type label uses VTIPO_PAGO
    ''' itself as the key, so it must be set before Load calls this.
    ''' </summary>
    Public Sub Traducir()
        LabelTip.Text = DataBase.GetLabel("tips", Nothing)
        balanceLabel.Text = DataBase.GetLabel("rem_balance", Nothing)
        Label10.Text = DataBase.GetLabel("amount_to_pay", Nothing)
        LABELTIPOPAGO.Text = DataBase.GetLabel(VTIPO_PAGO, Nothing)
        Label3.Text = DataBase.GetLabel("rounded_amount", Nothing)
        Label4.Text = DataBase.GetLabel("total", Nothing)
    End Sub
End Class
