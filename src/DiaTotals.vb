''' <summary>
''' Shows a cashier's totals for one batch. On load it sets the label captions, then fills each
''' total and count from DatabaseSql queries keyed by the cashier id and batch id held in the
''' fields. From those results it works out the surplus cash and the debit-machine total, lists the
''' batch's sales in the grid and draws progress toward the sales goal. The sales list is built by
''' writing a query into the shared SQL field and then calling Consultar, which runs whatever SQL
''' holds. The two buttons close the dialog with OK or Cancel.
''' </summary>
Public Class DiaTotals
    ''' <summary>
    ''' Both ids are copied from Principal when the form is created. The load queries use these
    ''' copies, while the sales list reads Principal again directly.
    ''' </summary>
    Public IdCashier As Integer = Principal.IdCashier
    Public Pid As Integer = Principal.PID
    Public SQL As String
    Dim ds As DataSet

    ''' <summary>
    ''' Suppresses any keystroke that is not a digit, a control key such as Backspace, or a period,
    ''' by marking it handled.
    ''' </summary>
    Private Sub SoloNumero(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) And e.KeyChar <> "." Then
            e.Handled = True
        End If

    End Sub

    Private Sub ButtonX2_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX2.Click
        ' Closing with OK tells the caller the totals were accepted.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub DiaTotals_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Captions are set first, so the labels are translated before the totals appear.
        traducir()
        ' Cash, debit and credit are kept as Double because they feed the surplus and
        ' debit-machine sums below. The other figures go straight to their text boxes.
        Dim CashAmount As Double, BankPrepaypayout As Double

        Dim debitAmount As Double
        Dim creditAmount As Double
        'vamos a llenar los datos de los totales

        '//Total de cash
        CashAmount = DatabaseSql.ObtenerMontoVendidoCash(IdCashier, Pid)

        TotalCash.Text = CashAmount

        'obtenemos la cantidad de transacciones por debit machine
        TransacctionQty.Text = DatabaseSql.ObtenerCantidadDebitMachine(IdCashier, Pid)

        'Debit obtenemos el total de dinero declarado en la caja 
        debitAmount = DatabaseSql.ObtenerMontoVendidoDebit(IdCashier, Pid)

        'Credit obtenemos el total de dinero declarado en la caja 
        creditAmount = DatabaseSql.ObtenerMontoVendidoCredit(IdCashier, Pid)

        Credit.Text = creditAmount

        Debit.Text = debitAmount

        'obtenemos el total de propinas
        Tips.Text = DatabaseSql.ObtenerMontoVendidoTips(IdCashier, Pid)

        'obtenemos el monto total de descuentos
        TotalDisccounts.Text = DatabaseSql.ObtenerTotalDiscountAmount(IdCashier, Pid)

        'obtenemos la cantidad de descuentos vendidas
        DisccountQty.Text = DatabaseSql.ObtenerCantidadDescuentos(IdCashier, Pid)

        'obtenemos el total vendido
        TotalMoney.Text = DatabaseSql.ObtenerMontoVendido(IdCashier, Pid)

        'obtenemos la cantidad y el total de cash back
        CashbackQty.Text = DatabaseSql.ObtenerCantidadCashBack(IdCashier, Pid)
        Cashbacktotal.Text = DatabaseSql.ObtenerTotalCashBack(IdCashier, Pid)

        'obtenemos el efectivo inicial
        InitialCash.Text = DatabaseSql.ObtenerInitialCash(IdCashier, Pid)

        'Currentcash
        CurrentCash.Text = DatabaseSql.TotalCurrentCash(IdCashier, Pid)

        'obtenemos la canidad declarada en Credit
        CreditQty.Text = DatabaseSql.ObtenerCantidadCredit(IdCashier, Pid)
        'obtenemos la cantidad declarada en Debit
        DebitQty.Text = DatabaseSql.ObtenerCantidadDebit(IdCashier, Pid)

        'obtenemos la cantidad de tarjetas de regalo vendidas
        GifCardQty.Text = DatabaseSql.ObtenerCantidadGift(IdCashier, Pid)

        'obtenemos la cantidad de cheques vendidas
        ChequeQty.Text = DatabaseSql.ObtenerCantidadCheque(IdCashier, Pid)
        'obtenemos la cantidad de efectivos vendidas
        CashQty.Text = DatabaseSql.ObtenerCantidadCash(IdCashier, Pid)
        EcomQty.Text = DatabaseSql.ObtenerCantidadEcom(IdCashier, Pid)

        'obtenemos el monto de sobres
        BankPrepaypayout = DatabaseSql.WithdrawalsAmount(IdCashier, Pid)

        'obtenemos el surplus
        Dim SurplusAmount As Double
        ' Surplus is cash sold minus withdrawals minus cash back, rounded to cents. For example,
        ' 500 - 120 - 30.456 = 349.544, shown as 349.54.
        SurplusAmount = Math.Round(CashAmount - BankPrepaypayout - DatabaseSql.ObtenerTotalCashBack(IdCashier, Pid), 2)
        Surplus.Text = SurplusAmount

        'TotalDebitMachine
        TotalDebitMachine.Text = debitAmount + creditAmount

        'Currentcash
        CurrentCash.Text = DatabaseSql.TotalCurrentCash(IdCashier, Pid)

        GifCard.Text = DatabaseSql.ObtenerMontoVendidoGift(IdCashier, Pid)

        'cheque monto
        Cheque.Text = DatabaseSql.ObtenerMontoVendidoCheque(IdCashier, Pid)

        'monto de ecommerce
        TotalEcom.Text = DatabaseSql.ObtenerMontoVendidoEcom(IdCashier, Pid)


        'ConsultarSellings
        Consultar_sellings()
        ConsultarMeta()


    End Sub

    Private Sub traducir()

        ' Each caption comes from DataBase.GetLabel by a fixed key, passed exactly as written,
        ' with spaces and lowercase kept, as in "Interac Machine" and "debit".
        Label6.Text = DataBase.GetLabel("InitialCash", Nothing)
        Label12.Text = DataBase.GetLabel("Cash", Nothing)
        Label5.Text = DataBase.GetLabel("SurplusCash", Nothing)
        Label7.Text = DataBase.GetLabel("CurrentCash", Nothing)


        Label16.Text = DataBase.GetLabel("Disscount", Nothing)
        Label2.Text = DataBase.GetLabel("Cheque", Nothing)

        Label1.Text = DataBase.GetLabel("GifCard", Nothing)
        Label14.Text = DataBase.GetLabel("TotalMoney", Nothing)

        Label15.Text = DataBase.GetLabel("Transactions", Nothing)
        Label10.Text = DataBase.GetLabel("Interac Machine", Nothing)
        Label8.Text = DataBase.GetLabel("Credit", Nothing)
        Label3.Text = DataBase.GetLabel("debit", Nothing)
        Label11.Text = DataBase.GetLabel("Total Debit Machine", Nothing)

        Label13.Text = DataBase.GetLabel("tips", Nothing)
        Label18.Text = DataBase.GetLabel("CashBack", Nothing)

        Label9.Text = DataBase.GetLabel("ecom", Nothing)

    End Sub

    Private Sub ButtonX1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX1.Click
        ' Closing with Cancel lets the caller tell a dismissed dialog from an accepted one.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub Consultar()
        Dim cn As New MySql.Data.MySqlClient.MySqlConnection
        cn.ConnectionString = Principal.Coneccion
        Dim cms As MySql.Data.MySqlClient.MySqlCommand
        Dim da As MySql.Data.MySqlClient.MySqlDataAdapter

        ' Runs whatever text the SQL field holds, so a caller must set SQL before calling.
        cms = New MySql.Data.MySqlClient.MySqlCommand(SQL, cn)
        cms.CommandType = CommandType.Text
        da = New MySql.Data.MySqlClient.MySqlDataAdapter(cms)
        ds = New DataSet
        Try
            cn.Open()
            da.Fill(ds)
            ' Column indices 1 to 3 need at least four result columns. With the sales query they
            ' are Time, Typepayment and Tips.
            DataGridView1.DataSource = ds.Tables(0)
            DataGridView1.Columns(1).Width = 250
            DataGridView1.Columns(2).Width = 200
            DataGridView1.Columns(3).Width = 150
        Catch ex As Exception
            ' On failure the user sees the message, the failing SQL is logged together with it,
            ' and the connection is closed here as well.
            MessageBox.Show("Error: " & ex.Message)
            DatabaseSql.LOG_RECORD_NORRELIX(SQL & " -> " & ex.Message, "", "")
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
        End Try
        ' This check after the Try also closes the connection on the success path.
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If
        da.Dispose()
        ds.Dispose()
        cms.Dispose()

    End Sub


    'Vamos a consultar el detalle de Ventas
    Private Sub Consultar_sellings()
        ' MySQL truncate cuts rather than rounds, so a total of 12.349 shows as 12.34. Rows come
        ' oldest first.
        SQL = "SELECT 
                      idPurchase as Id,
                      DATE_FORMAT(fecha ,'%Y/%m/%d %H:%i') as Time,
                      Typepayment as Typepayment,
                      truncate(AMOUNTPAYTIP,2) as Tips, 
                      truncate(Total,2) as Total 
                 FROM POS_PURCHASES  
                WHERE IdCashier = " & Principal.IdCashier & " 
                  AND id_batch  = " & Principal.PID & " Order by fecha asc"
        Consultar()
    End Sub
    'Vamos a consultar el progreso de la meta
    Private Sub ConsultarMeta()
        Dim Goal As Double = Principal.GOAL
        Dim TotalMoney As Double
        Dim number_returns As Double
        Dim dolar As Double
        Dim Hellper As Double

        ' Sales are rounded to whole units before the goal math.
        TotalMoney = Math.Round(DatabaseSql.ObtenerMontoVendido(IdCashier, Pid), 0)

        dolar = TotalMoney

        ' dolar is the 1-based lap count: with Goal 1000 and sales 2350, Truncate(2.35) + 1 = 3.
        ' Goal must be nonzero for these divisions.
        dolar = Math.Truncate(dolar / Goal) + 1


        number_returns = TotalMoney / Goal

        ' Hellper is the progress inside the current lap: 2350 - 1000 * 2 = 350.
        Hellper = TotalMoney - (Goal * (dolar - 1))

        vueltas.Text = dolar

        Meta.Maximum = Goal
        ' Value is reset before Increment because Increment adds to the current value. The bar
        ' then shows 350 of 1000.
        Meta.Value = 0
        Meta.Increment(Hellper)

    End Sub

End Class
