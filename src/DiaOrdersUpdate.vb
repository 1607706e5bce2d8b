' Lets a user view and edit one existing order, keyed by IdOrder and IDpersona, which the caller
' must set before the form loads. On load, GetOrder reads the order header and its customer into
' the form's controls, then CargarOrders_items fills the grid with the order's lines. Grid edits
' (adding from a search dialog, plus one, minus one, delete) stay in the grid until the save
' button runs SalvarOrder. SalvarOrder replaces all detail rows, rewrites the header, recomputes
' the total and reloads the form. Cancel, activate and the face ratings write the order's Status
' at once instead.
Imports MySql.Data.MySqlClient
Public Class DiaOrdersUpdate

#Region "Transformadores de mes string a numero"
    ''' <summary>
    ''' Matches exact, case-sensitive English month names only; any other text, such as "march" or
    ''' "", leaves the Integer at its default and returns 0.
    ''' </summary>
    Private Function DeMesAnumero(ByVal NombreMes As String) As Integer
        Dim numero As Integer

        If NombreMes = "January" Then
            numero = 1
        ElseIf NombreMes = "February" Then
            numero = 2
        ElseIf NombreMes = "March" Then
            numero = 3
        ElseIf NombreMes = "April" Then
            numero = 4
        ElseIf NombreMes = "May" Then
            numero = 5
        ElseIf NombreMes = "June" Then
            numero = 6
        ElseIf NombreMes = "July" Then
            numero = 7
        ElseIf NombreMes = "August" Then
            numero = 8
        ElseIf NombreMes = "September" Then
            numero = 9
        ElseIf NombreMes = "October" Then
            numero = 10
        ElseIf NombreMes = "November" Then
            numero = 11
        ElseIf NombreMes = "December" Then
            numero = 12

        End If

        Return numero
    End Function
    ''' <summary>
    ''' Reverse of DeMesAnumero for 1 to 12; any other number returns Nothing. GetOrder feeds it the
    ''' '%m' text, such as "08", which converts to 8 and gives "August".
    ''' </summary>
    Private Function DeNumeroAMes(ByVal NumeroMes As Integer) As String
        Dim mes_string As String
        mes_string = Nothing
        If NumeroMes = 1 Then
            mes_string = ("January")
        ElseIf NumeroMes = 2 Then
            mes_string = ("February")
        ElseIf NumeroMes = 3 Then
            mes_string = ("March")
        ElseIf NumeroMes = 4 Then
            mes_string = ("April")
        ElseIf NumeroMes = 5 Then
            mes_string = ("May")
        ElseIf NumeroMes = 6 Then
            mes_string = ("June")
        ElseIf NumeroMes = 7 Then
            mes_string = ("July")
        ElseIf NumeroMes = 8 Then
            mes_string = ("August")
        ElseIf NumeroMes = 9 Then
            mes_string = ("September")
        ElseIf NumeroMes = 10 Then
            mes_string = ("October")
        ElseIf NumeroMes = 11 Then
            mes_string = ("November")
        ElseIf NumeroMes = 12 Then
            mes_string = ("December")
        End If

        Return mes_string
    End Function
