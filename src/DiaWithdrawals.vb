' Records a cash withdrawal or deposit for a cashier against a chosen category and subcategory,
' then shows the resulting receipt text and holds it for printing. On load, the form fills summary
' labels from DatabaseSql and binds the category grid. A click on a category binds its
' subcategories to the detail grid through Consultar. Retirar reads the amount and the selected
' subcategory, asks for confirmation, and writes the record. It then fetches the receipt line and
' hands it to the display module and to ControllerEpson, which ButtonX4 prints later.
Imports MySql.Data.MySqlClient
Imports System.Data
Imports System.Drawing.Printing
Imports System.ComponentModel

Public Class DiaWithdrawals
    ''' <summary>
    ''' Copied from Principal once, when the form is constructed, so a later change in Principal
    ''' does not reach this form.
    ''' </summary>
    Public IDCASHIER As Integer = Principal.IdCashier
    ''' <summary>
    ''' Load copies these into labels, so a caller must set them before the form is shown.
    ''' </summary>
    Public CODUSUARIO, Usuario As String
    Public PID As Integer
    Dim monto As Double
    Dim CONTADOR As Integer
    ''' <summary>
    ''' Category names live inside the JSON attributes column, and JSON_UNQUOTE strips the quotes so
    ''' the grid shows plain text.
    ''' </summary>
    Public SqlHead As String = "select id,JSON_UNQUOTE(JSON_EXTRACT(attributes, '$.name'))as name from norrelix_withdrawals_categories order by id asc"
    Public SqlDetail As String
    Private Sub Retirar()

        ' TryParse overwrites monto on every call, so the sign flip below never builds up across
        ' repeated attempts.
        If Not Double.TryParse(withdrawal.Text, monto) Then
            Codigos.ShowMensaje(DataBase.GetLabel("msg_total_must_be_entered", Nothing))
            Exit Sub
        End If
        Dim IDCAT As Double
        Dim DIASEGURO As New DiaSeguro

        'define la variable de la categoria y subcategoria que se va a guardar en el retiro
        Try
            ' The id comes from the hidden column 0 of the subcategory grid. If there is no
            ' current row, the exception leaves IDCAT at 0, which the check below rejects.
            IDCAT = DataGridViewCateDetail.Rows(DataGridViewCateDetail.CurrentRow.Index).Cells(0).Value
        Catch ex As Exception
            IDCAT = 0

        End Try

        If Not IDCAT = 0 And Not IDCAT = 0 Then 'ya selecciono
            If DEPOSITO.Checked Then
                DIASEGURO.Label1.Text = "Do you want to Deposit this Amount? "
                DIASEGURO.Text = "Deposit Confirmation " + withdrawal.Text
                ' A deposit is stored as a negative amount through the same withdrawal call, so an
                ' entry of 50 is passed on as -50.
                monto = monto * -1
            Else
                DIASEGURO.Label1.Text = "Do you want to Withdrawal this Amount? "
                DIASEGURO.Text = "Withdrawal Confirmation " + withdrawal.Text
            End If

            DIASEGURO.Label2.Visible = True
            DIASEGURO.Label2.Text = withdrawal.Text

            If DIASEGURO.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' An empty description is replaced before saving, so the record never carries a
                ' blank text.
                If Description.Text = Nothing Then
                    Description.Text = "No Description"
                End If
                DatabaseSql.NORRELIX_CREATE_WITHDRAWAL(IDCASHIER, CODUSUARIO, monto, PID, Description.Text, IDCAT)
                ' After saving, the receipt is looked up by the id this call returns and read from
                ' pos_withdrawals.line1.
                Dim age As Double = DatabaseSql.ObtenerUltimoCierreParcial(Principal.IdCashier, Principal.PID)
                Dim LINE1 As String = DatabaseSql.ExecuteFunctionString("Select line1 from pos_withdrawals where id=" + age.ToString)
                NORRELIX_Module.FormatAndDisplayReceipt(LINE1, IMPRI, False)  'MUESTRA RUTINA DEL RETIRO
                ControllerEpson.Print_TYPEReport = "DOC"
                ' The text is only staged here; ButtonX4 sends it to the printer.
                ControllerEpson.TEXT = LINE1
            End If
            DIASEGURO.Dispose()
        Else
            Codigos.ShowMensaje("You must select one category and it's description")
        End If
    End Sub

    Private Sub OpenCashiers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim monto As Double
        Dim monto1 As Double
        Dim cierre As Double = DatabaseSql.WithdrawalsAmount(IDCASHIER, PID)
        Dim ultimo As Double = DatabaseSql.ObtenerWithdrawal(IDCASHIER)
        Pusuario.Text = CODUSUARIO
        Pusuario1.Text = Usuario
        VInitialWithdrawal.Text = ultimo
        retirosAnteriores.Text = cierre.ToString
        Label9.Text = "Last Widrawals: " & DatabaseSql.ObtenerCantidadRetiros(IDCASHIER, PID)
        ' The amounts being added are the locals declared above, not the field. With both at 0,
        ' the box is set to ultimo if ultimo is negative, and to 0 otherwise.
        If monto + monto1 > ultimo Then
            withdrawal.Text = ultimo
        Else
            If monto + monto1 > 20 Then
                withdrawal.Text = 20
            Else
                withdrawal.Text = monto + monto1
            End If
        End If
        ' A zero prefill disables OK until Description_TextChanged turns it back on.
        If withdrawal.Text = 0 Then
            OK_Button.Enabled = False
        End If
        'cargar grid categorias
        Consultar(SqlHead, DataGridViewCate)
        If DataGridViewCate.ColumnCount > 1 Then DataGridViewCate.Columns(1).Width = 200

    End Sub

    Private Sub Preparar()

        ' Adds one blank row and puts the cursor on its first cell.
        Dim pros() As String = {"", Nothing}
        Dim filas() As Object = New Object() {pros}

        For Each arrMovimientos_loopVariable As String() In filas
            DataGridView1.Rows.Add(arrMovimientos_loopVariable)
        Next

        DataGridView1.CurrentCell = DataGridView1(0, 0)
        DataGridView1.FirstDisplayedScrollingRowIndex = 0

    End Sub

    Private Sub SoloNumero(sender As Object, e As KeyPressEventArgs) Handles withdrawal.KeyPress
        'solo permitira numeros y punto
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) And e.KeyChar <> "." Then
            ' si no es un numero, lo anula
            e.Handled = True
        End If
    End Sub
    Private Sub withdrawal_MouseClick(sender As Object, e As MouseEventArgs) Handles withdrawal.MouseClick
        Dim diaNumerico As New DiaNumericoDecimal()
        Dim num As Double

        diaNumerico.Text = "Number"
        If diaNumerico.ShowDialog = Windows.Forms.DialogResult.OK And Not diaNumerico.Resultado.Text = Nothing Then
            ' Val reads only the leading number, so "12.5x" becomes 12.5.
            num = Val(diaNumerico.Resultado.Text)
            withdrawal.Text = num
        End If
        diaNumerico.Dispose()


    End Sub
    Private Sub description_MouseClick(sender As Object, e As MouseEventArgs)
        TouchKeyboard1.ShowKeyboard(Me, DevComponents.DotNetBar.Keyboard.TouchKeyboardStyle.Floating)
    End Sub

    Private Sub Description_TextChanged(sender As Object, e As EventArgs) Handles Description.TextChanged
        ' Any non-empty description enables OK, even when the amount is 0.
        If Not Description.Text = Nothing Then
            OK_Button.Enabled = True
        Else
            OK_Button.Enabled = False
        End If

    End Sub
    Private Sub Limpiar_grid()
        Dim i As Integer = 0
        Dim total As Integer
        total = DataGridView1.Rows.Count
        For i = 1 To total
            ' Row 0 is removed each time because the remaining rows shift up after every removal.
            DataGridView1.Rows.Remove(DataGridView1.Rows(0))
        Next
    End Sub

    ''' <summary>
    ''' The DataGridView1 parameter hides the form's own grid of that name, so only the grid passed
    ''' in is bound.
    ''' </summary>
    Private Sub Consultar(Sql As String, DataGridView1 As DataGridView)

        Dim Coneccion As MySqlConnection
        Dim DA As MySqlDataAdapter
        Dim DS As DataSet
        Dim DC As MySqlCommand

        'Abrimos la base de datos
        Coneccion = New MySqlConnection
        Coneccion.ConnectionString = Principal.Coneccion
        Coneccion.Open()
        DC = New MySqlCommand
        DC.Connection = Coneccion

        'definimos nuestra sentencia sql del DataGripView
        DC.CommandText = Sql

        'Generamos los datos en memoria para el DataGripView
        DC.CommandType = CommandType.Text

        DA = New MySqlDataAdapter(DC)
        DS = New DataSet
        'Leemos los datos generados en la memoria por el DataAdapter
        Try
            DA.Fill(DS)
            ' Binds the first result table. Column 0 is the id, which is made read-only and hidden
            ' so the other code can still read it from Cells(0).
            DataGridView1.DataSource = DS.Tables(0)
            If DataGridView1.ColumnCount > 0 Then
                DataGridView1.Columns(0).ReadOnly = True
            End If


        Catch x As Exception
            ' A failed query is shown and logged together with its SQL text, and the grid keeps
            ' its previous binding.
            MessageBox.Show("Error: " + x.Message)
            DatabaseSql.LOG_RECORD_NORRELIX(Sql + " -> " + x.Message, "", "")
        Finally
            ' Dispose in Finally closes the connection on both paths. The adapter has already
            ' copied the rows into the DataSet.
            Coneccion.Dispose()
        End Try

        ' Runs outside the Try, so the id column stays hidden even when the fill fails.
        If DataGridView1.ColumnCount > 0 Then
            DataGridView1.Columns(0).Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Wired to four click events, so any single click on a category reloads its subcategories.
    ''' </summary>
    Private Sub DataGridViewCate_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewCate.CellContentDoubleClick, DataGridViewCate.CellDoubleClick, DataGridViewCate.CellContentClick, DataGridViewCate.CellClick
        'load detail grid

        Dim IDCAT As Double = DataGridViewCate.Rows(DataGridViewCate.CurrentRow.Index).Cells(0).Value
        ' The category id is concatenated as text and compared with the JSON field read as a
        ' string, so a category id of 3 matches '3'.
        SqlDetail = "select id,JSON_UNQUOTE(JSON_EXTRACT(attributes, '$.name'))as name from norrelix_withdrawals_subcategories where JSON_UNQUOTE(JSON_EXTRACT(attributes, '$.withdrawals_categories_id')) = " + CStr(IDCAT) + " order by id"
        Consultar(SqlDetail, DataGridViewCateDetail)
        If DataGridViewCateDetail.ColumnCount > 1 Then DataGridViewCateDetail.Columns(1).Width = 200

    End Sub

    Private Sub ButtonX4_Click(sender As Object, e As EventArgs) Handles ButtonX4.Click
        ControllerEpson.cmdPrint_Click()
    End Sub

    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Retirar()

    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the floating on-screen keyboard so a description can be typed by touch.
    ''' </summary>
    Private Sub Description_MouseClick_1(sender As Object, e As MouseEventArgs) Handles Description.MouseClick
        TouchKeyboard1.ShowKeyboard(Me, DevComponents.DotNetBar.Keyboard.TouchKeyboardStyle.Floating)
    End Sub
End Class
