''' <summary>
''' A payment-entry dialog that splits an order's TOTAL across several methods (credit, debit, gift,
''' cheque, cash, e-commerce) plus tips and cash back. The caller sets TOTAL before showing it.
''' Every edit to an amount box goes through Actualizar, which re-sums the boxes into the public
''' Total_ fields and shows the remaining balance. The accept button re-runs Actualizar, checks the
''' mix with Validate_exit, and asks for confirmation before closing with OK. The caller then reads
''' the Total_ fields and TOTALPAGADO.
''' </summary>
Public Class DiaPayOther
    ''' <summary>
    ''' Per-method sums that Actualizar rebuilds from the text boxes, each rounded to two decimals.
    ''' They are public so the caller can read them after the dialog closes with OK.
    ''' </summary>
    Public Total_Credit As Double = 0
    Public Total_Debit As Double = 0
    Public Total_Cash As Double = 0
    Public Total_Gift As Double = 0
    Public Total_Cheque As Double = 0
    Public Total_Tips As Double = 0
    Public Total_CashBack As Double = 0
    Public Total_Balance As Double = 0
    Public Total_Ecomm As Double = 0
    ''' <summary>
    ''' Amount due, set by the caller before Load, because Load already computes the balance from
    ''' it.
    ''' </summary>
    Public TOTAL As Double
    ''' <summary>
    ''' Sum of all payment methods; tips and cash back are left out.
    ''' </summary>
    Public TOTALPAGADO As Double

    ''' <summary>
    ''' Opens the numeric keypad dialog and returns its parsed value on OK. On any other result it
    ''' returns ValorAnt unchanged, so cancelling keeps the box's previous amount.
    ''' </summary>
    Private Function DialogoNumeroDecimal(ByRef ValorAnt As Double) As Double
        Dim txt As New DiaNumericoDecimal()
        Dim resp As Double
        If txt.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Val reads only the leading number, with a period as decimal separator, and gives 0
            ' for empty text.
            resp = Val(txt.Resultado.Text)
        Else
            resp = ValorAnt
        End If
        txt.Dispose() 'Libera recursos
        Return resp
    End Function
    ''' <summary>
    ''' Accept path. Actualizar runs first so validation sees the current box contents. The
    ''' confirmation dialog shows TOTAL in its title, and DialogResult is set to OK only if that
    ''' dialog is accepted.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Actualizar()
        If Validate_exit() Then
            Dim dr As New DiaSeguro()
            dr.Label1.Text = DataBase.GetLabel("msg_order_confirmation", Nothing)
            dr.Text = TOTAL.ToString
            If dr.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
            dr.Dispose() 'Libera recursos
        End If
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clicking any amount box replaces its text with the keypad result. Late binding on sender
    ''' assigns the Double to Text as a string. Totals are then refreshed.
    ''' </summary>
    Private Sub Objeto_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Debit2.MouseDoubleClick, Debit2.MouseClick, Debit1.MouseDoubleClick, Debit1.MouseClick, Credit2.MouseDoubleClick, Credit2.MouseClick, Credit1.MouseDoubleClick, Credit1.MouseClick, Gift2.MouseDoubleClick, Gift2.MouseClick, Gift1.MouseDoubleClick, Gift1.MouseClick, Cheque2.MouseDoubleClick, Cheque2.MouseClick, Cheque1.MouseDoubleClick, Cheque1.MouseClick, Tip2.MouseDoubleClick, Tip2.MouseClick, Tip1.MouseDoubleClick, Tip1.MouseClick, Cash.MouseDoubleClick, Cash.MouseClick, CashBack.MouseDoubleClick, CashBack.MouseClick, Ecomm.MouseDoubleClick, Ecomm.MouseClick
        sender.Text = DialogoNumeroDecimal(Val(sender.Text))
        Actualizar()
    End Sub

    ''' <summary>
    ''' Blocks every key that is not a digit or a control key, so a decimal point cannot be typed;
    ''' fractional amounts come only through the keypad dialog.
    ''' </summary>
    Private Sub Objeto_Change(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cheque1.KeyPress, Cheque2.KeyPress, Credit1.KeyPress, Credit2.KeyPress, Debit1.KeyPress, Debit2.KeyPress, Gift1.KeyPress, Gift2.KeyPress, Tip2.KeyPress, Tip1.KeyPress, Cash.KeyPress, CashBack.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
        Actualizar()
    End Sub
    ''' <summary>
    ''' Each method with two boxes is summed, then rounded. For example, Credit1 "10.5" and Credit2
    ''' "4.25" give Total_Credit 14.75. Cash, CashBack and Ecomm have a single box and no summary
    ''' label.
    ''' </summary>
    Private Sub Actualizar()
        Total_Credit = Math.Round(Val(Credit1.Text) + Val(Credit2.Text), 2)
        Total_Debit = Math.Round(Val(Debit1.Text) + Val(Debit2.Text), 2)
        Total_Cash = Math.Round(Val(Cash.Text), 2)
        Total_Gift = Math.Round(Val(Gift1.Text) + Val(Gift2.Text), 2)
        Total_Cheque = Math.Round(Val(Cheque1.Text) + Val(Cheque2.Text), 2)
        Total_Tips = Math.Round(Val(Tip1.Text) + Val(Tip2.Text), 2)
        Total_CashBack = Math.Round(Val(CashBack.Text), 2)
        Total_Ecomm = Math.Round(Val(Ecomm.Text), 2)
        ' Must come after all the sums above, since Get_Balance reads these fields.
        Total_Balance = Get_Balance()
        Credit4.Text = Total_Credit
        Debit4.Text = Total_Debit
        Gift4.Text = Total_Gift
        Cheque4.Text = Total_Cheque
        Tip4.Text = Total_Tips
        Vuelto.Text = Total_Balance
        TOTALPAGADO = Total_Credit + Total_Debit + Total_Cash + Total_Gift + Total_Cheque + Total_Ecomm

    End Sub
    ''' <summary>
    ''' Tips and cash back raise what must be tendered. For example, with TOTAL 100, credit 60, cash
    ''' 50 and tips 5: 100 - (60 + 50 - 0 - 5) = -5. A negative result is change owed; a positive
    ''' one is still unpaid.
    ''' </summary>
    Private Function Get_Balance() As Double
        Dim resp As Double
        resp = Math.Round(Me.TOTAL - (Me.Total_Ecomm + Me.Total_Credit + Me.Total_Debit + Me.Total_Cash + Me.Total_Gift + Me.Total_Cheque - Me.Total_CashBack - Me.Total_Tips), 2)
        Return resp
    End Function

    ''' <summary>
    ''' Each Only_ check is True when its method is nonzero and the other five of credit, debit,
    ''' cash, gift, cheque and cash back are zero. Tips and e-commerce are ignored, so credit 20
    ''' with tips 5 still counts as credit only.
    ''' </summary>
    Private Function Only_Credit() As Boolean
        If ((Me.Total_Credit = 0) = False) And Me.Total_Debit = 0 And Me.Total_Cash = 0 And Me.Total_Gift = 0 And Me.Total_Cheque = 0 And Me.Total_CashBack = 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Private Function Only_Debit() As Boolean
        If Me.Total_Credit = 0 And (Me.Total_Debit = 0) = False And Me.Total_Cash = 0 And Me.Total_Gift = 0 And Me.Total_Cheque = 0 And Me.Total_CashBack = 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Private Function Only_Cash() As Boolean
        If Me.Total_Credit = 0 And Me.Total_Debit = 0 And (Me.Total_Cash = 0) = False And Me.Total_Gift = 0 And Me.Total_Cheque = 0 And Me.Total_CashBack = 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Private Function Only_Gift() As Boolean
        If Me.Total_Credit = 0 And Me.Total_Debit = 0 And Me.Total_Cash = 0 And (Me.Total_Gift = 0) = False And Me.Total_Cheque = 0 And Me.Total_CashBack = 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Private Function Only_Cheque() As Boolean
        If Me.Total_Credit = 0 And Me.Total_Debit = 0 And Me.Total_Cash = 0 And Me.Total_Gift = 0 And (Me.Total_Cheque = 0) = False And Me.Total_CashBack = 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' True when all six of those fields are zero, so a payment made only of tips or e-commerce
    ''' still counts as empty here.
    ''' </summary>
    Private Function All_is_Zero() As Boolean
        If Me.Total_Credit = 0 And Me.Total_Debit = 0 And Me.Total_Cash = 0 And Me.Total_Gift = 0 And Me.Total_Cheque = 0 And Me.Total_CashBack = 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Actualizar runs before the total label is filled, so the balance label already reflects
    ''' TOTAL when the form appears.
    ''' </summary>
    Private Sub DiaPayOther_Load(sender As Object, e As EventArgs) Handles Me.Load
        Actualizar()
        Traducir()
        Me.TEXTTOTAL.Text = NORRELIX_MY_DECIMALFORMAT(TOTAL)
    End Sub

    ''' <summary>
    ''' Clears every box, then recomputes. All totals end at 0 and the balance equals TOTAL.
    ''' </summary>
    Private Sub ButtonX10_Click(sender As Object, e As EventArgs) Handles ButtonX10.Click
        Total_Credit = 0
        Total_Debit = 0
        Total_Cash = 0
        Total_Gift = 0
        Total_Cheque = 0
        Total_Tips = 0
        Total_CashBack = 0
        Total_Balance = 0
        Credit1.Text = "" : Credit2.Text = ""
        Debit1.Text = "" : Debit2.Text = ""
        Gift1.Text = "" : Gift2.Text = ""
        Cheque1.Text = "" : Cheque2.Text = ""
        Tip1.Text = "" : Tip2.Text = ""
        Cash.Text = "" : CashBack.Text = "" : Ecomm.Text = ""
        Actualizar()
    End Sub
    ''' <summary>
    ''' The checks run in a fixed order. The first failing one shows its message and leaves resp
    ''' False; resp becomes True only when every check passes.
    ''' </summary>
    Private Function Validate_exit() As Boolean
        Dim resp As Boolean = False
        Dim roundtotal As Double = 0
        If ValidateCashBack() = False Then
            Codigos.ShowMensaje("ERROR CASH BACK must be multiplo de diez")
        Else

            If Only_Credit() Then
                Codigos.ShowMensaje("select Credit in paymenttype")
            Else
                If Only_Debit() Then
                    Codigos.ShowMensaje("select Debit in Paymenttype")
                Else
                    If Only_Cash() Then
                        Codigos.ShowMensaje("select Cash in typepayment")
                    Else
                        If Only_Gift() Then
                            Codigos.ShowMensaje("Select Gift Card in typepayment")
                        Else
                            If Only_Cheque() Then
                                Codigos.ShowMensaje("Select Cheque in typepayment")
                            Else
                                If All_is_Zero() Then
                                    Codigos.ShowMensaje("please input the values")
                                Else
                                    ' Total_Balance already subtracts these same sums from TOTAL,
                                    ' so this works out to TOTAL minus Total_Ecomm, up to
                                    ' rounding. With TOTAL 100 and Ecomm 30 it gives 70.
                                    roundtotal = Math.Round(Me.Total_Debit + Me.Total_Credit + Me.Total_Cash + Me.Total_Gift + Me.Total_Cheque - Me.Total_Tips - Me.Total_CashBack + Me.Total_Balance, 2)

                                    ' The second test rejects change owed that exceeds the cash
                                    ' given. For example, with TOTAL 50, credit 80 and cash 10,
                                    ' the balance is -40, and cash 10 is less than 40.
                                    If roundtotal > Me.TOTAL Or Me.Total_Cash < (Me.Total_Balance * -1) Then
                                        Codigos.ShowMensaje("ERROR" & roundtotal & "  Value Entered cant be greater that Total " & Me.TOTAL)
                                    Else
                                        ' A positive balance means the entered amounts do not yet
                                        ' cover the total.
                                        If Me.Get_Balance() > 0 Then
                                            Codigos.ShowMensaje(DataBase.GetLabel("msg_remaining_balance", Nothing))
                                        Else
                                            If Me.Total_Balance > Me.Total_Cash Then
                                                Codigos.ShowMensaje("ERROR Remaining can not be greater than Cash")
                                            Else
                                                ' Any cash back must be strictly below the debit total;
                                                ' an equal amount is rejected.
                                                If Me.Total_CashBack > 0 And Me.Total_CashBack >= Me.Total_Debit Then
                                                    Codigos.ShowMensaje("ERROR CASH BACK can not be greater than Debit Transsaction")

                                                Else
                                                    ' Any tip must be strictly below the combined debit and
                                                    ' credit totals.
                                                    If Me.Total_Tips > 0 And (Me.Total_Tips >= (Me.Total_Debit + Me.Total_Credit)) Then
                                                        Codigos.ShowMensaje("ERROR Tips can not be greater than debit+Credit")
                                                    Else
                                                        resp = True
                                                    End If
                                                End If
                                            End If

                                        End If

                                    End If

                                End If
                            End If
                        End If
                    End If
                End If

            End If
        End If
        Return resp
    End Function
    ''' <summary>
    ''' Accepts only multiples of ten from 0 through 200, compared exactly against the rounded
    ''' field, so 205 or 210 fails.
    ''' </summary>
    Private Function ValidateCashBack() As Boolean
        If (Me.Total_CashBack = 0) Or (Me.Total_CashBack = 10) Or (Me.Total_CashBack = 20) Or (Me.Total_CashBack = 30) Or
            (Me.Total_CashBack = 40) Or (Me.Total_CashBack = 50) Or (Me.Total_CashBack = 60) Or (Me.Total_CashBack = 70) Or (Me.Total_CashBack = 80) Or (Me.Total_CashBack = 90) Or (Me.Total_CashBack = 100) Or (Me.Total_CashBack = 110) Or (Me.Total_CashBack = 120) Or (Me.Total_CashBack = 130) Or (Me.Total_CashBack = 140) Or (Me.Total_CashBack = 150) Or (Me.Total_CashBack = 160) Or (Me.Total_CashBack = 170) Or (Me.Total_CashBack = 180) Or (Me.Total_CashBack = 190) Or (Me.Total_CashBack = 200) Then
            Return True
        Else
            Return False
        End If
    End Function
    Private Sub CashBack_SelectedIndexChanged(sender As Object, e As EventArgs)
        Actualizar()
    End Sub
    ''' <summary>
    ''' Fills the method captions, the title label and the remaining-balance caption from
    ''' DataBase.GetLabel by key.
    ''' </summary>
    Private Sub Traducir()
        Label1.Text = DataBase.GetLabel("debit", Nothing)
        Label4.Text = DataBase.GetLabel("credit", Nothing)
        Label5.Text = DataBase.GetLabel("GifCard", Nothing)
        Label6.Text = DataBase.GetLabel("cheque", Nothing)
        Label7.Text = DataBase.GetLabel("tips", Nothing)
        Label10.Text = DataBase.GetLabel("cashback", Nothing)
        Label11.Text = DataBase.GetLabel("cash", Nothing)
        Label2.Text = DataBase.GetLabel("ecom", Nothing)
        LABELTIPOPAGO.Text = DataBase.GetLabel("OTHER", Nothing).ToUpper
        Label26.Text = DataBase.GetLabel("rem_balance", Nothing)
    End Sub
End Class
