Imports MySql.Data.MySqlClient

''' <summary>
''' The customers' orders (pos_orders) not paid yet, cancelled ones too: create one for a customer,
''' change, cancel or activate it in DiaOrdersUpdate, or bring it to the sell screen to be paid.
''' </summary>
Public Class DiaOrders

    Private Sub DiaOrders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListarOrdenes()
    End Sub

    Public Sub ListarOrdenes()
        Dim sql As String = "
                SELECT po.person_id, po.order_id, CONCAT(p.first_name, ' ', p.family_name) AS nombre,
                       DATE_FORMAT(po.datedelivery, '%Y-%m-%d %H:%i') AS livraison, po.items, po.total,
                       CASE po.status WHEN 'P' THEN 'Posted' WHEN 'X' THEN 'Canceled' ELSE po.status END AS status
                  FROM pos_orders po, pos_persons p
                 WHERE p.person_id = po.person_id
                   AND po.paid = 'N'
                 ORDER BY po.datedelivery"
        Dim ordenes As New DataTable
        Using cn As New MySqlConnection(Principal.Coneccion), da As New MySqlDataAdapter(sql, cn)
            da.Fill(ordenes)
        End Using
        DataGridView1.DataSource = ordenes
    End Sub

    ''' <summary>
    ''' Creates an empty order, delivered tomorrow, for the contact chosen in DiaFindPersonas (added to
    ''' pos_persons when it isn't there), and opens it.
    ''' </summary>
    Private Sub ButtonNew_Click(sender As Object, e As EventArgs) Handles ButtonNew.Click
        Dim buscar As New DiaFindPersonas
        If buscar.ShowDialog() = DialogResult.OK Then
            Dim persona As Double = buscar.VIdPersona
            If Not DatabaseSql.CheckifIdPersonaExists(persona) Then
                Dim cmd As New MySqlCommand("INSERT INTO pos_persons (person_id, first_name, family_name, phone) VALUES (@P_PERSON, @P_FIRST, @P_FAMILY, @P_PHONE)", New MySqlConnection(Principal.Coneccion))
                cmd.Parameters.AddWithValue("@P_PERSON", persona)
                cmd.Parameters.AddWithValue("@P_FIRST", buscar.VFirstName)
                cmd.Parameters.AddWithValue("@P_FAMILY", buscar.VFamilyName)
                cmd.Parameters.AddWithValue("@P_PHONE", buscar.VPHONE)
                DatabaseSql.ExecuteProcedureCmd(cmd)
            End If
            DatabaseSql.CrearOrdenPedido(persona, Format(Now.AddDays(1), "dd/MM/yyyy HH:mm"), "", 0, 0)
            Dim orden As String = DatabaseSql.Getpidordenfuturo(persona)
            AbrirOrden(persona, orden)
        End If
        buscar.Dispose()
    End Sub

    Private Sub ButtonUpdate_Click(sender As Object, e As EventArgs) Handles ButtonUpdate.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        AbrirOrden(DataGridView1.CurrentRow.Cells("person_id").Value, DataGridView1.CurrentRow.Cells("order_id").Value.ToString)
    End Sub

    Private Sub AbrirOrden(persona As Double, orden As String)
        Dim update As New DiaOrdersUpdate
        update.IDpersona = persona
        update.IdOrder = orden
        update.ShowDialog()
        update.Dispose()
        ListarOrdenes()
    End Sub

    ''' <summary>
    ''' Brings the chosen order to the sell screen with the others already listed there; the sale
    ''' marks them paid. A cancelled order isn't brought.
    ''' </summary>
    Private Sub ButtonPay_Click(sender As Object, e As EventArgs) Handles ButtonPay.Click
        If DataGridView1.CurrentRow Is Nothing OrElse DataGridView1.CurrentRow.Cells("status").Value = "Canceled" Then Exit Sub
        Dim venta As PrFormSell = Principal.FormaVender
        Dim fila As DataGridViewRow = DataGridView1.CurrentRow
        Dim x As Integer = venta.ContadorOrdenesToPay
        venta.ArregloOrdenesToPay(x).PersonID = fila.Cells("person_id").Value
        venta.ArregloOrdenesToPay(x).Order_id = fila.Cells("order_id").Value.ToString
        venta.ArregloOrdenesToPay(x).PersonName = fila.Cells("nombre").Value.ToString
        venta.ArregloOrdenesToPay(x).Total = Convert.ToDouble(fila.Cells("total").Value)
        venta.DataGridOrders.Rows.Add(venta.ArregloOrdenesToPay(x).PersonName, venta.ArregloOrdenesToPay(x).Total, venta.ArregloOrdenesToPay(x).PersonID, venta.ArregloOrdenesToPay(x).Order_id)
        venta.DataGridOrders.Visible = True
        ' The list lies under the sell screen's information box.
        venta.DataGridOrders.BringToFront()
        venta.ContadorOrdenesToPay = x + 1
        ' The cart is rebuilt from every order listed to be paid.
        venta.DataGridView1.Rows.Clear()
        venta.CargarHolonOrdenes(venta.DataGridView1)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
