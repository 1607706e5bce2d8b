''' <summary>
''' Runs the cashier's end-of-shift closing dialog, which checks the card machine totals the user
''' enters against the totals recorded in the database. On load it takes the cashier id from
''' Principal and the latest closing number, loads the recorded credit, debit, tips and cash back
''' totals, and shows the current cash difference. While the user fills in the boxes, credit is kept
''' equal to batch minus Interac. The confirm button returns OK only when the recorded totals match
''' the entered ones, and the cash back check passes.
''' </summary>
Public Class DiaCerrarCaja
    Public CreditRegistrado As Double
    Public DebitRegistrado As Double
    Public TipsRegistrados As Double
    Public TotalCAshBack As Double
    Public Id As Integer
    ''' <summary>
    ''' Closing number from GetUltimoNumeroCierre for Id; every total query at load uses Id with
    ''' this value.
    ''' </summary>
    Public pid As Integer
    Public CashPerdido As Double
    Public UserComentario As String

    ''' <summary>
    ''' The clicked box takes its value from the numeric dialog, seeded with its current value.
    ''' Credit is then recomputed, e.g. batch 500.00 minus Interac 320.50 gives 179.50; tips are
    ''' left out of the sum.
    ''' </summary>
    Private Sub TotalDebitMachine_MouseClick(sender As Object, e As MouseEventArgs) Handles TotalINTERAC.MouseDoubleClick, TotalINTERAC.MouseClick, TOtalbacth.MouseClick, TOtalbacth.MouseDoubleClick, TotalTips.MouseClick, TotalTips.MouseDoubleClick
        sender.text = Codigos.DialogoNumeroDecimal(Val(sender.text.ToString))

        ' Val reads leading numeric text, so an empty box counts as 0.
        Dim TotalBatch As Double = Val(TOtalbacth.Text.ToString) 'total de batch
        Dim TotalINTERACmachine As Double = Val(TotalINTERAC.Text.ToString) 'total de debit

        TotalINTERACmachine = TotalBatch - TotalINTERACmachine


        TotalCredit.Text = FormatNumber(TotalINTERACmachine, 2)


    End Sub

    ''' <summary>
    ''' Id is set first and pid next, because every later query is keyed on both.
    ''' </summary>
    Private Sub CerrarCaja_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Id = Principal.IdCashier
        pid = DatabaseSql.GetUltimoNumeroCierre(Id)

        CreditRegistrado = DatabaseSql.ObtenerMontoVendidoCredit(Id, pid)
        DebitRegistrado = DatabaseSql.ObtenerMontoVendidoDebit(Id, pid)
        TipsRegistrados = DatabaseSql.ObtenerMontoVendidoTips(Id, pid)
        QtyTran.Text = "Total Operations :" & DatabaseSql.ObtenerCantidadDebitMachine(Id, pid)
        TotalCAshBack = DatabaseSql.ObtenerTotalCashBack(Id, pid)

        ActualizarCashDiff()


    End Sub

    ''' <summary>
    ''' Reads Principal.IdCashier and Principal.PID, not the pid field. Runs again after the drawer
    ''' count so a recount is shown.
    ''' </summary>
    Private Sub ActualizarCashDiff()
        CASHDIFF.Text = DatabaseSql.GetCashDiffActual(Principal.IdCashier, Principal.PID)
        CashPerdido = CASHDIFF.Text
    End Sub

    Private Sub TextBoxComent_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBoxComent.MouseClick, TextBoxComent.MouseDoubleClick

        TouchKeyboard1.ShowKeyboard(Me, DevComponents.DotNetBar.Keyboard.TouchKeyboardStyle.Floating)
    End Sub
    ''' <summary>
    ''' Stays Nothing until something is typed, which the confirm check relies on.
    ''' </summary>
    Private Sub TextBoxComent_TextChanged(sender As Object, e As EventArgs) Handles TextBoxComent.TextChanged
        UserComentario = TextBoxComent.Text
    End Sub

    ''' <summary>
    ''' Recomputes credit as the user types in the Interac or tips box; batch edits reach credit
    ''' through the click handler above.
    ''' </summary>
    Private Sub TotalINTERAC_TextChanged(sender As Object, e As EventArgs) Handles TotalINTERAC.TextChanged, TotalTips.TextChanged
        Dim TotalBatch As Double = Val(TOtalbacth.Text.ToString) 'total de batch
        Dim TotalINTERACmachine As Double = Val(TotalINTERAC.Text.ToString) 'total de debit

        TotalINTERACmachine = TotalBatch - TotalINTERACmachine


        TotalCredit.Text = FormatNumber(TotalINTERACmachine, 2)

    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        ' A negative cash difference blocks confirming until a comment is typed, and the comment
        ' box turns red.
        If CASHDIFF.Text < 0 And UserComentario = Nothing Then
            TextBoxComent.BackColor = Color.Red
            TextBoxComent.Border.BackColor = Color.Red
            ShowMensaje("You need to imput why you are missing Cash")
            Exit Sub
        End If

        TextBoxComent.BackColor = Color.White
        ' If any of the four boxes is empty, nothing happens and the dialog stays open.
        If TotalINTERAC.Text <> Nothing _
            And TotalTips.Text <> Nothing _
            And TotalCredit.Text <> Nothing _
            And TOtalbacth.Text <> Nothing Then

            ' Rounding to 2 decimals lets a sum such as 179.4999999 equal the typed 179.50.
            CreditRegistrado = Math.Round(CreditRegistrado, 2)
            DebitRegistrado = Math.Round(DebitRegistrado, 2)
            TipsRegistrados = Math.Round(TipsRegistrados, 2)
            TotalCAshBack = Math.Round(TotalCAshBack, 2)

            ' Checks run in the order Interac, credit, tips, cash back; only the first mismatch is
            ' reported.
            If DebitRegistrado <> TotalINTERAC.Text Then ' TOtal interac
                ShowMensaje("Total Interac results dont match")
            ElseIf CreditRegistrado <> TotalCredit.Text Then ' TOtal Credit

                ShowMensaje("Total Credit machine  dont match")

            ElseIf TipsRegistrados <> TotalTips.Text Then ' TOtal TIPS

                ShowMensaje("Total Machine tips dont match")

            ElseIf Not VerificarCahsback(TotalCAshBack, 10) Then
                ShowMensaje("Total Cash Back is not correct")
            Else

                ' Reached only when every check passes.
                DialogResult = DialogResult.OK
                Me.Close()

            End If

        End If


    End Sub

    Private Sub Label7_Click(sender As Object, e As EventArgs)
        Dim DiaTotal2 As New DiaTotals

        DiaTotal2.ShowDialog()
        DiaTotal2.Dispose()
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        Dim DiaTotal2 As New DiaTotals

        DiaTotal2.ShowDialog()
        DiaTotal2.Dispose()
    End Sub

    ''' <summary>
    ''' The drawer count dialog is opened in closing mode, and the cash difference is reloaded after
    ''' it closes.
    ''' </summary>
    Private Sub ButtonX7_Click(sender As Object, e As EventArgs) Handles ButtonX7.Click
        Dim DiaPrueba As New DiaCalcDrawer
        DiaPrueba.CerrarCaja = True
        DiaPrueba.ShowDialog()
        DiaPrueba.Dispose()

        ActualizarCashDiff()

    End Sub
End Class
