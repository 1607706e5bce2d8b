Public Class DiaHoldOnSplit
    Public HoldOnNameORI As String
    Public HoldOnNameCOPY As String
    Public TotalHoldOnNameORI As Double
    Public TotalHoldOnNameCOPY As Double

    Public TotalItemsHoldOnNameORI As Double
    Public TotalItemsHoldOnNameCOPY As Double
    Public CreatedDate As String
    Private HoldSaveFailed As Boolean

    Private Sub OK_Button_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Runs once when the form opens. HoldOnNameORI must already be set, because it names the
    ''' stored hold whose lines are loaded and is the base for the new split name.
    ''' </summary>
    Private Sub HoldOn_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        LABELHoldOnOriName.Text = HoldOnNameORI

        ' The origin grid is filled before any move is possible. The move buttons then work only
        ' on rows read from POS_Hold_ON_Det for this hold.
        CargarHoldOnORI()

        ' The counter and the name are built separately. The first pass through the loop rebuilds
        ' the same "-SPLIT-1" name before the counter advances. For example, if "-SPLIT-1" is
        ' taken, the checks go "-SPLIT-1", "-SPLIT-1", then "-SPLIT-2".
        Dim indice As Double = 1
        HoldOnNameCOPY = HoldOnNameORI + "-SPLIT-" + indice.ToString

        ' The loop stops at the first candidate for which CheckPersonaHoldOn reports no hold under
        ' this cashier's id. Names used by other cashiers are not checked here.
        While DatabaseSql.CheckPersonaHoldOn(Principal.IdCashier, HoldOnNameCOPY) > 0
            HoldOnNameCOPY = HoldOnNameORI + "-SPLIT-" + indice.ToString
            indice = indice + 1
        End While

        LabelHoldOnCopyName.Text = HoldOnNameCOPY


    End Sub
    ''' <summary>
    ''' Adds one placeholder row with five cells. CargarHoldOnORI then overwrites the cells by
    ''' index, so it relies on each call adding exactly one row at the end.
    ''' </summary>
    Private Sub FilaVacia(ByVal Datagrid As DataGridView)
        Dim valores() As String = {"", Nothing, "", "", ""}
        Dim parametros() As Object = {valores}
        Datagrid.Rows.Add(parametros)
    End Sub
    Private Sub Button7_Click(sender As Object, e As EventArgs)
        ControllerEpson.cmdPrint_Click()

    End Sub
    ''' <summary>
    ''' Fills the origin grid with columns 0 product id, 1 name, 2 quantity, 3 unit price and 4 line
    ''' subtotal. The move methods and GetTotalGrid all address the cells by these positions.
    ''' </summary>
    Private Sub CargarHoldOnORI()
        '--------OBTIENE LOS PRODUCTOS DEL PEDIDO --------------------------
        Dim Resultado As Double
        Dim Conexion_Sql As New MySql.Data.MySqlClient.MySqlConnection
        Dim Consulta_sql As String

        ' The line subtotal is the full price × quantity, the same way later moves recompute
        ' qty × price.
        Consulta_sql = "Select P.id,
                      JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.name')),
                      cd.quantity,
                      JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.price')),       JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.price')) * cd.quantity   From POS_Hold_ON_Det Cd,        norrelix_Products P  where p.id=cd.idproduct 
                  and cd.name=@name"



        Conexion_Sql.ConnectionString = Principal.Coneccion
        Dim cmd_Sql As New MySql.Data.MySqlClient.MySqlCommand(Consulta_sql, Conexion_Sql)
        cmd_Sql.Parameters.AddWithValue("@name", HoldOnNameORI)
        Dim reader As MySql.Data.MySqlClient.MySqlDataReader


        ' Starts at -1 so the first row read writes to index 0. This keeps cont equal to the index
        ' of the row FilaVacia just added, provided the grid starts empty.
        Dim cont As Double = -1
        Try
            Conexion_Sql.Open()

            reader = cmd_Sql.ExecuteReader

            While reader.Read()
                cont = cont + 1

                FilaVacia(DataGridHoldOri)

                ' Every column is read with GetDecimal, including the id. A NULL price or quantity
                ' in the database raises here and ends up in the Catch below.
                DataGridHoldOri.Rows(cont).Cells(0).Value = reader.GetDecimal(0)
                DataGridHoldOri.Rows(cont).Cells(1).Value = reader.GetString(1)
                DataGridHoldOri.Rows(cont).Cells(2).Value = reader.GetDecimal(2)
                DataGridHoldOri.Rows(cont).Cells(3).Value = reader.GetDecimal(3)
                DataGridHoldOri.Rows(cont).Cells(4).Value = reader.GetDecimal(4)


            End While

        Catch ex As Exception
            ' A failed load is shown and logged, and the form stays open with whatever rows were
            ' added before the error.
            MessageBox.Show("Error: " & ex.Message)
            DatabaseSql.LOG_RECORD_NORRELIX(Consulta_sql + " -> " + ex.Message, "", "")
            If Conexion_Sql.State = ConnectionState.Open Then
                Conexion_Sql.Close()
            End If
            Resultado = 0
        End Try

        Conexion_Sql.Dispose()
        cmd_Sql.Dispose()

    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Moves one unit of the origin grid's current row into the copy grid. PIDPRODUCT is that row's
    ''' product id, and the origin side is always the current row, not a searched one.
    ''' </summary>
    Private Sub AgregarDerechaGrid(PIDPRODUCT As String)
        Dim ExisteProducto As Boolean
        Dim seleccionado As Double = 0


        ' seleccionado runs as a row index in step with the For Each. ExisteProducto ends True
        ' only if a matching row caused the Exit For. An empty copy grid leaves it at its default
        ' False.
        For Each Item As DataGridViewRow In DataGridHoldCopy.Rows
            If DataGridHoldCopy.Rows(seleccionado).Cells(0).Value.ToString = PIDPRODUCT Then

                ' The quantity cell may hold text from a row added by Rows.Add. The + 1 is
                ' late-bound, so "1" + 1 gives 2 and the subtotal is then recomputed as quantity ×
                ' unit price.
                DataGridHoldCopy.Rows(seleccionado).Cells(2).Value = DataGridHoldCopy.Rows(seleccionado).Cells(2).Value + 1
                DataGridHoldCopy.Rows(seleccionado).Cells(4).Value = DataGridHoldCopy.Rows(seleccionado).Cells(2).Value * DataGridHoldCopy.Rows(seleccionado).Cells(3).Value

                DataGridHoldOri.Rows(DataGridHoldOri.CurrentRow.Index).Cells(2).Value = DataGridHoldOri.Rows(DataGridHoldOri.CurrentRow.Index).Cells(2).Value - 1
                DataGridHoldOri.Rows(DataGridHoldOri.CurrentRow.Index).Cells(4).Value = DataGridHoldOri.Rows(DataGridHoldOri.CurrentRow.Index).Cells(2).Value * DataGridHoldOri.Rows(DataGridHoldOri.CurrentRow.Index).Cells(3).Value

                ExisteProducto = True
                Exit For
            Else
                ExisteProducto = False
            End If

            seleccionado = seleccionado + 1
        Next
        If Not ExisteProducto Then
            ' A new copy row starts with quantity 1 and subtotal equal to the unit price (cell 3
            ' is used twice). For example, origin 3 × 2.50 becomes 2 × 2.50 = 5.00, and the copy
            ' gets 1 × 2.50.
            Dim Lineas As String() = {DataGridHoldOri.Rows(DataGridHoldOri.CurrentRow.Index).Cells(0).Value.ToString, DataGridHoldOri.Rows(DataGridHoldOri.CurrentRow.Index).Cells(1).Value.ToString, 1, DataGridHoldOri.Rows(DataGridHoldOri.CurrentRow.Index).Cells(3).Value.ToString, DataGridHoldOri.Rows(DataGridHoldOri.CurrentRow.Index).Cells(3).Value.ToString}
            DataGridHoldCopy.Rows.Add(Lineas)
            DataGridHoldOri.Rows(DataGridHoldOri.CurrentRow.Index).Cells(2).Value = DataGridHoldOri.Rows(DataGridHoldOri.CurrentRow.Index).Cells(2).Value - 1
            DataGridHoldOri.Rows(DataGridHoldOri.CurrentRow.Index).Cells(4).Value = DataGridHoldOri.Rows(DataGridHoldOri.CurrentRow.Index).Cells(2).Value * DataGridHoldOri.Rows(DataGridHoldOri.CurrentRow.Index).Cells(3).Value
        End If

        ' When the last unit leaves, the origin row is removed. The product then exists only on
        ' the copy side, and moving it back re-adds it through the not-found branch of
        ' AgregarIzquierdaGrid.
        If DataGridHoldOri.Rows(DataGridHoldOri.CurrentRow.Index).Cells(2).Value = 0 Then
            DataGridHoldOri.Rows.Remove(DataGridHoldOri.CurrentRow)
        End If

        ' Both totals are recomputed after every move. This updates the ByRef fields that
        ' ButtonX2_Click checks and that SalvarHoldOns stores.
        TotalOri.Text = GetTotalGrid(DataGridHoldOri, TotalHoldOnNameORI, TotalItemsHoldOnNameORI)
        TotalCopy.Text = GetTotalGrid(DataGridHoldCopy, TotalHoldOnNameCOPY, TotalItemsHoldOnNameCOPY)

    End Sub


    ''' <summary>
    ''' Mirror of AgregarDerechaGrid. It moves one unit of the copy grid's current row back into the
    ''' origin grid with the same search, increment, add-with-quantity-1 and remove-at-zero steps.
    ''' </summary>
    Private Sub AgregarIzquierdaGrid(PIDPRODUCT As String)
        Dim ExisteProducto As Boolean
        Dim seleccionado As Double = 0


        For Each Item As DataGridViewRow In DataGridHoldOri.Rows
            If DataGridHoldOri.Rows(seleccionado).Cells(0).Value.ToString = PIDPRODUCT Then

                DataGridHoldOri.Rows(seleccionado).Cells(2).Value = DataGridHoldOri.Rows(seleccionado).Cells(2).Value + 1
                DataGridHoldOri.Rows(seleccionado).Cells(4).Value = DataGridHoldOri.Rows(seleccionado).Cells(2).Value * DataGridHoldOri.Rows(seleccionado).Cells(3).Value

                DataGridHoldCopy.Rows(DataGridHoldCopy.CurrentRow.Index).Cells(2).Value = DataGridHoldCopy.Rows(DataGridHoldCopy.CurrentRow.Index).Cells(2).Value - 1
                DataGridHoldCopy.Rows(DataGridHoldCopy.CurrentRow.Index).Cells(4).Value = DataGridHoldCopy.Rows(DataGridHoldCopy.CurrentRow.Index).Cells(2).Value * DataGridHoldCopy.Rows(DataGridHoldCopy.CurrentRow.Index).Cells(3).Value

                ExisteProducto = True
                Exit For
            Else
                ExisteProducto = False
            End If

            seleccionado = seleccionado + 1
        Next
        If Not ExisteProducto Then
            Dim Lineas As String() = {DataGridHoldCopy.Rows(DataGridHoldCopy.CurrentRow.Index).Cells(0).Value.ToString, DataGridHoldCopy.Rows(DataGridHoldCopy.CurrentRow.Index).Cells(1).Value.ToString, 1, DataGridHoldCopy.Rows(DataGridHoldCopy.CurrentRow.Index).Cells(3).Value.ToString, DataGridHoldCopy.Rows(DataGridHoldCopy.CurrentRow.Index).Cells(3).Value.ToString}
            DataGridHoldOri.Rows.Add(Lineas)
            DataGridHoldCopy.Rows(DataGridHoldCopy.CurrentRow.Index).Cells(2).Value = DataGridHoldCopy.Rows(DataGridHoldCopy.CurrentRow.Index).Cells(2).Value - 1
            DataGridHoldCopy.Rows(DataGridHoldCopy.CurrentRow.Index).Cells(4).Value = DataGridHoldCopy.Rows(DataGridHoldCopy.CurrentRow.Index).Cells(2).Value * DataGridHoldCopy.Rows(DataGridHoldCopy.CurrentRow.Index).Cells(3).Value
        End If

        ' The copy row is removed at zero, so the copy grid never keeps a line with quantity 0.
        If DataGridHoldCopy.Rows(DataGridHoldCopy.CurrentRow.Index).Cells(2).Value = 0 Then
            DataGridHoldCopy.Rows.Remove(DataGridHoldCopy.CurrentRow)
        End If

        TotalOri.Text = GetTotalGrid(DataGridHoldOri, TotalHoldOnNameORI, TotalItemsHoldOnNameORI)
        TotalCopy.Text = GetTotalGrid(DataGridHoldCopy, TotalHoldOnNameCOPY, TotalItemsHoldOnNameCOPY)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
    End Sub
    ''' <summary>
    ''' Returns the taxed total as text. Through ByRef it sets Total to that same number and
    ''' TotalItem to the unit count, which is the sum of quantities, not the number of rows. An
    ''' empty grid gives 0 units and a total equal to the taxes computed on 0.
    ''' </summary>
    Private Function GetTotalGrid(ByVal Data As DataGridView, ByRef Total As Double, ByRef TotalItem As Double) As String

        Dim Midata As Double = 0
        Total = 0
        TotalItem = 0
        Dim cantidad As Double = 0
        For Each row As DataGridViewRow In Data.Rows
            ' CDbl converts numeric cells directly and parses text cells with the current culture.
            Midata = Midata + CDbl(Data.Rows(cantidad).Cells(4).Value)
            TotalItem = TotalItem + CDbl(Data.Rows(cantidad).Cells(2).Value)
            cantidad = cantidad + 1
        Next

        'Calculo de tps_tvq
        Dim tpsTvq As Double = CDbl(DataBase.NORRELIX_GetTotalTps(CDec(Midata)))
        tpsTvq = tpsTvq + CDbl(DataBase.NORRELIX_GetTotalTvq(CDec(Midata)))
        tpsTvq = Math.Round(tpsTvq, 2)
        Midata = Midata + tpsTvq

        Total = Midata
        Return Midata.ToString

    End Function

    ''' <summary>
    ''' Writes one grid as a stored hold under Persona. It replaces any hold of that name for this
    ''' cashier, inserts one detail row per grid row, then calls NORRELIX_CREATE_HOLD_ON_TEXT.
    ''' Errors are not thrown to the caller; they are reported through HoldSaveFailed.
    ''' </summary>
    Private Sub SalvarHoldOns(Persona As String, data As DataGridView, Total As Double, Totalitem As Double)


        Dim Conexion As New MySql.Data.MySqlClient.MySqlConnection
        Conexion.ConnectionString = Principal.Coneccion

        Dim NamePersona As New DiaHoldOnName

        ' ACTUALHOLDON names the hold being saved while the name dialog checks it and BorrarHoldOn
        ' deletes it, and gets its own value back at the end.
        Dim holdActual As String = Principal.ACTUALHOLDON
        Principal.ACTUALHOLDON = Persona
        NamePersona.HoldName.Text = Persona
        ' The name is shown but cannot be edited, so the dialog only confirms the save. A Cancel
        ' saves nothing and leaves HoldSaveFailed unchanged, and the caller reads that as success.
        NamePersona.HoldName.Enabled = False

        Dim Sentencia_Sql As String = Nothing

        Dim Sql_Cmd As New MySql.Data.MySqlClient.MySqlCommand

        If NamePersona.ShowDialog() = Windows.Forms.DialogResult.OK Then


            ' An empty grid writes nothing, not even the header row.
            If data.RowCount > 0 Then
                Try
                    Conexion.Open()
                    ' A hold with this name for this cashier is deleted first and then inserted
                    ' again. This is how the original order's stored lines get replaced by what is
                    ' left in its grid. The delete and the inserts share one transaction, so a failed
                    ' insert leaves the stored hold as it was (closing the connection rolls back).
                    Dim Transaccion = Conexion.BeginTransaction()
                    ' Both branches build the same insert text. The check only decides whether the
                    ' existing header and lines are deleted first, inside the open connection,
                    ' through BorrarHoldOn.
                    If DatabaseSql.CheckPersonaHoldOn(Principal.IdCashier, NamePersona.HoldName.Text) > 0 Then
                        Dim System_Date As String = CreatedDate
                        DatabaseSql.BorrarHoldOn(NamePersona.HoldName.Text, Conexion)
                        Sentencia_Sql = "Insert into POS_Hold_on (NAME,ITEMS,TOTAL,IDCASHIER) VALUES (upper(@name),@items,@total,@idcashier )"
                    Else
                        Sentencia_Sql = "Insert into POS_Hold_on (NAME,ITEMS,TOTAL,IDCASHIER) VALUES (upper(@name),@items,@total,@idcashier)"
                    End If
                    Sql_Cmd = New MySql.Data.MySqlClient.MySqlCommand(Sentencia_Sql, Conexion)
                    Sql_Cmd.Parameters.AddWithValue("@name", NamePersona.HoldName.Text)
                    ' Items and total come from the values GetTotalGrid last wrote for this grid.
                    ' The header therefore holds the taxed total and the unit count, not the row
                    ' count.
                    Sql_Cmd.Parameters.AddWithValue("@items", Totalitem)
                    Sql_Cmd.Parameters.AddWithValue("@total", Total)
                    Sql_Cmd.Parameters.AddWithValue("@idcashier", Principal.IdCashier)
                    Sql_Cmd.ExecuteNonQuery()

                    'Se Inserta el detalle-------------------------------------
                    Dim cantidad1 As Integer = 0
                    ' An exception stops the remaining rows, and nothing of this save is kept.
                    For Each row As DataGridViewRow In data.Rows

                        Sentencia_Sql = "INSERT INTO POS_hold_on_det (IDPRODUCT,QUANTITY,NAME,IDCASHIER) " &
                                    " VALUES (@idproduct,@quantity,upper(@name),@idcashier)"


                        Sql_Cmd = New MySql.Data.MySqlClient.MySqlCommand(Sentencia_Sql, Conexion)
                        ' Id and quantity are passed as text taken from cells 0 and 2. The name is
                        ' upper-cased in SQL here and in the header, so both match whatever case
                        ' HoldName holds.
                        Sql_Cmd.Parameters.AddWithValue("@idproduct", data.Rows(cantidad1).Cells(0).Value.ToString)
                        Sql_Cmd.Parameters.AddWithValue("@quantity", data.Rows(cantidad1).Cells(2).Value.ToString)
                        Sql_Cmd.Parameters.AddWithValue("@name", NamePersona.HoldName.Text)
                        Sql_Cmd.Parameters.AddWithValue("@idcashier", Principal.IdCashier)
                        Sql_Cmd.ExecuteNonQuery()

                        cantidad1 = cantidad1 + 1

                    Next
                    '-----------------------------------------------------------
                    Sql_Cmd = New MySql.Data.MySqlClient.MySqlCommand("CALL NORRELIX_CREATE_HOLD_ON_TEXT(@name)", Conexion)
                    Sql_Cmd.Parameters.AddWithValue("@name", NamePersona.HoldName.Text)
                    Sql_Cmd.ExecuteNonQuery()
                    Transaccion.Commit()

                Catch ex As Exception
                    HoldSaveFailed = True
                    DatabaseSql.LOG_RECORD_NORRELIX("ERROR " + Sentencia_Sql + "-> " + ex.Message, "", "")
                    MessageBox.Show("Error: " & ex.Message)
                End Try
            End If

        End If

        ' The connection is closed on every path, including a cancelled dialog where it was never
        ' opened. ACTUALHOLDON gets the value it had before this call.
        Conexion.Close()
        Conexion.Dispose()
        Principal.ACTUALHOLDON = holdActual

    End Sub

    ''' <summary>
    ''' Saves both halves of the split. Neither side may be empty, and the item counts are 0 until
    ''' the first move runs GetTotalGrid, so an unchanged split is refused.
    ''' </summary>
    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        If Not (TotalItemsHoldOnNameORI = 0) And Not (TotalItemsHoldOnNameCOPY = 0) Then
            ' SalvarHoldOns catches and logs its own errors and sets HoldSaveFailed, so the form
            ' closes with OK only if no save failed.
            HoldSaveFailed = False
            ' The original is saved first, so its stored lines are replaced by what remains in its
            ' grid before the new copy hold is created. The copy is skipped if that save failed.
            SalvarHoldOns(HoldOnNameORI, DataGridHoldOri, TotalHoldOnNameORI, TotalItemsHoldOnNameORI)
            If Not HoldSaveFailed Then
                SalvarHoldOns(HoldOnNameCOPY, DataGridHoldCopy, TotalHoldOnNameCOPY, TotalItemsHoldOnNameCOPY)
            End If
            If Not HoldSaveFailed Then
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Else
            Codigos.ShowMensaje("The Holds must have at least 1 item")
        End If
    End Sub
    ''' <summary>
    ''' Closes without saving. Nothing has been written to the database, because moves only change
    ''' the grids.
    ''' </summary>
    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' Moves one unit from the copy grid back to the origin. It needs at least one row and a
    ''' product id in the current row.
    ''' </summary>
    Private Sub ButtonX7_Click(sender As Object, e As EventArgs) Handles ButtonX7.Click
        If DataGridHoldCopy.RowCount > 0 Then
            If DataGridHoldCopy.Rows(DataGridHoldCopy.CurrentRow.Index).Cells(0).Value <> Nothing Then
                AgregarIzquierdaGrid(DataGridHoldCopy.Rows(DataGridHoldCopy.CurrentRow.Index).Cells(0).Value.ToString)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves one unit from the origin grid to the copy, under the same row and id checks as
    ''' ButtonX7_Click.
    ''' </summary>
    Private Sub ButtonX6_Click(sender As Object, e As EventArgs) Handles ButtonX6.Click
        If DataGridHoldOri.RowCount > 0 Then
            If DataGridHoldOri.Rows(DataGridHoldOri.CurrentRow.Index).Cells(0).Value <> Nothing Then
                AgregarDerechaGrid(DataGridHoldOri.Rows(DataGridHoldOri.CurrentRow.Index).Cells(0).Value.ToString)
            End If
        End If
    End Sub
End Class
