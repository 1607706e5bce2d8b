' Splits an order's lines into discount groups using four grids: Original (id, description,
' quantity, category id), Trans (same layout), Discount (id, description, quantity, percentage,
' category id), and a category list read from MySQL. Units move one at a time from the current
' row, or as whole quantities by category or for every row. The source row is decremented, the
' target row with the same id is incremented or a new one is added, and source rows at 0 are
' removed. Applying a percentage moves every Trans row into Discount with that value. On Load the
' Original rows are snapshotted for Reset_descuento, then earlier discounts in
' Principal.ArregloDescuentos are replayed through the same methods.
Imports MySql.Data.MySqlClient

Public Class DiaItemsDiscounts
    ''' <summary>
    ''' Category id picked in DataGridViewCategories; Agregar_categoria and Eliminar_categoria
    ''' compare grid cells with it. It stays 0 until a category cell is clicked, because
    ''' ListarCategorias clears the selection.
    ''' </summary>
    Public PIdcate As Integer
#Region "Variables Generales"
    ''' <summary>
    ''' Snapshot of the Original grid taken on Load, which Reset_descuento rebuilds from; slots 0 to
    ''' 1000, so at most 1001 rows fit.
    ''' </summary>
    Dim ArregloDescuentosOri(1000) As Principal.Descuentos
    ''' <summary>
    ''' Index of the last filled snapshot slot; -1 means none, so an Original grid of 4 rows leaves
    ''' it at 3.
    ''' </summary>
    Dim ContadorOriginal As Integer = -1
#End Region
    Private Sub DiaItemsDiscounts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Inicializamos variables
        Dim aux As Integer
        Dim contador As Integer
        Dim ID As Integer
        ContadorOriginal = -1

        'llenamos el Arreglo de descuentos con lo que fue copiadoa a descuento
        For Each fila As DataGridViewRow In DataGridOrderOriginal.Rows
            ' The snapshot has to be taken before the replay below, which decrements and removes
            ' Original rows.
            ContadorOriginal += 1
            ArregloDescuentosOri(ContadorOriginal).idproduct = fila.Cells(0).Value
            ArregloDescuentosOri(ContadorOriginal).Description = fila.Cells(1).Value
            ArregloDescuentosOri(ContadorOriginal).Quantity = fila.Cells(2).Value
            ArregloDescuentosOri(ContadorOriginal).IdCate = fila.Cells(3).Value
        Next

        contador = 1
        'agregamos lo que anteriormente se realizo con descuentos
        ID = 0
        aux = 1
        ' Replays saved entries from index 1 to ContadorArregloDescuentos, so slot 0 is not read.
        ' E.g. entry {id 5, Quantity 3, Porcentaje -10} calls AgregarDerechaGrid_per_ID("5") three
        ' times, then Aplicar_Porcentaje(-10). A count of 0, as Reset_descuento leaves it, skips
        ' the replay.
        If Principal.ContadorArregloDescuentos > 0 Then
            Do Until contador > Principal.ContadorArregloDescuentos
                Do Until aux > Principal.ArregloDescuentos(contador).Quantity
                    ' The by-id variant is used because the replay has no current Original row to
                    ' take units from.
                    AgregarDerechaGrid_per_ID(CStr(Principal.ArregloDescuentos(contador).idproduct))
                    aux += 1
                Loop
                Aplicar_Porcentaje(Principal.ArregloDescuentos(contador).Porcentaje)
                contador += 1
                aux = 1

            Loop
        End If
        ListarCategorias()
    End Sub

    ''' <summary>
    ''' Adds a placeholder row whose cells Reset_descuento overwrites right after, at the index just
    ''' created.
    ''' </summary>
    Sub FilaVaciaGridOriginal()
        Dim Fila As String() = {"", "Nothing", ""}
        Dim rowobj As Object() = {Fila}
        DataGridOrderOriginal.Rows.Add(rowobj)
    End Sub

    ''' <summary>
    ''' Adds a placeholder row to the Discount grid in the same way.
    ''' </summary>
    Sub FilaVaciaGridDisccount()
        Dim Fila As String() = {"", "Nothing", "", ""}
        Dim rowobj As Object() = {Fila}
        DataGridOrderDisccount.Rows.Add(rowobj)
    End Sub

    ''' <summary>
    ''' Accepts by closing with OK; ButtonX1 below closes with Cancel instead.
    ''' </summary>
    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        Me.DialogResult = DialogResult.OK

        Me.Close()
    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the numeric keypad and applies the typed number as a custom percentage, negated to
    ''' match the preset buttons: typing 15 shows 15 here and calls Aplicar_Porcentaje(-15).
    ''' </summary>
    Private Sub TextBoxX1_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBoxX1.MouseClick
        Dim Teclado As New DiaNumericoDecimal()
        Dim Res As Double
        Dim resultado As DialogResult

        Teclado.Text = "Number"


        resultado = Teclado.ShowDialog

        ' A cancelled keypad or an empty entry applies nothing. Val reads only the leading number,
        ' so text such as "abc" gives 0 and a 0 percentage group.
        If resultado = Windows.Forms.DialogResult.OK And Teclado.Resultado.Text <> vbNullString Then

            Res = Val(Teclado.Resultado.Text)
            Me.TextBoxX1.Text = Res
            Aplicar_Porcentaje(Res * -1)
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        Teclado.Dispose()


    End Sub
#Region "Buttom mover de Izquierda a derecha"
    ''' <summary>
    ''' Moves one unit of the selected Original row into Trans; a selected row with no id is
    ''' ignored.
    ''' </summary>
    Private Sub ButtonX6_Click(sender As Object, e As EventArgs) Handles ButtonX6.Click
        If DataGridOrderOriginal.RowCount > 0 Then
            If DataGridOrderOriginal.Rows(DataGridOrderOriginal.CurrentRow.Index).Cells(0).Value <> Nothing Then
                AgregarDerechaGrid(DataGridOrderOriginal.Rows(DataGridOrderOriginal.CurrentRow.Index).Cells(0).Value.ToString())
            End If
        End If
    End Sub
#End Region

#Region "Buttom mover de Derecha a Izquierda"
    ''' <summary>
    ''' Moves one unit of the selected Trans row back into Original.
    ''' </summary>
    Private Sub ButtonX7_Click(sender As Object, e As EventArgs) Handles ButtonX7.Click
        If DataGridOrderTrans.RowCount > 0 Then
            If DataGridOrderTrans.Rows(DataGridOrderTrans.CurrentRow.Index).Cells(0).Value <> Nothing Then
                AgregarIzquierdaGrid(DataGridOrderTrans.Rows(DataGridOrderTrans.CurrentRow.Index).Cells(0).Value.ToString())
            End If
        End If
    End Sub
#End Region

#Region "Agregar a la derecha y a la izquierda y des -porcentaje"


    ''' <summary>
    ''' Moves one unit of a product, found by id, from Original to Trans; the Load replay uses it
    ''' because no row is current there. Contador ends on the first Original row with that id, and
    ''' the unit is taken from that row.
    ''' </summary>
    Private Sub AgregarDerechaGrid_per_ID(ByVal PIDPRODUCT As String)
        Dim Existe As Boolean
        Dim cont As Double = 0
        Dim Valor2 As String()
        Dim Contador As Integer = -1
        For Each fila As DataGridViewRow In DataGridOrderOriginal.Rows
            Contador += 1
            If DataGridOrderOriginal.Rows(Contador).Cells(0).Value = PIDPRODUCT Then
                Exit For
            End If
        Next

        ' Scans Trans for the id. A hit adds 1 there and takes 1 from Original. Otherwise Existe
        ' stays False, as it also does when Trans is empty, and a new row is added below; cont
        ' counts rows up to the match.
        For Each fila As DataGridViewRow In DataGridOrderTrans.Rows


            If DataGridOrderTrans.Rows(cont).Cells(0).Value.ToString = PIDPRODUCT Then
                'SI EL PRODUCTO EXISTS EN LA IZQUIERDA
                'si esta ya en la derecha lo sumo 1
                DataGridOrderTrans.Rows(cont).Cells(2).Value = DataGridOrderTrans.Rows(cont).Cells(2).Value + 1
                'le resto una cantidad al producto en grid original
                DataGridOrderOriginal.Rows(Contador).Cells(2).Value = DataGridOrderOriginal.Rows(Contador).Cells(2).Value - 1
                Existe = True
                Exit For
            Else
                'debo de agregarlo si no existe
                Existe = False
                cont = cont + 1
            End If
        Next

        If Existe = False Then
            ' The new Trans row copies id, description and category id from Original, with
            ' quantity 1.
            Valor2 = New String() {DataGridOrderOriginal.Rows(Contador).Cells(0).Value.ToString(), DataGridOrderOriginal.Rows(Contador).Cells(1).Value.ToString(), 1, DataGridOrderOriginal.Rows(Contador).Cells(3).Value.ToString()}
            DataGridOrderTrans.Rows.Add(Valor2)
            DataGridOrderOriginal.Rows(Contador).Cells(2).Value = DataGridOrderOriginal.Rows(Contador).Cells(2).Value - 1
        End If
        ' A source row that reaches 0 is removed at once: a quantity of 1 becomes 0 and the row
        ' leaves Original.
        If DataGridOrderOriginal.Rows(Contador).Cells(2).Value = 0 Then
            DataGridOrderOriginal.Rows.Remove(DataGridOrderOriginal.Rows(Contador))
        End If
    End Sub

    ''' <summary>
    ''' Same one-unit move as AgregarDerechaGrid_per_ID, but the source is Original's current row,
    ''' so the id passed in has to be that row's id.
    ''' </summary>
    Private Sub AgregarDerechaGrid(ByVal PIDPRODUCT As String)
        Dim Existe As Boolean
        Dim cont As Double = 0

        Dim Valor2 As String()

        For Each fila As DataGridViewRow In DataGridOrderTrans.Rows

            If DataGridOrderTrans.Rows(cont).Cells(0).Value.ToString = PIDPRODUCT Then
                'SI EL PRODUCTO EXISTS EN LA IZQUIERDA
                'si esta ya en la derecha lo sumo 1
                DataGridOrderTrans.Rows(cont).Cells(2).Value = DataGridOrderTrans.Rows(cont).Cells(2).Value + 1
                'le resto una cantidad al producto en grid original
                DataGridOrderOriginal.Rows(DataGridOrderOriginal.CurrentRow.Index).Cells(2).Value = DataGridOrderOriginal.Rows(DataGridOrderOriginal.CurrentRow.Index).Cells(2).Value - 1
                Existe = True
                Exit For
            Else
                'debo de agregarlo si no existe
                Existe = False
                cont = cont + 1
            End If
        Next

        If Existe = False Then
            Valor2 = New String() {DataGridOrderOriginal.Rows(DataGridOrderOriginal.CurrentRow.Index).Cells(0).Value.ToString(), DataGridOrderOriginal.Rows(DataGridOrderOriginal.CurrentRow.Index).Cells(1).Value.ToString(), 1, DataGridOrderOriginal.Rows(DataGridOrderOriginal.CurrentRow.Index).Cells(3).Value.ToString()}
            DataGridOrderTrans.Rows.Add(Valor2)
            DataGridOrderOriginal.Rows(DataGridOrderOriginal.CurrentRow.Index).Cells(2).Value = DataGridOrderOriginal.Rows(DataGridOrderOriginal.CurrentRow.Index).Cells(2).Value - 1
        End If
        ' Removes CurrentRow, which is the row just decremented.
        If DataGridOrderOriginal.Rows(DataGridOrderOriginal.CurrentRow.Index).Cells(2).Value = 0 Then
            DataGridOrderOriginal.Rows.Remove(DataGridOrderOriginal.CurrentRow)
        End If
    End Sub


    ''' <summary>
    ''' Mirror of AgregarDerechaGrid: one unit goes from Trans's current row back to Original. It
    ''' merges into an Original row with the same id or is added as a new row with quantity 1, and
    ''' the Trans row is removed at 0.
    ''' </summary>
    Private Sub AgregarIzquierdaGrid(ByVal PIDPRODUCT As String)
        Dim Existe As Boolean
        Dim cont As Double = 0

        Dim Valor2 As String()

        For Each fila As DataGridViewRow In DataGridOrderOriginal.Rows

            If DataGridOrderOriginal.Rows(cont).Cells(0).Value.ToString = PIDPRODUCT Then
                'SI EL PRODUCTO EXISTS EN LA IZQUIERDA
                'si esta ya en la derecha lo sumo 1
                DataGridOrderOriginal.Rows(cont).Cells(2).Value = DataGridOrderOriginal.Rows(cont).Cells(2).Value + 1
                'le resto una cantidad al producto en grid original
                DataGridOrderTrans.Rows(DataGridOrderTrans.CurrentRow.Index).Cells(2).Value = DataGridOrderTrans.Rows(DataGridOrderTrans.CurrentRow.Index).Cells(2).Value - 1
                Existe = True
                Exit For
            Else
                'debo de agregarlo si no existe
                Existe = False
                cont = cont + 1
            End If
        Next

        If Existe = False Then
            Valor2 = New String() {DataGridOrderTrans.Rows(DataGridOrderTrans.CurrentRow.Index).Cells(0).Value.ToString(), DataGridOrderTrans.Rows(DataGridOrderTrans.CurrentRow.Index).Cells(1).Value.ToString(), 1, DataGridOrderTrans.Rows(DataGridOrderTrans.CurrentRow.Index).Cells(3).Value.ToString()}
            DataGridOrderOriginal.Rows.Add(Valor2)
            DataGridOrderTrans.Rows(DataGridOrderTrans.CurrentRow.Index).Cells(2).Value = DataGridOrderTrans.Rows(DataGridOrderTrans.CurrentRow.Index).Cells(2).Value - 1
        End If
        If DataGridOrderTrans.Rows(DataGridOrderTrans.CurrentRow.Index).Cells(2).Value = 0 Then
            DataGridOrderTrans.Rows.Remove(DataGridOrderTrans.CurrentRow)
        End If
    End Sub
#End Region
    Private Sub ButtonX8_Click(sender As Object, e As EventArgs) Handles ButtonX8.Click
        ' Preset buttons pass the percentage negated, so ButtonX8 stores -10 in Discount column 3,
        ' ButtonX9 -20, and so on up to -90.
        Aplicar_Porcentaje(-10)
    End Sub

    ''' <summary>
    ''' Moves every Trans row, with its whole quantity, into Discount tagged with Porcentaje, then
    ''' empties Trans. E.g. Trans row {5, Soda, 3, 2} with -10 becomes Discount row {5, Soda, 3,
    ''' -10, 2}. Rows are always added, never merged, so one product can appear in several Discount
    ''' rows.
    ''' </summary>
    Private Sub Aplicar_Porcentaje(ByVal Porcentaje As Double)
        Dim contador As Integer
        Dim Valores As String() ' Add Values


        For Each fila As DataGridViewRow In DataGridOrderTrans.Rows
            'llenar grid disccount las  filas disponibles
            'estoy tomando el ciclo para montar los valores de la fila donde estoy ahoroa
            Valores = New String() {fila.Cells(0).Value, fila.Cells(1).Value, fila.Cells(2).Value, Porcentaje, fila.Cells(3).Value}
            DataGridOrderDisccount.Rows.Add(Valores)

        Next
        contador = 0

        ' The upper bound is read once at loop start, so removing row 0 that many times empties
        ' Trans. Removing rows while iterating over them would skip rows.
        For contador = 1 To DataGridOrderTrans.Rows.Count()
            DataGridOrderTrans.Rows.Remove(DataGridOrderTrans.Rows(0))
        Next
    End Sub
    Private Sub ButtonX9_Click(sender As Object, e As EventArgs) Handles ButtonX9.Click
        Aplicar_Porcentaje(-20)
    End Sub

    Private Sub ButtonX10_Click(sender As Object, e As EventArgs) Handles ButtonX10.Click
        Aplicar_Porcentaje(-30)
    End Sub

    Private Sub ButtonX11_Click(sender As Object, e As EventArgs) Handles ButtonX11.Click
        Aplicar_Porcentaje(-40)
    End Sub

    Private Sub ButtonX15_Click(sender As Object, e As EventArgs) Handles ButtonX15.Click
        Aplicar_Porcentaje(-50)
    End Sub

    Private Sub ButtonX14_Click(sender As Object, e As EventArgs) Handles ButtonX14.Click
        Aplicar_Porcentaje(-60)
    End Sub

    Private Sub ButtonX13_Click(sender As Object, e As EventArgs) Handles ButtonX13.Click
        Aplicar_Porcentaje(-70)
    End Sub

    Private Sub ButtonX12_Click(sender As Object, e As EventArgs) Handles ButtonX12.Click
        Aplicar_Porcentaje(-80)
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause; ButtonX19's click is wired to ButtonX20_Click further
    ''' down.
    ''' </summary>
    Private Sub ButtonX19_Click(sender As Object, e As EventArgs)
        Aplicar_Porcentaje(-90)
    End Sub

    Private Sub PanelEx1_Click(sender As Object, e As EventArgs) Handles PanelEx1.Click

    End Sub

    Private Sub ButtonX18_Click(sender As Object, e As EventArgs) Handles ButtonX18.Click
        Aplicar_Porcentaje(-90)
    End Sub

    Private Sub ButtonX16_Click(sender As Object, e As EventArgs)

    End Sub

