' Lets the user build a combo for one product: for each category the combo requires, they pick a
' quantity and then a product, and each pick adds a row to DataGridView1. On load, the category
' rules (min, max, step) come from the product's combo rows, and the candidate products come from
' the categories listed in combo_tags. The products are then laid out as one tab per category. The
' quantity buttons are rebuilt from the shared fields ComboProductsMin, Max_products and
' ComboProductsStep each time the tab or the grid changes. The caller must set Coneccion,
' Product_id, combo_tags and ProductN before showing the dialog, because Load reads them in order.
' OK is only returned once every category's grid total equals its max_products.
Imports MySql.Data.MySqlClient


Public Class DiaCombos

    Public Structure Products

        Dim IDProduct As Integer
        Dim ProductName As String
        Dim CategoryName As String
        Dim CategoryId As Integer
    End Structure

    Public Structure Combos_Config
        Dim categories_id As String
        Dim CategoryName As String
        Dim min_products As Integer
        Dim max_products As Integer
        Dim step_products As Integer
    End Structure

    ''' <summary>
    ''' One entry per category rule of the combo; it drives the status label, the validation and the
    ''' quantity range.
    ''' </summary>
    Private ArrayCombosConfig As List(Of Combos_Config) = New List(Of Combos_Config)
    ''' <summary>
    ''' Candidate products, ordered by category by the query; it is read when building the tabs and
    ''' when resolving a clicked label.
    ''' </summary>
    Private ArregloProductos As List(Of Products) = New List(Of Products)

    Public combo_tags As String
    ''' <summary>
    ''' Working values for the current category, overwritten by LoadDynamicControlsQuantities. After
    ''' each call, Max_products holds the remaining allowance, not the configured maximum.
    ''' </summary>
    Public Max_products As Integer = 100
    Public ComboProductsStep As Integer = 5
    Public ComboProductsMin As Integer = 0
    ''' <summary>
    ''' Stays -1 until a clicked label resolves to a product, then holds that product's id.
    ''' </summary>
    Public Selection As Integer = -1
    Public ProductN As String
    Public Product_id As Integer
    Public Coneccion As String

    ''' <summary>
    ''' Quantity picked from the buttons but not yet applied; a product click consumes it and resets
    ''' it to 0.
    ''' </summary>
    Private QuantitySelected As Integer = 0
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Dialog4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LabelProductname.Text = ProductN

        Translate()
        Loadcombo_Categories_config(Product_id)
        Loadcombo_tags(combo_tags)
        LoadDynamicControls()
        showCategoriesStatus()
        ' Switching to tab 1 and back to tab 0 raises SelectedIndexChanged, so the quantity panel
        ' ends up matching the first tab. Otherwise it would match the last category built in
        ' LoadDynamicControls.
        TabControl1.SelectedIndex = 1
        TabControl1.SelectedIndex = 0

    End Sub

    Private Sub Translate()

        Label1.Text = DataBase.GetLabel("quantity", Nothing)
    End Sub

    ''' <summary>
    ''' Replaces ArrayCombosConfig with the combo rules of the given product. Each row is one
    ''' category's rule, read from JSON attributes and joined to the category name. A null min, max
    ''' or step becomes 0. If the open or the query fails, the error is shown and logged, and the
    ''' list keeps its previous contents.
    ''' </summary>
    Private Sub Loadcombo_Categories_config(Product_id As String)
        'Cargar los registros del Combo 
        Dim conMySQl As New MySqlConnection()
        Dim query As String
        query = "
        SELECT
                DISTINCT
                JSON_UNQUOTE(JSON_EXTRACT(pcc.attributes, '$.categories_id')), 
                JSON_UNQUOTE(JSON_EXTRACT(pcc.attributes, '$.min_products')),
                JSON_UNQUOTE(JSON_EXTRACT(pcc.attributes, '$.max_products')),
                JSON_UNQUOTE(JSON_EXTRACT(pcc.attributes, '$.step_products')),                 
                JSON_UNQUOTE(JSON_EXTRACT(c.attributes, '$.name'))
        FROM 
                norrelix_products_combos pcc,norrelix_categories c
        WHERE  
                JSON_UNQUOTE(JSON_EXTRACT(pcc.attributes, '$.products_id'))=@products_id
          AND   JSON_UNQUOTE(JSON_EXTRACT(pcc.attributes, '$.categories_id'))=c.id

"
        conMySQl.ConnectionString = Coneccion
        Dim comando As MySqlCommand = New MySqlCommand(query, conMySQl)
        comando.Parameters.AddWithValue("@products_id", Product_id.ToString)
        Try
            conMySQl.Open()
            Dim reader As MySqlDataReader = comando.ExecuteReader
            ' The list is only replaced once the reader is open, so a failed query leaves the
            ' earlier list in place.
            ArrayCombosConfig = New List(Of Combos_Config)
            While reader.Read
                Dim p As Combos_Config
                p.categories_id = reader.GetString(0)
                p.min_products = If(IsDBNull(reader(1)), 0, Convert.ToInt32(reader(1)))
                p.max_products = If(IsDBNull(reader(2)), 0, Convert.ToInt32(reader(2)))
                p.step_products = If(IsDBNull(reader(3)), 0, Convert.ToInt32(reader(3)))
                p.CategoryName = If(IsDBNull(reader(4)), 0, reader(4))
                ArrayCombosConfig.Add(p)
            End While

            If conMySQl.State = ConnectionState.Open Then
                conMySQl.Close()
                conMySQl.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
            DatabaseSql.LOG_RECORD_NORRELIX("Error: " & ex.Message, Me.GetType.FullName.ToString, System.Reflection.MethodBase.GetCurrentMethod().Name)
            If conMySQl.State = ConnectionState.Open Then
                conMySQl.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Loads the products that are available ('Yes') in the categories listed in combo_tags,
    ''' leaving out the dialog's own product (the Product_id field). The results are ordered by
    ''' category id.
    ''' </summary>
    Private Sub Loadcombo_tags(combo_tags As String)
        'Cargar los registros del Combo 
        Dim conMySQl As New MySqlConnection()
        Dim comando As MySqlCommand
        Dim query As String
        ' Each comma-separated entry gets its own parameter. For example, "'3', '4'" becomes @tag0
        ' = "3" and @tag1 = "4", because spaces and then single quotes are trimmed from each
        ' entry.
        Dim tagValues() As String = combo_tags.ToString.Split(","c)
        Dim tagParams As New List(Of String)
        For i As Integer = 0 To tagValues.Length - 1
            tagParams.Add("@tag" & i)
        Next
        query = "
          SELECT p.id,                
                 JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.name')),
                 JSON_UNQUOTE(JSON_EXTRACT(c.attributes, '$.name')),
                 c.id category_id
            FROM norrelix_products p ,norrelix_categories c
           WHERE JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.categories_id')) in (" & String.Join(",", tagParams) & ")
             AND p.id <> @product_id 
             AND JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.categories_id')) = c.id
             AND JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.available')) = 'Yes'             
           ORDER BY JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.categories_id')) asc
        "
        conMySQl.ConnectionString = Coneccion
        comando = New MySqlCommand(query, conMySQl)
        For i As Integer = 0 To tagValues.Length - 1
            comando.Parameters.AddWithValue(tagParams(i), tagValues(i).Trim().Trim("'"c))
        Next
        ' This binds the Product_id field, so the product being configured never appears as a
        ' choice.
        comando.Parameters.AddWithValue("@product_id", Product_id)
        Try
            conMySQl.Open()
            Dim reader As MySqlDataReader = comando.ExecuteReader
            Dim pos As Integer = 0
            ArregloProductos = New List(Of Products)
            While reader.Read
                Dim p As Products
                p.IDProduct = reader.GetDecimal(0)
                p.ProductName = reader.GetString(1)
                p.CategoryName = reader.GetString(2)
                p.CategoryId = reader.GetDecimal(3)
                ArregloProductos.Add(p)
                pos += 1
            End While

            If conMySQl.State = ConnectionState.Open Then
                conMySQl.Close()
                conMySQl.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)

            If conMySQl.State = ConnectionState.Open Then
                conMySQl.Close()
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Rebuilds every tab from ArregloProductos: one tab per distinct CategoryId, in the order the
    ''' groups first appear. Each tab holds a scrolling panel of clickable product labels, and each
    ''' label's Tag is the product id.
    ''' </summary>
    Private Sub LoadDynamicControls()

        TabControl1.TabPages.Clear()

        Dim groupedProducts = ArregloProductos.GroupBy(Function(p) p.CategoryId)

        For Each group In groupedProducts

            Dim categoryName = group.First().CategoryName
            Dim category_id = group.First().CategoryId

            Dim tabPage = TabControl1.TabPages.Cast(Of TabPage)().FirstOrDefault(Function(t) t.Name = "Tab_" & category_id)
            If tabPage Is Nothing Then
                tabPage = New TabPage()
                tabPage.Text = categoryName
                tabPage.Name = "Tab_" & category_id
                ' SelectedIndexChanged reads this Tag to rebuild the quantity buttons for the
                ' category.
                tabPage.Tag = category_id
                tabPage.Height = 350
                tabPage.BackColor = Color.FromArgb(64, 64, 64)

                Dim tabFlowLayout = New FlowLayoutPanel()
                tabFlowLayout.Dock = DockStyle.Fill
                tabFlowLayout.AutoScroll = True

                For Each product As Products In group
                    Dim productLabel As New Label()
                    productLabel.Text = product.ProductName
                    productLabel.Width = 151
                    productLabel.Height = 100
                    productLabel.Margin = New Padding(10)
                    productLabel.BackColor = Color.Black
                    productLabel.TextAlign = ContentAlignment.MiddleCenter
                    productLabel.Font = New Font("Arial", 16, FontStyle.Bold)
                    productLabel.ForeColor = Color.White
                    productLabel.Tag = product.IDProduct
                    AddHandler productLabel.Click, AddressOf ProductLabel_Click

                    ' Añadir el Label al FlowLayoutPanel dentro del TabPage
                    tabFlowLayout.Controls.Add(productLabel)
                Next

                tabPage.Controls.Add(tabFlowLayout)
                ' Runs once per category while the tabs are built, so the quantity panel is left
                ' showing the last category until Load switches tabs.
                LoadDynamicControlsQuantities(category_id)
                TabControl1.TabPages.Add(tabPage)
            Else

                Dim flowLayout = tabPage.Controls.OfType(Of FlowLayoutPanel)().FirstOrDefault()

                If flowLayout IsNot Nothing Then
                    For Each product As Products In group
                        Dim productLabel As New Label()
                        productLabel.Text = product.ProductName
                        productLabel.Width = 151
                        productLabel.Height = 100
                        productLabel.Margin = New Padding(10)
                        productLabel.BackColor = Color.Black
                        productLabel.BorderStyle = BorderStyle.Fixed3D
                        productLabel.TextAlign = ContentAlignment.MiddleCenter
                        productLabel.Font = New Font("Arial", 14, FontStyle.Bold)
                        productLabel.ForeColor = Color.White
                        productLabel.Tag = product.IDProduct
                        AddHandler productLabel.Click, AddressOf ProductLabel_Click

                        ' Añadir el Label al FlowLayoutPanel existente dentro del TabPage
                        flowLayout.Controls.Add(productLabel)
                    Next
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Marks every label whose Tag equals the clicked product id in Lime and all others in Black,
    ''' across all tabs. It then resolves the product. If a quantity is pending, it appends a grid
    ''' row (product id, quantity, name, category id) and clears that quantity. It finally refreshes
    ''' the status text and the quantity buttons for that category.
    ''' </summary>
    Private Sub ProductLabel_Click(sender As Object, e As EventArgs)
        ' Obtener el Label seleccionado
        Dim selectedLabel As Label = DirectCast(sender, Label)
        Dim selectedProductId As Integer = selectedLabel.Tag

        ' Cambiar el color de fondo del Label seleccionado y restablecer el de los demás
        For Each tab As TabPage In TabControl1.TabPages
            For Each control As Control In tab.Controls
                If TypeOf control Is FlowLayoutPanel Then
                    Dim flowLayout As FlowLayoutPanel = DirectCast(control, FlowLayoutPanel)
                    For Each labelControl As Control In flowLayout.Controls
                        If TypeOf labelControl Is Label Then
                            Dim label As Label = DirectCast(labelControl, Label)
                            If label.Tag.Equals(selectedLabel.Tag) Then
                                label.BackColor = Color.Lime ' Color de fondo seleccionado
                            Else
                                label.BackColor = Color.Black ' Color de fondo por defecto
                            End If
                        End If
                    Next
                End If
            Next
        Next

        ' Buscar el producto seleccionado
        Dim SelectedProduct = ArregloProductos.FirstOrDefault(Function(p) p.IDProduct = selectedProductId)

        ' Products is a structure, so FirstOrDefault returns a zeroed value when nothing matches,
        ' and an id of 0 means not found.
        If SelectedProduct.IDProduct <> 0 Then
            Selection = SelectedProduct.IDProduct
            ' The string categories_id is compared with the integer CategoryId through VB's
            ' implicit conversion.
            Dim Combo_confg = ArrayCombosConfig.FirstOrDefault(Function(p) p.categories_id = SelectedProduct.CategoryId)

            ' Clicking a product without first choosing a quantity only highlights it; no row is
            ' added.
            If QuantitySelected <> 0 Then
                DataGridView1.Rows.Add(SelectedProduct.IDProduct, QuantitySelected, SelectedProduct.ProductName, Combo_confg.categories_id)
                QuantitySelected = 0
            End If


            showCategoriesStatus()


            LoadDynamicControlsQuantities(Combo_confg.categories_id)
        Else
            MessageBox.Show("Product not found.")
        End If
    End Sub

    ''' <summary>
    ''' Closes with OK only when every category has reached its exact max_products; otherwise it
    ''' shows a message and the dialog stays open.
    ''' </summary>
    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click

        If ValidateComboCmpleted() Then
            DialogResult = DialogResult.OK
            Close()
        Else
            Codigos.ShowMensaje("You Must Complete the Combo")
        End If
    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Sums the quantity column (cell 1) of the grid rows whose category cell (cell 3) equals
    ''' category_id. The placeholder new row and non-numeric quantities are skipped. For example,
    ''' rows (qty 5, cat 3), (qty 5, cat 3) and (qty 2, cat 4) give 10 for category 3.
    ''' </summary>
    Private Function GetTotalQuantity(category_id As Integer) As Integer
        Dim total As Integer = 0

        ' Recorre las filas del DataGridView
        For Each row As DataGridViewRow In DataGridView1.Rows

            If Not row.IsNewRow Then
                If row.Cells(3).Value = category_id Then
                    ' Intenta convertir el valor de la celda a un Integer y sumarlo
                    Dim qty As Integer
                    If Integer.TryParse(row.Cells(1).Value?.ToString(), qty) Then
                        total += qty
                    End If
                End If
            End If
        Next

        Return total
    End Function

    ''' <summary>
    ''' Writes one "name total of max" entry per rule, for example "Drinks 5 of 10   ", so the user
    ''' sees how far each category is from complete.
    ''' </summary>
    Private Sub showCategoriesStatus()
        CATESLABEL.Text = ""
        For Each categoty As Combos_Config In ArrayCombosConfig

            CATESLABEL.Text += categoty.CategoryName & " " & GetTotalQuantity(categoty.categories_id) & " of " & categoty.max_products & "   "
        Next
    End Sub

    ''' <summary>
    ''' Requires an exact match, so going over the maximum also fails. With no rules loaded, the
    ''' loop is skipped and the result is True.
    ''' </summary>
    Private Function ValidateComboCmpleted() As Boolean
        ' Recorre las categorías del combo
        For Each combo As Combos_Config In ArrayCombosConfig

            If GetTotalQuantity(combo.categories_id) <> combo.max_products Then
                Return False
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Fills FlowLayoutPanel2 with one button per allowed quantity, from the minimum up to the
    ''' amount still free in the category. If no rule matches category_id, the three fields keep
    ''' whatever the previous call left.
    ''' </summary>
    Private Sub LoadDynamicControlsQuantities(category_id As Integer)

        FlowLayoutPanel2.Controls.Clear()
        For Each combo As Combos_Config In ArrayCombosConfig

            If combo.categories_id = category_id Then
                ComboProductsMin = combo.min_products
                Max_products = combo.max_products
                ComboProductsStep = combo.step_products
            End If
        Next

        ' Worked example: with min 0, max 10, step 5 and 5 already in the grid, Max_products
        ' becomes 5. The loop then visits 0 and 5; 0 is skipped, so one button, "5", is created.
        Max_products = Max_products - GetTotalQuantity(category_id)
        Dim pos As Integer = 0

        ' A step of 0 is treated as 1 so the loop still advances.
        For i As Integer = ComboProductsMin To Max_products Step If(ComboProductsStep = 0, 1, ComboProductsStep)
            If i <> 0 Then
                Dim btn As New Button()
                btn.Width = 90
                btn.Height = 75
                btn.Text = i.ToString()
                btn.Tag = i
                btn.Margin = New Padding(5)
                btn.ForeColor = Color.White
                btn.BackColor = Color.Orange
                btn.Font = New Font("Arial", 14, FontStyle.Bold)
                AddHandler btn.Click, AddressOf QuantityButton_Click
                FlowLayoutPanel2.Controls.Add(btn)
                ' When the remaining amount equals the minimum (for example min 2, max 2, nothing
                ' chosen yet), the only valid quantity is preselected by clicking it.
                If Max_products = ComboProductsMin Then
                    btn.PerformClick()

                End If
                pos += 1
            End If
        Next

        ' With no buttons, the category is full, so the dialog moves to the next tab. Its
        ' SelectedIndexChanged then rebuilds the panel for that category.
        If pos = 0 Then
            If TabControl1.SelectedIndex < TabControl1.TabPages.Count - 1 Then
                TabControl1.SelectedIndex += 1
            End If
        End If

    End Sub
    ''' <summary>
    ''' Marks the clicked quantity button in Lime and resets the others to Orange. The button's Tag
    ''' holds its quantity, which is stored for the next product click.
    ''' </summary>
    Private Sub QuantityButton_Click(sender As Object, e As EventArgs)

        ' Obtener el botón seleccionado
        Dim selectedButton As Button = DirectCast(sender, Button)
        Dim selectedQuantity As Integer = selectedButton.Tag

        ' Cambiar el color de fondo del botón seleccionado y restablecer el de los demás
        For Each control As Control In FlowLayoutPanel2.Controls
            If TypeOf control Is Button Then
                Dim label As Button = DirectCast(control, Button)
                If label.Tag.Equals(CType(selectedButton.Tag, Integer)) Then
                    label.BackColor = Color.Lime ' Color de fondo seleccionado
                Else
                    label.BackColor = Color.Orange ' Color de fondo por defecto
                End If
            End If
        Next

        ' Almacenar la cantidad seleccionada
        QuantitySelected = selectedQuantity

    End Sub

    'Cambio del tab en el menu de categorias 
    Private Sub TabControl1_TabIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged

        ' Obtener el TabPage actualmente seleccionado
        Dim selectedTab As TabPage = TabControl1.SelectedTab
        ' Clearing the pending quantity stops a quantity chosen on one tab from being applied to a
        ' product on another tab.
        QuantitySelected = 0
        If selectedTab IsNot Nothing Then
            ' Acceder al Tag del TabPage para obtener la categoría
            LoadDynamicControlsQuantities(selectedTab.Tag)
        End If

    End Sub

    Private Sub Panel1_Click(sender As Object, e As EventArgs) Handles Panel1.Click

    End Sub
End Class