#End Region

    ''' <summary>
    ''' Only closes with OK; saving the order is done by the separate save button, not here.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX2.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX1.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' GetOrder must run after the form's controls exist, and it relies on IdOrder and IDpersona
    ''' already being set by the caller.
    ''' </summary>
    Private Sub HoldOn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LlenarFaces()
        GetOrder()

    End Sub

    ''' <summary>
    ''' Loads the header row for this order and customer, joining pos_orders to pos_persons on
    ''' person_id. The delivery date is split into five separate formatted parts so each can go into
    ''' its own control; SalvarOrder joins them back together.
    ''' </summary>
    Private Sub GetOrder()
        Dim cn As New MySqlConnection
        Dim cms As String
        cms = "select  order_id,  P.First_name, P.family_name, P.Phone, " _
        + "DATE_FORMAT(dateorder,'%d-%b-%Y %H:%i'), " _
        + " DATE_FORMAT(datedelivery,'%d') , DATE_FORMAT(datedelivery,'%m') , DATE_FORMAT(datedelivery,'%Y') , DATE_FORMAT(datedelivery,'%H') , DATE_FORMAT(datedelivery,'%i') , " _
        + "ITEMS, " _
        + " TOTAL, " _
        + " ifnull(Description, ' '), " _
        + " case PAID when 'Y' then 'Yes' else 'No' end , " _
        + "IDPURCHASE, " _
        + " Status, " _
        + " UserCreation, " _
        + " ifnull(UserUpdate,' ') , " _
        + "Delivery_Method, " _
        + " case special when 'Y' then 'Yes' else 'No' end , " _
        + "case Status when 'P' then 'Posted' when 'X' then 'Canceled' else ' ' end, " _
        + " po.id , ifnull(ecomid,'')" _
        + "from pos_orders po,pos_persons p  Where Order_id = @P_ORDER and p.Person_id = @P_PERSON and p.person_id =po.person_id"

        cn.ConnectionString = Principal.Coneccion
        Dim cmd = New MySqlCommand(cms, cn)
        cmd.Parameters.AddWithValue("@P_ORDER", IdOrder)
        cmd.Parameters.AddWithValue("@P_PERSON", IDpersona)

        Try
            cn.Open()
            Dim dr As MySqlDataReader = cmd.ExecuteReader()

            ' At most one row is expected, but any number is read in turn, the last one winning.
            ' If nothing matches, the controls keep whatever they held before.
            While dr.Read
                TextBoxOrderID.Text = dr.GetDecimal(0).ToString()
                LName.Text = dr.GetString(1) + " " + dr.GetString(2)
                Telefono.Text = dr.GetString(3)
                TextBoxDateOrdered.Text = dr.GetString(4)
                dia.Text = dr.GetString(5)
                ' The month control holds the English name, which SalvarOrder turns back into a
                ' number with DeMesAnumero.
                mes.Text = DeNumeroAMes(dr.GetString(6))
                ano.Text = dr.GetString(7)
                hora.Text = dr.GetString(8)
                minuto.Text = dr.GetString(9)
                TextBoxItems.Text = dr.GetDouble(10).ToString()
                TextBoxTotal.Text = dr.GetDouble(11).ToString()
                desc.Text = dr.GetString(12)
                ComboPaid.Text = dr.GetString(13)
                TextBoxTakenby.Text = dr.GetString(16)
                Lastupdated.Text = dr.GetString(17)

                LDelivery.Text = dr.GetString(18)
                Special.Text = dr.GetString(19)
                LStatus.Text = dr.GetString(20)
                LORderID.Text = dr.GetString(21)

                Label_ecom.Text = dr.GetString(22)
                ' The email button is enabled only when the e-commerce id is longer than five
                ' characters; an empty id gives length 0 and disables it.
                If Label_ecom.Text.Length > 5 Then
                    EmailButton.Enabled = True
                Else
                    EmailButton.Enabled = False
                End If
            End While

            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
        End Try

        cn.Dispose()
        cmd.Dispose()

        ' The query maps Status 'X' to "Canceled", so only that status turns the grid red; 'P',
        ' and any other code such as 'H' or 'B', counts as active here.
        If LStatus.Text = "Canceled" Then
            DataGridView1.BackgroundColor = Color.Red
            BStatus.Image = My.Resources.Off
        Else
            BStatus.Image = My.Resources._on
            DataGridView1.BackgroundColor = Color.White
        End If
        ' The lines are reloaded after the header on every call, so cancel, activate and save all
        ' refresh the grid through this one path.
        UpdateSpecialImage()
        CargarOrders_items()

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from pos_orders_det, taking each product's name from the '$.name' key of
    ''' its JSON attributes in the products table.
    ''' </summary>
    Private Sub CargarOrders_items()

        Dim cont As Integer
        cont = 0
        Dim items As Double

        Dim cn As New MySqlConnection
        Dim cms As String

        ' NULLIF turns an empty attributes string into NULL, so a product without attributes
        ' yields a NULL name instead of a JSON error.
        cms = " select " _
        + "pod.idproduct," _
        + "pod.quantity," _
        + "JSON_UNQUOTE(JSON_EXTRACT(NULLIF(P.attributes, ''), '$.name'))" _
       + " from pos_orders_det pod ,NORRELIX_products p  Where POD.Order_id = @P_ORDER and pod.Person_id = @P_PERSON and p.id =pod.idproduct"

        cn.ConnectionString = Principal.Coneccion
        Dim cmd = New MySqlCommand(cms, cn)
        cmd.Parameters.AddWithValue("@P_ORDER", IdOrder)
        cmd.Parameters.AddWithValue("@P_PERSON", IDpersona)

        Try
            cont = 0
            cn.Open()
            Dim dr As MySqlDataReader = cmd.ExecuteReader()
            ' Clearing first keeps the row index cont in step with the reader, so the row that
            ' FilaVaciaHoldOn just added is always Rows(cont).
            DataGridView1.Rows.Clear()

            While dr.Read


                FilaVaciaHoldOn()

                DataGridView1.Rows(cont).Cells(0).Value = dr.GetDouble(0)
                DataGridView1.Rows(cont).Cells(1).Value = dr.GetDouble(1)
                ' A NULL name, from missing attributes or a missing key, is shown as an empty
                ' description.
                DataGridView1.Rows(cont).Cells(2).Value = If(dr.IsDBNull(2), "", dr.GetString(2))
                cont = cont + 1

            End While

            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
            items = 0
        End Try
        cn.Dispose()
        cmd.Dispose()

    End Sub

    ''' <summary>
    ''' Removes every stored line of this order and customer; SalvarOrder calls this just before
    ''' SaveOrders_det writes the grid back.
    ''' </summary>
    Private Sub DeleteOrders_Det()
        Dim cms As String
        Try
            cms = "DELETE FROM POS_ORDERS_DET  Where Order_id = @P_ORDER   and Person_id = @P_PERSON"
            Dim cn As New MySqlConnection(Principal.Coneccion)
            Dim Cmd As New MySqlCommand(cms, cn)
            Cmd.Parameters.AddWithValue("@P_ORDER", IdOrder)
            Cmd.Parameters.AddWithValue("@P_PERSON", IDpersona)
            DatabaseSql.ExecuteProcedureCmd(Cmd)

        Catch ex As Exception
            MessageBox.Show("Tabarnac 1 Error: " & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Inserts one detail row per grid row, each with its own command, and returns through Cont the
    ''' sum of the quantity column. For example, rows with quantities 2 and 3 give Cont = 5. An
    ''' exception stops the loop after the rows already inserted.
    ''' </summary>
    Private Sub SaveOrders_det(ByRef Cont As Integer)
        Dim cms As String
        Cont = 0
        Try
            Dim i As Integer = 0
            For i = 0 To DataGridView1.Rows.Count - 1
                cms = "INSERT INTO POS_ORDERS_DET (ORDER_ID,IDPRODUCT,QUANTITY,PERSON_ID) Values " _
                    + "(@P_ORDER,@P_PRODUCT,@P_QUANTITY,@P_PERSON) "
                ' The quantity cell is converted implicitly while it is added; Cont is an Integer,
                ' so fractional quantities are rounded.
                Cont = DataGridView1.Rows(i).Cells(1).Value + Cont
                Dim cn As New MySqlConnection(Principal.Coneccion)
                Dim Cmd As New MySqlCommand(cms, cn)
                Cmd.Parameters.AddWithValue("@P_ORDER", IdOrder)
                Cmd.Parameters.AddWithValue("@P_PRODUCT", DataGridView1.Rows(i).Cells(0).Value)
                Cmd.Parameters.AddWithValue("@P_QUANTITY", DataGridView1.Rows(i).Cells(1).Value)
                Cmd.Parameters.AddWithValue("@P_PERSON", IDpersona)
                DatabaseSql.ExecuteProcedureCmd(Cmd)
            Next

        Catch ex As Exception
            MessageBox.Show("SaveOrders_det Error: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Saves the whole order: rebuilds the delivery date, maps the Yes/No choices to 'Y'/'N',
    ''' replaces the lines, updates the header and reloads.
    ''' </summary>
    Private Sub SalvarOrder()

        Dim cms As String
        Dim mifecha As String
        ' Builds day/month/year hour:minute to match the STR_TO_DATE pattern below; for example
        ' 07, "March", 2024, 14 and 05 give "07/3/2024 14:05".
        mifecha = dia.Text
        mifecha = mifecha + "/" + CStr(DeMesAnumero(mes.Text))
        mifecha = mifecha + "/" + ano.Text
        mifecha = mifecha + " " + hora.Text + ":" + minuto.Text

        Dim items As Integer
        Dim paid As String

        ' Anything other than exactly "Yes" is stored as 'N', matching the CASE in GetOrder that
        ' shows 'Y' as "Yes".
        If ComboPaid.Text = "Yes" Then
            paid = "Y"
        Else
            paid = "N"
        End If
        Dim mSpecial As String
        If Special.Text = "Yes" Then
            mSpecial = "Y"
        Else
            mSpecial = "N"
        End If

        ' The lines must be written before the header, because SaveOrders_det produces the item
        ' count used in @P_ITEMS and the total below is summed from the stored lines. Both helpers
        ' catch their own errors, so the header update still runs if either one fails.
        DeleteOrders_Det()
        SaveOrders_det(items)
        Try
            ' Stamps the current user's full name as the updater along with the edited fields; the
            ' total is not part of this statement.
            cms = "UPDATE POS_ORDERS SET DateDElivery = STR_TO_DATE(@P_DATE,'%d/%m/%Y %H:%i'),items=@P_ITEMS,
                        Paid =@P_PAID,
                        special =@P_SPECIAL,
                        description =@P_DESC ,                       
                        userupdate =@P_USER 
                     Where Order_id = @P_ORDER
                     and Person_id = @P_PERSON"
            Dim cn As New MySqlConnection(Principal.Coneccion)
            Dim Cmd As New MySqlCommand(cms, cn)
            Cmd.Parameters.AddWithValue("@P_DATE", mifecha)
            Cmd.Parameters.AddWithValue("@P_ITEMS", items)
            Cmd.Parameters.AddWithValue("@P_PAID", paid)
            Cmd.Parameters.AddWithValue("@P_SPECIAL", mSpecial)
            Cmd.Parameters.AddWithValue("@P_DESC", desc.Text)
            Cmd.Parameters.AddWithValue("@P_USER", Principal.CurrentUser.full_name)
            Cmd.Parameters.AddWithValue("@P_ORDER", IdOrder)
            Cmd.Parameters.AddWithValue("@P_PERSON", IDpersona)
            DatabaseSql.ExecuteProcedureCmd(Cmd)
            ' The total is what the saved lines come to at the catalogue's prices, as the cart charges them.
            Cmd.CommandText = "UPDATE pos_orders po SET po.total = (SELECT IFNULL(SUM(d.quantity * JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.price'))), 0) FROM pos_orders_det d, norrelix_products p WHERE d.order_id = po.order_id AND d.person_id = po.person_id AND p.id = d.idproduct) WHERE po.order_id = @P_ORDER AND po.person_id = @P_PERSON"
            DatabaseSql.ExecuteProcedureCmd(Cmd)
            ' Reloading shows the values as the database now holds them, including the recomputed
            ' total.
            GetOrder()
            Codigos.ShowMensaje("Order for " + LName.Text + " Has been updated")

        Catch ex As Exception
            MessageBox.Show("Error:->SalvarOrder " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Appends one row for CargarOrders_items, which then overwrites its three cells by index.
    ''' </summary>
    Private Sub FilaVaciaHoldOn()

        Dim fila(2) As String
        fila(0) = 0
        fila(1) = 0
        fila(2) = ""
        Dim obj(0) As Object
        obj(0) = fila

        DataGridView1.Rows.Add(obj)

    End Sub

    Public ArregloOrdenesToPay(500) As PrFormSell.StrutureOrderToPay
    Public ContadorOrdenesToPay As Integer = 0
    Public Structure Products
        Dim IdProduct As Integer
        Dim Quantity As Integer
    End Structure
    Public ArregloProducts(500) As Products
    Public Structure Personas
        Dim Name As String
        Dim Phone As String
    End Structure
    Public ArregloPersonas(1000) As Personas
    Public Quantity As Integer
    Public Persona As String
    Public PID As String
    Public TextoNuevaOrden As String
    Public Totalidad As Double
    Public ItemsQ As Double
    Public PersonasContador As Integer = 0
    Public IDpersona As Double
    Public IdOrder As String

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub LlenarFaces()

        ButtonHappyFace.Text = 0
        Dim Total As Double
        Total = 0
        If Total > 0 Then
            ButtonSadFace.BackColor = Color.Red
        Else
            ButtonSadFace.BackColor = Color.Transparent
        End If
        ButtonSadFace.Text = Total
    End Sub

    Private Sub ButtonX2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ButtonX5_Click(sender As Object, e As EventArgs) Handles ButtonX5.Click
        SalvarOrder()

    End Sub

    Private Sub ButtonAgregar_Click(sender As Object, e As EventArgs) Handles ButtonAgregar.Click
        Agregarcantidad()

    End Sub
    ''' <summary>
    ''' Adds one to the quantity of the grid's current row, skipped when the product cell is empty;
    ''' insertar calls it repeatedly to merge quantities.
    ''' </summary>
    Private Sub Agregarcantidad()

        Dim cantidad As Double

        If (DataGridView1.Rows.Count > 0) Then
            ' CurrentRow must be set whenever rows exist, because its index is read directly here.
            If DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(0).Value <> Nothing Then
                cantidad = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(1).Value
                DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(1).Value = cantidad + 1
            End If
        End If

    End Sub

    ''' <summary>
    ''' Subtracts one from the current row's quantity. When the result would be zero, it asks for
    ''' confirmation and removes the row on OK; otherwise the quantity stays at 1.
    ''' </summary>
    Private Sub DisminuirCantidad(ByVal DataGridView1 As DataGridView)
        Dim cantidad As Double

        If (DataGridView1.Rows.Count > 0) Then
            If DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(0).Value <> Nothing Then
                cantidad = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(1).Value
                ' For example, a quantity of 1 reaches this branch, while 3 simply becomes 2.
                If cantidad - 1 = 0 Then
                    Dim DiaSeguro As New DiaSeguro
                    DiaSeguro.Label1.Text = DataBase.GetLabel("msg_item_delete", Nothing)
                    If DiaSeguro.ShowDialog() = Windows.Forms.DialogResult.OK Then DataGridView1.Rows.Remove(DataGridView1.CurrentRow)

                    DiaSeguro.Dispose()

                Else
                    DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(1).Value = cantidad - 1
                End If
            End If
        End If

    End Sub

    Private Sub ButtonMenos1_Click(sender As Object, e As EventArgs) Handles ButtonMenos1.Click
        DisminuirCantidad(DataGridView1)

    End Sub

    Private Sub ButtonEliminar_Click(sender As Object, e As EventArgs) Handles ButtonEliminar.Click
        Eliminar_Item(DataGridView1)

    End Sub

    ''' <summary>
    ''' Removes the current row after confirmation; like the other grid edits, the database changes
    ''' only when SalvarOrder runs.
    ''' </summary>
    Private Sub Eliminar_Item(ByVal DataGridView1 As DataGridView)
        If (DataGridView1.Rows.Count > 0) Then

            Dim DiaSeguro As New DiaSeguro
            DiaSeguro.Label1.Text = DataBase.GetLabel("msg_item_delete", Nothing)
            If DiaSeguro.ShowDialog() = Windows.Forms.DialogResult.OK Then DataGridView1.Rows.Remove(DataGridView1.CurrentRow)

            DiaSeguro.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Ratings are written only for orders not shown as "Canceled"; GetOrder's CASE shows 'H' and
    ''' 'B' as a blank status, so a rated order can still be rated or cancelled.
    ''' </summary>
    Private Sub ButtonSadFace_Click(sender As Object, e As EventArgs) Handles ButtonSadFace.Click
        If LStatus.Text <> "Canceled" Then MarcarsadFace()
    End Sub
    Private Sub ButtonHappyFace_Click(sender As Object, e As EventArgs) Handles ButtonHappyFace.Click
        If LStatus.Text <> "Canceled" Then MarcarHappyFace()

    End Sub
    ''' <summary>
    ''' The rating writes 'H' into the same Status column that holds 'P' or 'X', so rating an order
    ''' replaces that value; the face buttons rate only an order that is not cancelled.
    ''' </summary>
    Private Sub MarcarHappyFace()
        Dim Ord_Det As String
        Ord_Det = "UPDATE POS_ORDERS    SeT Status = 'H' Where Order_id = @P_ORDER   and Person_id = @P_PERSON"
        Dim cn As New MySqlConnection(Principal.Coneccion)
        Dim Cmd As New MySqlCommand(Ord_Det, cn)
        Cmd.Parameters.AddWithValue("@P_ORDER", IdOrder)
        Cmd.Parameters.AddWithValue("@P_PERSON", IDpersona)
        DatabaseSql.ExecuteProcedureCmd(Cmd)
        LlenarFaces()

    End Sub

    ''' <summary>
    ''' Same as MarcarHappyFace but writes 'B'; it also replaces whatever Status code the order
    ''' held.
    ''' </summary>
    Private Sub MarcarsadFace()
        Dim Ord_Det As String
        Ord_Det = "UPDATE POS_ORDERS    SeT Status = 'B' Where Order_id = @P_ORDER   and Person_id = @P_PERSON"
        Dim cn As New MySqlConnection(Principal.Coneccion)
        Dim Cmd As New MySqlCommand(Ord_Det, cn)
        Cmd.Parameters.AddWithValue("@P_ORDER", IdOrder)
        Cmd.Parameters.AddWithValue("@P_PERSON", IDpersona)
        DatabaseSql.ExecuteProcedureCmd(Cmd)
        LlenarFaces()
    End Sub

    ''' <summary>
    ''' Sets Status to the code passed in, 'X' or 'P' from the status button, and records the
    ''' current user as the updater.
    ''' </summary>
    Private Sub MarcarORdereCancelActive(ByVal x As String)
        Dim Ord_Det As String
        Ord_Det = "UPDATE POS_ORDERS    Set Status = @P_STATUS  ,userupdate =@P_USER Where Order_id = @P_ORDER   and Person_id = @P_PERSON"
        Dim cn As New MySqlConnection(Principal.Coneccion)
        Dim Cmd As New MySqlCommand(Ord_Det, cn)
        Cmd.Parameters.AddWithValue("@P_STATUS", x)
        Cmd.Parameters.AddWithValue("@P_USER", Principal.CurrentUser.full_name)
        Cmd.Parameters.AddWithValue("@P_ORDER", IdOrder)
        Cmd.Parameters.AddWithValue("@P_PERSON", IDpersona)
        DatabaseSql.ExecuteProcedureCmd(Cmd)
        LlenarFaces()
    End Sub
    ''' <summary>
    ''' Merges every row chosen in the item search dialog into the grid. A failing row shows its
    ''' error and the loop goes on with the next one.
    ''' </summary>
    Private Sub ButtonX4_Click(sender As Object, e As EventArgs) Handles ButtonX4.Click

        Dim DiaItemsFind As New DiaItemsFind
        If DiaItemsFind.ShowDialog() = Windows.Forms.DialogResult.OK Then
            For Each row As DataGridViewRow In DiaItemsFind.DataGridView1.Rows

                Dim PPQ As Integer
                Dim PPU As Double
                Dim PPD As String
                Try

                    ' The dialog's column 0 holds the product id, column 2 the quantity and column
                    ' 1 the description, in the order that insertar expects.
                    PPQ = row.Cells(0).Value.ToString
                    PPU = row.Cells(2).Value.ToString
                    PPD = row.Cells(1).Value.ToString
                    insertar(PPQ, PPU, PPD)


                Catch ex As Exception
                    MessageBox.Show("Error: " & ex.Message)

                End Try
            Next

        End If
        DiaItemsFind.Dispose()
    End Sub
    ''' <summary>
    ''' Adds a product to the grid, or raises the quantity of a row that already holds that product
    ''' id. For example, an existing quantity of 2 plus PQUANTITY 3 runs Agregarcantidad three
    ''' times, giving 5.
    ''' </summary>
    Private Sub insertar(ByVal PIDPRODUCT As Integer, ByVal PQUANTITY As Double, ByVal Pdesc As String)
        Dim cont As Integer
        cont = 0
        Dim PPqty As Integer
        Dim seguir As Boolean
        seguir = False
        Try
            ' The id check is repeated over every row without stopping, so each row holding that
            ' id gets the increase.
            If DataGridView1.Rows.Count > 0 And seguir = False Then

                For cont = 0 To DataGridView1.Rows.Count - 1
                    If DataGridView1.Rows(cont).Cells(0).Value = PIDPRODUCT Then
                        seguir = True
                        DataGridView1.CurrentCell = DataGridView1(1, cont) 'hace el focus en la fila especificada
                        ' Agregarcantidad works on the current cell's row, which is why the focus
                        ' is moved to the matching row first.
                        For PPqty = 1 To PQUANTITY
                            Agregarcantidad()
                        Next

                    End If
                Next

            End If

            ' Only products not found in the grid get a new last row, which is then filled and
            ' made current.
            If seguir = False Then
                FilaVacia(DataGridView1)
                DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(0).Value = PIDPRODUCT
                DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(1).Value = PQUANTITY
                DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(2).Value = Pdesc
                DataGridView1.Rows(DataGridView1.Rows.Count - 1).Selected = True
                DataGridView1.CurrentCell = DataGridView1(1, DataGridView1.Rows.Count - 1)
            End If
            DataGridView1.Focus()
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Appends a blank row that insertar fills by taking the last index right after adding it.
    ''' </summary>
    Private Sub FilaVacia(ByVal DataGridView1 As DataGridView)
        Dim fila(2) As String
        fila(0) = ""
        fila(1) = Nothing
        fila(2) = ""
        Dim obj(0) As Object
        obj(0) = fila
        DataGridView1.Rows.Add(obj)
    End Sub

    Private Sub BSpecial_Click_1(sender As Object, e As EventArgs) Handles BSpecial.Click
        ClickSpecialImage()

    End Sub
    ''' <summary>
    ''' Toggles the Special text between "Yes" and "No" with its image; SalvarOrder stores "Yes" as
    ''' 'Y' and anything else as 'N'.
    ''' </summary>
    Private Sub ClickSpecialImage()
        If Special.Text = "Yes" Then
            Special.Text = "No"
            BSpecial.Image = My.Resources.special_orderDisabled
        Else
            Special.Text = "Yes"
            BSpecial.Image = My.Resources.special_orderActive
        End If

    End Sub
    ''' <summary>
    ''' Syncs the image with the Special text without changing it; used after loading and when the
    ''' selection changes.
    ''' </summary>
    Private Sub UpdateSpecialImage()
        If Special.Text = "Yes" Then
            BSpecial.Image = My.Resources.special_orderActive

        Else
            BSpecial.Image = My.Resources.special_orderDisabled
        End If


    End Sub

    Private Sub Special_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Special.SelectedIndexChanged
        UpdateSpecialImage()

    End Sub

    ''' <summary>
    ''' Toggles the order between cancelled ('X') and posted ('P') after a yes/no confirmation,
    ''' writing at once and then reloading through GetOrder.
    ''' </summary>
    Private Sub ButtonX3_Click(sender As Object, e As EventArgs) Handles BStatus.Click
        Dim mStatus As String
        Dim DiaYesNo As New DiaYesNo
        mStatus = "X"
        ' Any status not shown as "Canceled", including rated ones, is offered cancellation; a
        ' cancelled order is offered reactivation as 'P'.
        If LStatus.Text <> "Canceled" Then
            mStatus = "X"
            DiaYesNo.Label1.Text = "Would you like to Cancel This Order?"
            If DiaYesNo.ShowDialog() = Windows.Forms.DialogResult.OK Then
                MarcarORdereCancelActive(mStatus)
                GetOrder()
                BStatus.Image = My.Resources.Off
            End If
        Else
            mStatus = "P"
            DiaYesNo.Label1.Text = "Would you like to Activate This Order?"
            If DiaYesNo.ShowDialog() = Windows.Forms.DialogResult.OK Then
                MarcarORdereCancelActive(mStatus)
                GetOrder()
                BStatus.Image = My.Resources._on
            End If
        End If

    End Sub


End Class
