''' <summary>
''' Opens a cashier session after the operator confirms the starting cash, counted across eleven
''' denominations. On load the count boxes are filled from the shared Total fields on Principal,
''' actualizar sums them into VInitialCash, and the last closing's comments are shown. The operator
''' can recount from zero (Button2) or reload the last closing's count (Button4). Each change runs
''' actualizar again, which also writes the counts back to Principal. ButtonX2 compares the total
''' with the last closing, requires a comment when they differ, asks for confirmation, then calls
''' AbrirCaja, and the dialog returns OK only when AperturaOK is True.
''' </summary>
Public Class DiaOpenCashiers
    ''' <summary>
    ''' Set when the form is constructed; AbrirCaja and ButtonX2 use this copy, while the load and
    ''' Button4 read Principal.IdCashier directly.
    ''' </summary>
    Public IDCASHIER As Integer = Principal.IdCashier
    Public CODUSUARIO As String
    Public Usuario As String
    ''' <summary>
    ''' Filled by AbrirCaja after a successful open with the batch number of the cashier now open.
    ''' </summary>
    Public PID As Integer
    Public VOpenComments As String
    ''' <summary>
    ''' Reset at the start of AbrirCaja and set True only when the procedure call raises no
    ''' exception; ButtonX2 reads it to decide whether to return OK.
    ''' </summary>
    Private AperturaOK As Boolean
    ''' <summary>
    ''' Returns the goal box's text as typed, with no conversion.
    ''' </summary>
    Function getVGOAL()
        Return vGoal.Text
    End Function

    Function getwith()
        Return Withdrawal.Text
    End Function
    ''' <summary>
    ''' The counts are loaded before actualizar runs, so VInitialCash starts as their total; the
    ''' withdrawal defaults to the recommended goal.
    ''' </summary>
    Private Sub OpenCashiers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Pusuario.Text = CODUSUARIO
        Pusuario1.Text = Usuario
        vGoal.Text = ObtenerGoalRecomendado()

        Withdrawal.Text = vGoal.Text
        TextBox1.Text = Principal.Total100
        TextBox2.Text = Principal.Total050
        TextBox3.Text = Principal.Total020
        TextBox4.Text = Principal.Total010
        TextBox5.Text = Principal.Total005
        TextBox6.Text = Principal.Total002
        TextBox7.Text = Principal.Total001

        TextBox8.Text = Principal.Total0025
        TextBox9.Text = Principal.Total0010
        TextBox10.Text = Principal.Total0005
        TextBox11.Text = Principal.Total0001
        actualizar()

        ' Finds the last closing for this cashier so its closing comments can be shown; IFNULL
        ' turns a missing comment into an empty string.
        Dim IDUltimoCierre As Double
        IDUltimoCierre = DatabaseSql.GetUltimoNumeroCierre(Principal.IdCashier)
        Dim sql As String
        sql = "select 
                     IFNULL(CLOSINGCOMMENTS, '')
                From POS_Cashiers_operations co  
               Where idcashier =" & Principal.IdCashier & " 
                 and id=" & IDUltimoCierre
        Dim ComentariosCierre As String
        ComentariosCierre = DatabaseSql.ExecuteFunctionString(sql)
        ClosingsComments.Text = ComentariosCierre
        ' The denomination panels stay hidden until Button2 shows them for a recount.
        Esconder()
    End Sub

    ''' <summary>
    ''' KeyPress filter: digits, control keys such as Backspace, and '.' pass, and any other key is
    ''' dropped by setting Handled; more than one '.' is still accepted.
    ''' </summary>
    Private Sub SoloNumero(sender As Object, e As KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Or e.KeyChar = "." Then
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Validates the amounts, runs the open procedure, then records the counts against the new
    ''' batch; the steps after the call run only if AperturaOK became True.
    ''' </summary>
    Sub AbrirCaja()
        AperturaOK = False
        Dim sql As String
        Dim cn As New MySql.Data.MySqlClient.MySqlConnection
        cn.ConnectionString = Principal.Coneccion
        ' An empty initial cash is replaced with 0, and because this branch skips the procedure
        ' call, AperturaOK stays False and the method returns without opening.
        If VInitialCash.Text = "" Then
            VInitialCash.Text = 0

        ElseIf vGoal.Text = "" OrElse CDbl(vGoal.Text) = 0 Then
            ' Reached when the goal is empty or parses to 0; OrElse keeps CDbl from running on
            ' empty text.
            ShowMensaje("Goal Can not be null or zero")

        ElseIf Withdrawal.Text = "" OrElse CDbl(Withdrawal.Text) = 0 Then
            ShowMensaje("Withdrawal Can not be null or zero")

        Else
            ' The connection is opened only on this path, and the Finally block closes it whether
            ' or not the call fails.
            cn.Open()

            ' The six values are sent as parameters in the order the procedure lists them.
            sql = "call APP_GET_OpenCashier(@usuario, @idcashier, @initialcash, @goal, @withdrawal, @comments); "
            Dim cm As New MySql.Data.MySqlClient.MySqlCommand(sql, cn)
            cm.Parameters.AddWithValue("@usuario", If(CODUSUARIO, ""))
            cm.Parameters.AddWithValue("@idcashier", IDCASHIER)
            cm.Parameters.AddWithValue("@initialcash", CDbl(VInitialCash.Text))
            cm.Parameters.AddWithValue("@goal", CDbl(vGoal.Text))
            cm.Parameters.AddWithValue("@withdrawal", CDbl(Withdrawal.Text))
            cm.Parameters.AddWithValue("@comments", If(VOpenComments, ""))
            Try
                ' The reader is closed at once: only the call's effect matters, and success means
                ' no exception was raised.
                Dim dr As MySql.Data.MySqlClient.MySqlDataReader = cm.ExecuteReader
                dr.Close()
                AperturaOK = True
            Catch ex As Exception
                ShowMensaje("Error: " & ex.Message)
                ' The log entry holds the command text and the error message.
                LOG_RECORD_NORRELIX("AbrirCaja " & sql & " -> " & ex.Message, "", "")
            Finally
                cn.Close()
            End Try


        End If
        ' These steps run only after the procedure call above succeeded.
        If Not AperturaOK Then Exit Sub
        ' The batch number is read back by looking up the cashier's open session, not from the
        ' procedure call.
        PID = ObtenerPIDActualCajaAbierta(IDCASHIER)

        ' Stores the denomination counts held on Principal against the new batch; actualizar last
        ' wrote those fields.
        DatabaseSql.OpenCalculator(Principal.IdCashier, PID, Principal.Total100, Principal.Total050, Principal.Total020, Principal.Total010, Principal.Total005, Principal.Total002, Principal.Total001, Principal.Total0025, Principal.Total0010, Principal.Total0005, Principal.Total0001)
        ' This result only chooses the message; AperturaOK is already True, so ButtonX2 still
        ' returns OK either way.
        If CajaAbierta(IDCASHIER) = 1 Then
            ShowMensaje("Cashier Opened Satisfactory Batch Number: " & PID)
        Else
            ShowMensaje("Error Try again")
        End If

    End Sub
    ''' <summary>
    ''' Runs on a mouse click. It opens the decimal dialog seeded with the current value, where Val
    ''' reads an empty or non-numeric text as 0.
    ''' </summary>
    Private Sub VInitialCash_TextChanged(sender As Object, e As EventArgs) Handles VInitialCash.MouseClick
        Dim numero As Double
        numero = Val(sender.text.ToString)
        ' A typed initial cash lasts only until the next count change, when actualizar overwrites
        ' it with the total.
        sender.Text = DialogoNumeroDecimal(numero)
    End Sub
    Private Sub vGoal_TextChanged(sender As Object, e As EventArgs) Handles vGoal.MouseClick
        Dim numero As Double
        numero = Val(sender.text.ToString)
        sender.Text = DialogoNumeroDecimal(numero)
    End Sub
    Private Sub withdrawal_TextChanged(sender As Object, e As EventArgs) Handles Withdrawal.MouseClick
        Dim numero As Double
        numero = Val(sender.text.ToString)
        sender.Text = DialogoNumeroDecimal(numero)
    End Sub
    ''' <summary>
    ''' After confirmation it shows the panels, unlocks the boxes and zeroes them, so actualizar
    ''' then sets VInitialCash and every Principal total to 0.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Dim Dia As New DiaSeguro
        Dia.Label1.Text = "Are you sure you want to count the cash?"
        Dia.Text = "Cash out Confirmation"
        If Dia.ShowDialog = DialogResult.OK Then
            Mostrar()
            Habilitar()
            PonerEnCero()
            actualizar()
        End If
        ' Disposed whichever button closed the confirmation.
        Dia.Dispose()
    End Sub
    ''' <summary>
    ''' Assigning the number 0 stores the text "0", which is the exact value actualizar paints
    ''' white.
    ''' </summary>
    Private Sub PonerEnCero()
        TextBox1.Text = 0
        TextBox2.Text = 0
        TextBox3.Text = 0
        TextBox4.Text = 0
        TextBox5.Text = 0
        TextBox6.Text = 0
        TextBox7.Text = 0
        TextBox8.Text = 0
        TextBox9.Text = 0
        TextBox10.Text = 0
        TextBox11.Text = 0

    End Sub
    Private Sub Habilitar()
        TextBox1.Enabled = True
        TextBox2.Enabled = True
        TextBox3.Enabled = True
        TextBox4.Enabled = True
        TextBox5.Enabled = True
        TextBox6.Enabled = True
        TextBox7.Enabled = True
        TextBox8.Enabled = True
        TextBox9.Enabled = True
        TextBox10.Enabled = True
        TextBox11.Enabled = True
        ' Unlocking always clears the counts as well.
        PonerEnCero()
    End Sub
    Private Sub Desabilitar()
        TextBox1.Enabled = False
        TextBox2.Enabled = False
        TextBox3.Enabled = False
        TextBox4.Enabled = False
        TextBox5.Enabled = False
        TextBox6.Enabled = False
        TextBox7.Enabled = False
        TextBox8.Enabled = False
        TextBox9.Enabled = False
        TextBox10.Enabled = False
        TextBox11.Enabled = False
    End Sub
    ''' <summary>
    ''' Commits the counts to Principal, as actualizar also does, and locks the boxes against
    ''' further edits.
    ''' </summary>
    Private Sub SAVEHOLD_Click(sender As Object, e As EventArgs) Handles SAVEHOLD.Click
        Principal.Total100 = Val(TextBox1.Text)
        Principal.Total050 = Val(TextBox2.Text)
        Principal.Total020 = Val(TextBox3.Text)
        Principal.Total010 = Val(TextBox4.Text)
        Principal.Total005 = Val(TextBox5.Text)
        Principal.Total002 = Val(TextBox6.Text)
        Principal.Total001 = Val(TextBox7.Text)

        Principal.Total0025 = Val(TextBox8.Text)
        Principal.Total0010 = Val(TextBox9.Text)
        Principal.Total0005 = Val(TextBox10.Text)
        Principal.Total0001 = Val(TextBox11.Text)
        Desabilitar()
    End Sub
    ''' <summary>
    ''' Sums count times face value, for example 2 in TextBox1 and 3 in TextBox8 give 2*100 + 3*0.25
    ''' = 200.75, and writes that into VInitialCash.
    ''' </summary>
    Private Sub actualizar()
        Dim Value As Double
        Value += Val(TextBox1.Text) * 100
        Value += Val(TextBox2.Text) * 50
        Value += Val(TextBox3.Text) * 20
        Value += Val(TextBox4.Text) * 10
        Value += Val(TextBox5.Text) * 5
        Value += Val(TextBox6.Text) * 2
        Value += Val(TextBox7.Text) * 1

        Value += Val(TextBox8.Text) * 0.25
        Value += Val(TextBox9.Text) * 0.1
        Value += Val(TextBox10.Text) * 0.05
        Value += Val(TextBox11.Text) * 0.01
        VInitialCash.Text = Value

        ' Only the exact text "0" counts as empty and is painted white; any other text, including
        ' "" or "00", is painted gray, which marks the denominations in use.
        If TextBox1.Text = "0" Then
            TextBox1.BackColor = Color.White
            TextBox1.Border.BackColor = Color.White
        Else
            TextBox1.BackColor = Color.Gray
            TextBox1.Border.BackColor = Color.Gray
        End If

        If TextBox2.Text = "0" Then
            TextBox2.BackColor = Color.White
            TextBox2.Border.BackColor = Color.White
        Else
            TextBox2.BackColor = Color.Gray
            TextBox2.Border.BackColor = Color.Gray
        End If

        If TextBox3.Text = "0" Then
            TextBox3.BackColor = Color.White
            TextBox3.Border.BackColor = Color.White
        Else
            TextBox3.BackColor = Color.Gray
            TextBox3.Border.BackColor = Color.Gray
        End If

        If TextBox4.Text = "0" Then
            TextBox4.BackColor = Color.White
            TextBox4.Border.BackColor = Color.White
        Else
            TextBox4.BackColor = Color.Gray
            TextBox4.Border.BackColor = Color.Gray
        End If

        If TextBox5.Text = "0" Then
            TextBox5.BackColor = Color.White
            TextBox5.Border.BackColor = Color.White
        Else
            TextBox5.BackColor = Color.Gray
            TextBox5.Border.BackColor = Color.Gray
        End If

        If TextBox6.Text = "0" Then
            TextBox6.BackColor = Color.White
            TextBox6.Border.BackColor = Color.White
        Else
            TextBox6.BackColor = Color.Gray
            TextBox6.Border.BackColor = Color.Gray
        End If

        If TextBox7.Text = "0" Then
            TextBox7.BackColor = Color.White
            TextBox7.Border.BackColor = Color.White
        Else
            TextBox7.BackColor = Color.Gray
            TextBox7.Border.BackColor = Color.Gray
        End If
        If TextBox8.Text = "0" Then
            TextBox8.BackColor = Color.White
            TextBox8.Border.BackColor = Color.White
        Else
            TextBox8.BackColor = Color.Gray
            TextBox8.Border.BackColor = Color.Gray
        End If
        If TextBox9.Text = "0" Then
            TextBox9.BackColor = Color.White
            TextBox9.Border.BackColor = Color.White
        Else
            TextBox9.BackColor = Color.Gray
            TextBox9.Border.BackColor = Color.Gray
        End If
        If TextBox10.Text = "0" Then
            TextBox10.BackColor = Color.White
            TextBox10.Border.BackColor = Color.White
        Else
            TextBox10.BackColor = Color.Gray
            TextBox10.Border.BackColor = Color.Gray
        End If
        If TextBox11.Text = "0" Then
            TextBox11.BackColor = Color.White
            TextBox11.Border.BackColor = Color.White
        Else
            TextBox11.BackColor = Color.Gray
            TextBox11.Border.BackColor = Color.Gray
        End If
        ' Writing the counts back keeps Principal in step, so AbrirCaja's OpenCalculator stores
        ' what is on screen.
        Principal.Total100 = Val(TextBox1.Text)
        Principal.Total050 = Val(TextBox2.Text)
        Principal.Total020 = Val(TextBox3.Text)
        Principal.Total010 = Val(TextBox4.Text)
        Principal.Total005 = Val(TextBox5.Text)
        Principal.Total002 = Val(TextBox6.Text)
        Principal.Total001 = Val(TextBox7.Text)

        Principal.Total0025 = Val(TextBox8.Text)
        Principal.Total0010 = Val(TextBox9.Text)
        Principal.Total0005 = Val(TextBox10.Text)
        Principal.Total0001 = Val(TextBox11.Text)
    End Sub
    ''' <summary>
    ''' Hides both denomination panels.
    ''' </summary>
    Private Sub Esconder()
        Billetes.Visible = False
        Monedas.Visible = False
    End Sub
    Private Sub Mostrar()
        Billetes.Visible = True
        Monedas.Visible = True
    End Sub

    ''' <summary>
    ''' One handler serves a click or double-click on all eleven count boxes. It opens an integer
    ''' dialog seeded with the current count, then recomputes the total.
    ''' </summary>
    Private Sub TextBox1_MouseClick_1(sender As Object, e As MouseEventArgs) Handles TextBox1.MouseClick, TextBox1.MouseDoubleClick, TextBox2.MouseClick, TextBox2.MouseDoubleClick, TextBox3.MouseClick, TextBox3.MouseDoubleClick, TextBox4.MouseClick, TextBox4.MouseDoubleClick, TextBox5.MouseClick, TextBox5.MouseDoubleClick, TextBox6.MouseClick, TextBox6.MouseDoubleClick, TextBox7.MouseClick, TextBox7.MouseDoubleClick, TextBox8.MouseClick, TextBox8.MouseDoubleClick, TextBox9.MouseClick, TextBox9.MouseDoubleClick, TextBox10.MouseClick, TextBox10.MouseDoubleClick, TextBox11.MouseClick, TextBox11.MouseDoubleClick

        sender.Text = DialogoNumeroEntero(Val(sender.text.ToString))
        actualizar()
    End Sub


    Private Sub TextBox12_TextChanged(sender As Object, e As EventArgs) Handles TextBox12.TextChanged
        VOpenComments = TextBox12.Text
    End Sub

    Private Sub TextBox12_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBox12.MouseClick, TextBox12.MouseDoubleClick
        ' Shows a floating touch keyboard for typing the opening comment.
        TouchKeyboard1.ShowKeyboard(Me, DevComponents.DotNetBar.Keyboard.TouchKeyboardStyle.Floating)
    End Sub

    ''' <summary>
    ''' Open flow: compare with the last closing, require a comment on a difference, confirm,
    ''' confirm the difference again if there is one, then open.
    ''' </summary>
    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        Dim sobrante As Double
        ' Difference is the counted total minus the last closing's calculator total rounded to 2
        ' places, for example 200.75 - 200.50 = 0.25; a positive value means more cash than at
        ' closing.
        sobrante = Val(VInitialCash.Text) - Math.Round(GetTotalCalculatorClose(IDCASHIER, ObtenerUltimoPIDCajaCerrada(IDCASHIER)), 2)
        ' Opening is blocked only when the count differs from the last closing and no comment was
        ' entered. VOpenComments stays Nothing until TextBox12 first changes, and this test treats
        ' Nothing and an empty comment alike.
        If Val(VInitialCash.Text) <> Math.Round(GetTotalCalculatorClose(IDCASHIER, ObtenerUltimoPIDCajaCerrada(IDCASHIER)), 2) And String.IsNullOrEmpty(VOpenComments) Then
            ShowMensaje("The Amount is different to the last closing The diffrent is:" & sobrante)
            ShowMensaje("You need to prompt a comment")

            TextBox12.BackColor = Color.Red
            TextBox12.Border.BackColor = Color.Red
            Exit Sub
        Else
            TextBox12.BackColor = Color.White
            TextBox12.Border.BackColor = Color.White

        End If
        ' In VB, comparing a string with Nothing treats Nothing as "", so an empty withdrawal or
        ' initial cash, or an initial cash of exactly "0", fails this check.
        If Withdrawal.Text <> Nothing And VInitialCash.Text <> "0" And VInitialCash.Text <> Nothing Then
            Dim Dia As New DiaSeguro
            Dia.Label1.Text = "Do you want to open this Cashier?"
            Dia.Text = "Opening Confirmation"
            If Dia.ShowDialog = DialogResult.OK Then
                ' When the totals differ, a second confirmation shows the difference before
                ' opening.
                If Val(VInitialCash.Text) <> Math.Round(GetTotalCalculatorClose(IDCASHIER, ObtenerUltimoPIDCajaCerrada(IDCASHIER)), 2) Then
                    Dim Diff As New DiaSeguro
                    Diff.Label1.Text = "You are opening the Cashier with an amount different to the last registered " & sobrante
                    Diff.Label2.Text = "Would like to continue? "
                    Diff.Label2.Visible = True
                    Diff.Text = "Difference detected"
                    If Diff.ShowDialog = DialogResult.OK Then
                        AbrirCaja()
                        ' Setting DialogResult on a modal form closes it, so the dialog stays open
                        ' after a failed open.
                        If AperturaOK Then DialogResult = DialogResult.OK
                    End If
                    Diff.Dispose()
                Else
                    AbrirCaja()
                    If AperturaOK Then DialogResult = DialogResult.OK
                End If



            End If
            Dia.Dispose()
        Else
            ShowMensaje("Withdrawal and Initial Cash must have a value")
        End If
    End Sub

    ''' <summary>
    ''' Closes and reports Cancel to the caller.
    ''' </summary>
    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub


    Private Sub ButtonX2_Click_1(sender As Object, e As EventArgs) Handles ButtonX2.Click

    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click

    End Sub

    ''' <summary>
    ''' Reloads the last closing's count into the boxes in place of a fresh recount.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        Dim Dia As New DiaSeguro
        Dia.Label1.Text = "Would you like to load the Last closing counting?"
        Dia.Text = "Calculator Confirmation"
        If Dia.ShowDialog = DialogResult.OK Then

            ' The id of the last closed session for this cashier selects which count to load.
            Dim IDCierre As Integer = ObtenerUltimoPIDCajaCerrada(Principal.IdCashier)
            CargarCalculadoraClose(Principal.IdCashier, IDCierre)
            ' Locked so the loaded count can't be edited; Button2 unlocks the boxes but also
            ' zeroes them.
            Desabilitar()

            ' The boxes are filled from Principal's totals right after CargarCalculadoraClose, so
            ' they show whatever those fields hold at that point.
            TextBox1.Text = Principal.Total100
            TextBox2.Text = Principal.Total050
            TextBox3.Text = Principal.Total020
            TextBox4.Text = Principal.Total010
            TextBox5.Text = Principal.Total005
            TextBox6.Text = Principal.Total002
            TextBox7.Text = Principal.Total001

            TextBox8.Text = Principal.Total0025
            TextBox9.Text = Principal.Total0010
            TextBox10.Text = Principal.Total0005
            TextBox11.Text = Principal.Total0001
            actualizar()
            ' The panels are hidden again after the load.
            Esconder()
        End If
        Dia.Dispose()
    End Sub

End Class
