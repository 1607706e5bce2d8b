' Keeps the sales form's combo, price and side-panel logic. Selecting a grid line fills the
' Informacion receipt box with that line's combo components, read from the shared ArregloCombos
' list. The price change reads the current DataGridView1 row and updates the pieces in a fixed
' order: grid cell 5, then the matching ArregloProductos entry, then the journal, then the JSON
' price in NORRELIX_PRODUCTS, then the totals. The remaining handlers collapse ExpandablePanel1
' and open modal dialogs, refreshing the revenue status after the pending-revenue dialog closes.
Imports MySql.Data.MySqlClient
Imports agsXML


Partial Public Class PrFormSell
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

    ' Show receipt
    Private Sub ShowCurrentCombo()
        ' Combos stays empty unless the current line has a nonzero combo id, so the receipt box is
        ' then cleared by showing an empty text.
        Dim Combos As String = ""

        Informacion.Text = ""
        If DataGridView1.Rows.Count > 0 Then
            If DataGridView1.Rows.Count > 0 Then
                ' Cell 8 holds the line's combo id; zero skips the detail listing.
                If DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(8).Value <> 0 Then
                    Dim CatId, Elnombre As String
                    CatId = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(2).Value.ToString
                    Elnombre = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(1).Value.ToString


                    ' The header is the label text, then the ##BMLO## marker, cell 2 padded with
                    ' Codigos.LPAD2 to width 3, and cell 1 as the name.
                    Combos = DataBase.GetLabel("DETAILS", Nothing) + vbCrLf + "##BMLO##" + Codigos.LPAD2(CatId, 3, " ") + " " + Elnombre + vbCrLf


                    ' ArregloCombos can hold components of several combos, so only entries whose
                    ' Combo_id equals the line's cell 8 are printed, one line each.
                    For Each row As StrutureCombos In ArregloCombos
                        If row.Combo_id = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(8).Value Then
                            Dim Linea As String = "##BNL##" + Codigos.LPAD2(row.Combo_Product_Qty.ToString, 7, " ") + " " + row.Combo_Product_Name
                            ' A price column with a trailing $ is added only for components whose
                            ' total is nonzero; others show just quantity and name.
                            If row.ComboProducts_Total <> 0 Then
                                Linea = Codigos.LPAD2(Linea, 15, " ") + Codigos.LPAD2(Codigos.NORRELIX_MY_DECIMALFORMAT(row.ComboProducts_Total.ToString), 8, " ") + "$"
                            End If
                            Combos += Linea + vbCrLf
                        End If
                    Next

                End If
            End If
        End If


        ' The text, with its ## markers, goes to FormatAndDisplayReceipt with Informacion as
        ' target; an empty string clears the box.
        NORRELIX_Module.FormatAndDisplayReceipt(Combos, Informacion, False)
    End Sub

    Private Sub NoBatchestosentRevenueLabel_Click(sender As Object, e As EventArgs) Handles NoBatchestosentRevenueLabel.Click
        Dim FRM = New DiaPendingRevenue
        FRM.ShowDialog()
        ' ShowDialog blocks until the dialog closes, so the status refresh sees whatever the
        ' dialog changed.
        ShowStatusRevenue()
    End Sub


    Private Sub Button14_Click_2(sender As Object, e As EventArgs) Handles Button14.Click
        SwitchTrainingMode()
    End Sub

    Private Sub Button5_Click_2(sender As Object, e As EventArgs) Handles Button5.Click
        Dim BO As New DiaBackOffice
        BO.ShowDialog()
        ' A form shown with ShowDialog is not disposed on close, so it is released here.
        BO.Dispose()
    End Sub

    Private Sub ClearCombosArray()
        ' Once emptied, ShowCurrentCombo finds no matching components and lists only the header.
        ArregloCombos.Clear()
    End Sub
    ''' <summary>
    ''' Whether the panel expands or collapses, its width ends equal to TabControl1's.
    ''' </summary>
    Private Sub ExpandablePanel1_ExpandedChanged(sender As Object, e As DevComponents.DotNetBar.ExpandedChangeEventArgs) Handles ExpandablePanel1.ExpandedChanged
        If Not ExpandablePanel1.Expanded Then
            ExpandablePanel1.Width = TabControl1.Width
        End If
        ExpandablePanel1.Width = TabControl1.Width
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs)
        ExpandablePanel1.Expanded = False
        Dim frm = New DiaPopUp
        frm.WEBSRMERRORSacknowledged = "All"   ' todos los tipos de mensaje
        frm.ShowDialog()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs)
        ExpandablePanel1.Expanded = False
        Dim frm = New DiaPendingRevenue
        frm.ShowDialog()
        frm.Dispose()
        ShowStatusRevenue()
    End Sub


    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        ExpandablePanel1.Expanded = False
        ChangeProductPrice()
    End Sub


    ''' <summary>
    ''' Writes the price into the JSON attributes column under $.price for one product ID, with both
    ''' values bound as parameters. A failure is shown to the user and logged; it is not rethrown.
    ''' </summary>
    Private Sub UpdateProductPriceDB(P_IDPRODUCT As Integer, P_PRICE As Decimal)

        ' UPDATETES PRICE
        Dim query = "
            UPDATE NORRELIX_PRODUCTS
                   SET attributes = JSON_SET(
                       attributes,
                       '$.price',
                       @P_PRICE
                     )
            WHERE ID =@P_IDPRODUCT
           "


        Dim DB As New MySqlConnection
        DB.ConnectionString = Principal.Coneccion
        Dim comando As New MySqlCommand(query, DB)
        Try
            DB.Open()
            comando.Parameters.AddWithValue("@P_IDPRODUCT", P_IDPRODUCT)
            comando.Parameters.AddWithValue("@P_PRICE", P_PRICE)
            Dim reader2 As MySqlDataReader = comando.ExecuteReader()
        Catch ex As Exception
            MessageBox.Show("Error: " + ex.Message)
            ' The log line carries the SQL text, the bound parameters as JSON, the class's full
            ' name and the method name.
            DatabaseSql.LOG_RECORD_NORRELIX("FATAL Error: " + query + " " + NORRELIX_Module.GetParametersJson(comando) + ex.Message, Me.GetType().FullName.ToString, System.Reflection.MethodInfo.GetCurrentMethod.Name)

        End Try
        ' The connection is closed and disposed only when it is still open.
        If DB.State = ConnectionState.Open Then
            DB.Close()
            DB.Dispose()
        End If
    End Sub


    Private Sub ChangeProductPrice()
        Dim IDProduct As String
        Dim ProductName As String
        If DataGridView1.Rows.Count > 0 Then

            ' Cell 0 is the product id; a zero id does nothing and shows no error.
            If DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(0).Value <> 0 Then
                IDProduct = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(0).Value.ToString
                Dim Cantidad As String
                Cantidad = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(2).Value.ToString
                ProductName = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(1).Value.ToString
                Dim oldprice As String = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(5).Value.ToString
                Dim price As Decimal
                Dim numerico As New DiaNumericoDecimal
                Dim internalindex As Integer = -1
                ' BuscarIndice maps the product id to its position in ArregloProductos, which the
                ' label and the Price update below both use.
                internalindex = BuscarIndice(CInt(IDProduct))

                Codigos.ShowMensaje(DataBase.GetLabel("msg_chg_price_of", Nothing) + " " + ArregloProductos(internalindex).ProductName)

                numerico.Label1.Visible = True
                numerico.Label1.Text = DataBase.GetLabel("enter_new_price", Nothing)
                If numerico.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Val reads the leading number with a period as decimal point: "12.50" gives
                    ' 12.5, and text with no leading digits gives 0.
                    price = Val(CType(numerico.Resultado, TextBox).Text)
                    If Codigos.YesNo(DataBase.GetLabel("new_price_confir", Nothing)) Then
                        ' The row text is captured before cell 5 is overwritten, so the journal
                        ' entry can show the line before and after the change.
                        Dim oldtransaction As String = NORRELIX_Module.NORRELIX_DataGridViewRowToText(DataGridView1.CurrentRow)
                        DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(5).Value = price

                        ArregloProductos(internalindex).PriceLabel.Text = Codigos.NORRELIX_MY_DECIMALFORMAT(price)
                        ArregloProductos(internalindex).Price = price
                        NORRELIX_JOURNAL.CreateJournalEntry(NORRELIX_JournalID, "Produit Prix CHANGE ", "Le prix est passé de " + Codigos.NORRELIX_MY_DECIMALFORMAT(oldprice.ToString) + " $ à " + Codigos.NORRELIX_MY_DECIMALFORMAT(price.ToString) + " $ pour le produit: " + ProductName + vbCrLf + NORRELIX_Module.NORRELIX_GETLogTEXTTranssactionFromDatagrid(DataGridView1, oldtransaction, DataGridView1.CurrentRow, GRANSUBTOTAL.ToString))

                        ' The string IDProduct is converted to Integer by implicit conversion when
                        ' passed.
                        UpdateProductPriceDB(IDProduct, price)
                        ' Runs after cell 5 holds the new price, so the grid values passed in
                        ' already carry it.
                        RefrescarCalulos(DataGridView1)
                        Codigos.ShowMensaje("Le prix est passé de " + Codigos.NORRELIX_MY_DECIMALFORMAT(oldprice) + " $ à " + Codigos.NORRELIX_MY_DECIMALFORMAT(price) + " $ pour le produit " + ProductName)
                    End If

                End If
            End If
        Else
            ' Shown only when the grid has no rows at all.
            Codigos.ShowError(DataBase.GetLabel("msg_you_must_select_a_product", Nothing))
        End If

    End Sub


    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        ExpandablePanel1.Expanded = False
        Dim frm = New DiaPendingRevenue
        frm.ShowDialog()
        frm.Dispose()
        ShowStatusRevenue()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ExpandablePanel1.Expanded = False
        Dim frm = New DiaPopUp
        frm.WEBSRMERRORSacknowledged = "All"   ' todos los tipos de mensaje
        frm.ShowDialog()
    End Sub

    Private Sub TimerSoundREpetition_Tick(sender As Object, e As EventArgs) Handles TimerSoundREpetition.Tick

        ' Each tick replays the new-order sound, so it repeats for as long as the timer runs.
        NORRELIX_Module.NORRELIX_PlaySystemSoundNewOrder()

    End Sub
    Public Sub ClearPaymentInfo()
        ' Both payment globals on Principal are reset together.
        Principal.NORRELIX_PAYMENT_INFO = ""
        Principal.NORRELIX_PAYMENT_INFO_ID = ""
    End Sub

    'Form esta reemplazando a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub


End Class