#Region "Para agregar a la Izquierda por categorias - descuento al grid Trans "

    ''' <summary>
    ''' Moves one unit of Discount's current row back to Trans, merging by id into an existing Trans
    ''' row. The percentage in Discount column 3 is not carried over. A new Trans row takes its
    ''' category id from column 4, so the unit can be given a different percentage.
    ''' </summary>
    Private Sub AgregarIzquierdaGrid_2(ByVal PIDPRODUCT As String)
        Dim Existe As Boolean
        Dim cont As Double = 0

        Dim Valor2 As String()

        For Each fila As DataGridViewRow In DataGridOrderTrans.Rows

            If DataGridOrderTrans.Rows(cont).Cells(0).Value.ToString = PIDPRODUCT Then
                'si esta ya en Trans lo sumo 1
                DataGridOrderTrans.Rows(cont).Cells(2).Value = DataGridOrderTrans.Rows(cont).Cells(2).Value + 1
                'le resto una cantidad al producto en grid de descuentos
                DataGridOrderDisccount.Rows(DataGridOrderDisccount.CurrentRow.Index).Cells(2).Value = DataGridOrderDisccount.Rows(DataGridOrderDisccount.CurrentRow.Index).Cells(2).Value - 1
                Existe = True
                Exit For
            Else
                'debo de agregarlo si no existe
                Existe = False
                cont = cont + 1
            End If
        Next

        If Existe = False Then
            Valor2 = New String() {DataGridOrderDisccount.Rows(DataGridOrderDisccount.CurrentRow.Index).Cells(0).Value.ToString(), DataGridOrderDisccount.Rows(DataGridOrderDisccount.CurrentRow.Index).Cells(1).Value.ToString(), 1, DataGridOrderDisccount.Rows(DataGridOrderDisccount.CurrentRow.Index).Cells(4).Value.ToString()}
            DataGridOrderTrans.Rows.Add(Valor2)
            DataGridOrderDisccount.Rows(DataGridOrderDisccount.CurrentRow.Index).Cells(2).Value = DataGridOrderDisccount.Rows(DataGridOrderDisccount.CurrentRow.Index).Cells(2).Value - 1
        End If
        If DataGridOrderDisccount.Rows(DataGridOrderDisccount.CurrentRow.Index).Cells(2).Value = 0 Then
            DataGridOrderDisccount.Rows.Remove(DataGridOrderDisccount.CurrentRow)
        End If
    End Sub

    ''' <summary>
    ''' Acts only on a selected Discount row that has an id.
    ''' </summary>
    Private Sub ButtonX17_Click(sender As Object, e As EventArgs) Handles ButtonX17.Click
        If DataGridOrderDisccount.RowCount > 0 Then
            If DataGridOrderDisccount.Rows(DataGridOrderDisccount.CurrentRow.Index).Cells(0).Value <> Nothing Then
                AgregarIzquierdaGrid_2(DataGridOrderDisccount.Rows(DataGridOrderDisccount.CurrentRow.Index).Cells(0).Value.ToString())
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Fills DataGridViewCategories with the id and name of categories whose JSON attributes have
    ''' show set to Yes. Rows are written by index from 0, relying on Principal.FilaVacia to leave a
    ''' row at index Fila, so the grid needs to start empty; Load calls this once.
    ''' </summary>
    Sub ListarCategorias()
        Dim Categoriy As String
        Dim Fila As Integer

        Dim Conection As New MySqlConnection
        Dim SqlCommand As MySqlCommand
        Dim SQuery As String
        Dim Respuesta As MySqlDataReader

        SQuery =
        "  
                                 SELECT id,	JSON_UNQUOTE(JSON_EXTRACT(attributes, '$.name')) 
                                   FROM norrelix_categories
                                  WHERE JSON_UNQUOTE(JSON_EXTRACT(attributes, '$.show')) ='Yes'
"

        Conection.ConnectionString = Principal.Coneccion
        SqlCommand = New MySqlCommand(SQuery, Conection)


        Try
            Conection.Open()
            Respuesta = SqlCommand.ExecuteReader
            Fila = 0
            Do While Respuesta.Read

                Principal.FilaVacia(DataGridViewCategories)

                ' The id is read as a decimal; the click handler later turns it into PIdcate.
                DataGridViewCategories.Rows(Fila).Cells(0).Value = Respuesta.GetDecimal(0) 'id
                DataGridViewCategories.Rows(Fila).Cells(1).Value = Respuesta.GetString(1) 'name
                Fila += 1
            Loop
            Respuesta.Close()
            Conection.Close()
        Catch ex As Exception
            ' On failure the error is shown and logged, and the connection is closed if still
            ' open. The grid keeps any rows added before the failure.
            Codigos.ShowMensaje(ex.Message)
            DatabaseSql.LOG_RECORD_NORRELIX("Listar Categorias Disscounts" + ex.Message, "", "")
            If Conection.State = ConnectionState.Open Then Conection.Close()
        End Try
        ' Leaves no category selected, so PIdcate keeps its value until a row is clicked.
        DataGridViewCategories.ClearSelection()

    End Sub

    ''' <summary>
    ''' Click, content click and double click all run this. It selects the clicked row and stores
    ''' its id in PIdcate, converted to Integer; an empty id cell leaves PIdcate unchanged.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewCategories.CellContentDoubleClick, DataGridViewCategories.CellContentClick, DataGridViewCategories.CellClick
        DataGridViewCategories.Rows(DataGridViewCategories.CurrentRow.Index).Selected = True

        If DataGridViewCategories.Rows(DataGridViewCategories.CurrentRow.Index).Cells(0).Value <> Nothing Then
            PIdcate = DataGridViewCategories.Rows(DataGridViewCategories.CurrentRow.Index).Cells(0).Value.ToString
        End If
    End Sub

    Private Sub ButtonX16_Click_1(sender As Object, e As EventArgs) Handles ButtonX16.Click
        Agregar_categoria()
    End Sub

    ''' <summary>
    ''' Moves the whole quantity of every Original row in category PIdcate into Trans, in two
    ''' passes. The first pass only sets quantities to 0, so row indices and the fixed loop bound
    ''' stay valid. The second pass removes the rows at 0.
    ''' </summary>
    Private Sub Agregar_categoria()
        Dim contador As Integer
        contador = 0
        'Mueve todas las demas del Grid Original a la tabla derecha
        For contador = 0 To DataGridOrderOriginal.Rows.Count - 1
            ' Original holds the category id in column 3.
            If DataGridOrderOriginal.Rows(contador).Cells(3).Value = PIdcate Then
                AgregarDerechaGrid_per_IDCATE(DataGridOrderOriginal.Rows(contador).Cells(0).Value)
            End If

        Next
        contador = 0
        ' The index advances only when nothing is removed, because a removal shifts later rows up.
        ' E.g. quantities 0, 3, 0: removing at 0 leaves 3, 0; index 0 now holds 3, so it moves to
        ' 1; the 0 there is removed, leaving 3.
        Do Until contador > DataGridOrderOriginal.Rows.Count - 1
            'Elimino de Original los que fueron Sumados a la cantidad de la derecha
            If DataGridOrderOriginal.Rows(contador).Cells(2).Value = 0 Then
                DataGridOrderOriginal.Rows.Remove(DataGridOrderOriginal.Rows(contador))
            Else
                contador += 1
            End If

        Loop



    End Sub
    ''' <summary>
    ''' Moves the entire quantity of the first Original row with this id, matched on id alone
    ''' whatever its quantity, into Trans. It adds to a Trans row with the same id or creates one,
    ''' then sets the source to 0 and leaves it for the caller to remove.
    ''' </summary>
    Private Sub AgregarDerechaGrid_per_IDCATE(ByVal PIDPRODUCT As String)
        Dim Existe As Boolean
        Dim cont As Double = 0
        Dim Valor2 As String()
        Dim Contador As Integer = -1
        For Each fila As DataGridViewRow In DataGridOrderOriginal.Rows
            Contador += 1
            If DataGridOrderOriginal.Rows(Contador).Cells(0).Value = PIDPRODUCT Then
                Exit For
            End If
        Next

        For Each fila As DataGridViewRow In DataGridOrderTrans.Rows


            If DataGridOrderTrans.Rows(cont).Cells(0).Value.ToString = PIDPRODUCT Then
                'SI EL PRODUCTO EXISTS EN LA IZQUIERDA
                'si esta ya en la derecha lo sumo 1

                DataGridOrderTrans.Rows(cont).Cells(2).Value = DataGridOrderTrans.Rows(cont).Cells(2).Value + DataGridOrderOriginal.Rows(Contador).Cells(2).Value

                'le resto una cantidad al producto en grid original
                DataGridOrderOriginal.Rows(Contador).Cells(2).Value = 0
                Existe = True
                Exit For
            Else
                'debo de agregarlo si no existe
                Existe = False
                cont = cont + 1
            End If
        Next

        If Existe = False Then
            ' The quantity is copied whole: 4 units in Original become a new Trans row of 4.
            Valor2 = New String() {DataGridOrderOriginal.Rows(Contador).Cells(0).Value.ToString(), DataGridOrderOriginal.Rows(Contador).Cells(1).Value.ToString(), DataGridOrderOriginal.Rows(Contador).Cells(2).Value.ToString(), DataGridOrderOriginal.Rows(Contador).Cells(3).Value.ToString()}
            DataGridOrderTrans.Rows.Add(Valor2)
            DataGridOrderOriginal.Rows(Contador).Cells(2).Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation before Reset_descuento discards every move.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim frmConfirmacion As New DiaSeguro

        frmConfirmacion.Label1.Text = "would you like to reset the changes?" 'confirmar
        frmConfirmacion.Text = "Cancel Confirmation"
        If frmConfirmacion.ShowDialog() = DialogResult.OK Then
            Reset_descuento()
        End If
        frmConfirmacion.Dispose()
    End Sub

    ''' <summary>
    ''' Empties all three order grids and rebuilds Original from the Load snapshot, taken before any
    ''' replay. Setting Principal.ContadorArregloDescuentos to 0 means a later Load replays no saved
    ''' entries.
    ''' </summary>
    Private Sub Reset_descuento()
        DataGridOrderDisccount.Rows.Clear()
        DataGridOrderTrans.Rows.Clear()
        DataGridOrderOriginal.Rows.Clear()
        Principal.ContadorArregloDescuentos = 0
        For contador = 0 To ContadorOriginal
            FilaVaciaGridOriginal()
            ' Index contador matches the row just added because Original was cleared first.
            Me.DataGridOrderOriginal.Rows(contador).Cells(0).Value() = ArregloDescuentosOri(contador).idproduct
            Me.DataGridOrderOriginal.Rows(contador).Cells(1).Value() = ArregloDescuentosOri(contador).Description
            Me.DataGridOrderOriginal.Rows(contador).Cells(2).Value() = ArregloDescuentosOri(contador).Quantity
            Me.DataGridOrderOriginal.Rows(contador).Cells(3).Value() = ArregloDescuentosOri(contador).IdCate
        Next


    End Sub

    ''' <summary>
    ''' Sends the Discount rows of the selected category back to Trans.
    ''' </summary>
    Private Sub ButtonX5_Click(sender As Object, e As EventArgs) Handles ButtonX5.Click
        Eliminar_categoria()
    End Sub

    ''' <summary>
    ''' Moves the whole quantity of the first Discount row with this id and units left into Trans. That row is left
    ''' at 0 for Eliminar_categoria to remove.
    ''' </summary>
    Private Sub AgregarIzquierdaGrid_per_IDCATE(ByVal PIDPRODUCT As String)
        Dim Existe As Boolean
        Dim cont As Double = 0
        Dim Valor2 As String()
        Dim Contador As Integer = -1

        For Each fila As DataGridViewRow In DataGridOrderDisccount.Rows
            Contador += 1
            ' Skipping rows at 0 lets repeated calls for one id reach its later rows. With
            ' Discount rows for id 7 holding 2 (at -10) and 3 (at -20), the first call zeroes the
            ' 2-row and the next call takes the 3-row.
            If DataGridOrderDisccount.Rows(Contador).Cells(0).Value = PIDPRODUCT AndAlso DataGridOrderDisccount.Rows(Contador).Cells(2).Value <> 0 Then
                Exit For
            End If
        Next
        For Each fila As DataGridViewRow In DataGridOrderTrans.Rows

            If DataGridOrderTrans.Rows(cont).Cells(0).Value.ToString = PIDPRODUCT Then
                'SI EL PRODUCTO EXISTS EN LA IZQUIERDA
                'si esta ya en la derecha lo sumo 1

                DataGridOrderTrans.Rows(cont).Cells(2).Value = DataGridOrderTrans.Rows(cont).Cells(2).Value + DataGridOrderDisccount.Rows(Contador).Cells(2).Value
                'le resto una cantidad al producto en grid original
                DataGridOrderDisccount.Rows(Contador).Cells(2).Value = 0
                Existe = True
                Exit For
            Else
                'debo de agregarlo si no existe
                Existe = False
                cont = cont + 1
            End If
        Next

        If Existe = False Then
            ' The category id comes from Discount column 4, and the percentage is dropped.
            Valor2 = New String() {DataGridOrderDisccount.Rows(Contador).Cells(0).Value.ToString(), DataGridOrderDisccount.Rows(Contador).Cells(1).Value.ToString(), DataGridOrderDisccount.Rows(Contador).Cells(2).Value.ToString(), DataGridOrderDisccount.Rows(Contador).Cells(4).Value.ToString()}
            DataGridOrderTrans.Rows.Add(Valor2)
            DataGridOrderDisccount.Rows(Contador).Cells(2).Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Uses the same two-pass pattern as Agregar_categoria, on the Discount grid: every row whose
    ''' column 4 equals PIdcate goes whole into Trans, then rows at 0 are removed.
    ''' </summary>
    Private Sub Eliminar_categoria()
        'Este Eliminar Categoria mueve de la derecha a la izquierda
        Dim contador As Integer
        contador = 0
        For contador = 0 To DataGridOrderDisccount.Rows.Count - 1
            If DataGridOrderDisccount.Rows(contador).Cells(4).Value = PIdcate Then
                AgregarIzquierdaGrid_per_IDCATE(DataGridOrderDisccount.Rows(contador).Cells(0).Value)
            End If

        Next
        contador = 0
        Do Until contador > DataGridOrderDisccount.Rows.Count - 1
            If DataGridOrderDisccount.Rows(contador).Cells(2).Value = 0 Then
                DataGridOrderDisccount.Rows.Remove(DataGridOrderDisccount.Rows(contador))
            Else
                contador += 1
            End If

        Loop
    End Sub

    ''' <summary>
    ''' Wired to both ButtonX20 and ButtonX19. It moves every Original row that has an id wholly
    ''' into Trans, then removes the emptied rows, using the same two passes as Agregar_categoria.
    ''' </summary>
    Private Sub ButtonX20_Click(sender As Object, e As EventArgs) Handles ButtonX20.Click, ButtonX19.Click
        Dim contador As Integer
        Dim Contador2 As Integer

        If DataGridOrderOriginal.RowCount > 0 Then

            'Mueve todas las demas del Grid Original a la tabla derecha
            For contador = 0 To DataGridOrderOriginal.Rows.Count - 1
                If DataGridOrderOriginal.Rows(contador).Cells(0).Value <> Nothing Then
                    AgregarDerechaGrid_per_IDCATE(DataGridOrderOriginal.Rows(contador).Cells(0).Value)
                End If
            Next

            contador = 0
            Do Until contador > DataGridOrderOriginal.Rows.Count - 1
                If DataGridOrderOriginal.Rows(contador).Cells(2).Value = 0 Then
                    DataGridOrderOriginal.Rows.Remove(DataGridOrderOriginal.Rows(contador))
                Else
                    contador += 1
                End If

            Loop
        End If

    End Sub
End Class
