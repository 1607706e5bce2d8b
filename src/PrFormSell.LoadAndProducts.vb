' Prepares the sale screen when the form loads and builds, for each category, a square grid of
' product tiles whose clicks add lines to the order grid. FormLoad resets the shared transaction
' flags, reads settings and calls CargarImagenes. CargarImagenes fills ArregloProductos and names
' each tile after its slot index. InsertarProductoGrid reads that name back and passes it to
' insertar. insertar applies the availability window and the combo, size and variable-price
' dialogs, then merges equal lines or appends a row, calling itself for a combo's main product or
' a chosen child. InsertarFromHoldOn restores held lines in the same column layout, and both
' adders set Principal.Transsaction_Open.
Imports System.ComponentModel
Imports System.Data.SqlTypes
Imports System.Deployment.Application
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports DevComponents.DotNetBar.Controls
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json.Linq
Partial Public Class PrFormSell
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps the form hidden while it resets shared flags, wires the idle-lock reset, reads
    ''' surcharge settings and builds the product tiles; it is shown again only after the modal
    ''' progress dialog has closed.
    ''' </summary>
    Private Sub FormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Hide()
        ' Clears the open-transaction flag and the purchase being modified so the sale starts
        ' empty; insertar and InsertarFromHoldOn set Transsaction_Open back to True once a line is
        ' added.
        Principal.Transsaction_Open = False
        Principal.Purchase_ref_modifying = 0
        Principal.Purchase_ref_modifying_PAYMENT_TYPE = False
        MSG_transsac.Text = ""
        ShowStatusRevenue()
        Load_Parameters()
        ShowTrainingMode()
        ShowCurrentTransacionLabel()
        PestanaCuenta = 1
        Informacion.Text = GetMessageToday()
        ResetBlockScreen()
        ULTIMOVUELTO.Text = ""
        DataGridOrders.Visible = True
        ' Only the direct children of these three panels and of the form get the handler, so a
        ' click on a control nested deeper is not caught by these loops.
        For Each Control As Control In PanelEx1.Controls
            AddHandler Control.MouseClick, Sub(s, g) ResetBlockScreen()
        Next
        For Each Control As Control In Me.Controls
            AddHandler Control.MouseClick, Sub(s, g) ResetBlockScreen()
        Next
        For Each Control As Control In ExpandablePanel1.Controls
            AddHandler Control.MouseClick, Sub(s, g) ResetBlockScreen()
        Next
        For Each Control As Control In Panel1.Controls
            AddHandler Control.MouseClick, Sub(s, g) ResetBlockScreen()
        Next

        Traducir()
        ExpandablePanel1.Expanded = False
        Label6.Text = ""

        ' The surcharge switch, amount and minimum are all read with argument 1 and kept in form
        ' fields.
        ActivaExtraDebito = DatabaseSql.ObtenerAplicaSourcharge(1)
        MontoExtraDebito = DatabaseSql.ObtenerGetSourchargeBranchValue(1)
        MontoMinimoDebitoExtra = DatabaseSql.ObtenerGetSourchargeBranchValueMIN(1)

        ' When a hold-on reference is set, it is printed at the top of the receipt box after the
        ' localized label; Nothing compares equal to "" here, so it is skipped like an empty
        ' value.
        If Not Principal.ACTUALHOLDON = "" Then
            FormatAndDisplayReceipt("##BMLO##" + GetLabel("holdon", Nothing) + " :" + Principal.ACTUALHOLDON, RichTextBox1, False)
        End If
        BACTH_LABEL.Text = PID

        LabelREbate.Text = "0.00"
        ULTIMOVUELTO.BorderStyle = BorderStyle.None

        ListarCategorias()

        LABELIDCASHIER.Text = IdCashier
        Hora.Text = Format(Now, "Short Date") + ", " + Format(Now, "Short Time")
        CantidadProductos = DatabaseSql.ObtenerCantidadProductos()
        '//////////CARGA LAS IMAGENES ,PRODUCTS///////////////
        Dim ORDER_NUMBER As Integer = DatabaseSql.GetUltimoNumeroOrder + 1
        ' The shown number is the last stored order number plus one, so a last number of 41 shows
        ' 42.
        LabelOrderNumber.Text = ORDER_NUMBER
        ' CargarImagenes reads ArregloCategorias and ControladorCategorias, so it runs after
        ' ListarCategorias above.
        CargarImagenes()
        '/////////////////////////////////////////////////
        Progreso = New DiaProgreso

        ' ShowDialog is modal, so the remaining load steps wait until the progress dialog is
        ' closed; it is disposed further down.
        Progreso.ShowDialog()
        LUSUARIO.Text = Principal.CurrentUser.first_name + " " + GetLabel("acting_as", Nothing) + " " + Principal.CurrentRevenueUser.UserName

        ' ORDER_NUMBER is 0 only when the stored last number is -1, which is the only case that
        ' disables Button7.
        If (ORDER_NUMBER = 0) Then
            Button7.Enabled = False
        Else
            Button7.Enabled = True
        End If
        ' The hold-on button is enabled only when this cashier has at least one held sale.
        If (PersonasHoldOnAmount(IdCashier) > 0) Then
            ButtonHoldOn.Enabled = True
        Else
            ButtonHoldOn.Enabled = False
        End If

        Progreso.Dispose()
        Mostrar_Todo()
        MyBase.Show()
        ' ClearAllPools empties every pooled MySQL connection, so later queries open fresh
        ' connections.
        MySqlConnection.ClearAllPools()
        If IsConnectedToInternet() Then
            ShowMessageLabelText(GetLabel("internet_conected", Nothing), "Info")
        Else
            ShowMessageLabelText(GetLabel("no_internet_connection", Nothing), "Critical")
        End If
        ' Set to False again after all the calls above, so the form always starts with this flag
        ' cleared.
        Principal.Purchase_ref_modifying_PAYMENT_TYPE = False

    End Sub
    ''' <summary>
    ''' The color is chosen from alertType compared in lower case, so "Critical" and "critical" both
    ''' give red, and an unknown type gives black. alertType must not be Nothing, since ToLower is
    ''' called on it.
    ''' </summary>
    Public Sub ShowMessageLabelText(msg As String, alertType As String)
        MessageLabel.Text = msg
        Select Case alertType.ToLower()
            Case "info"
                MessageLabel.ForeColor = Color.Lime
            Case "warning"
                MessageLabel.ForeColor = Color.Orange
            Case "critical"
                MessageLabel.ForeColor = Color.Red
            Case "success"
                MessageLabel.ForeColor = Color.Blue
            Case Else
                MessageLabel.ForeColor = Color.Black
        End Select


    End Sub
    Private Sub Load_Parameters()

        Timer_BlockScreen.Enabled = Principal.AutoBlockScreen
        ' The setting is in minutes and is turned into milliseconds, so 5 gives 300000.
        ' Timer.Interval throws for values below 1, so a setting of 0 fails here even when the
        ' timer is disabled.
        Timer_BlockScreen.Interval = Principal.AutoBlockScreenInterval * 60000
    End Sub
    ''' <summary>
    ''' Rebuilds the category tabs and creates hidden picture, name and price controls for every
    ''' cell of every category grid. The grid size is derived from the tab height and the row count.
    ''' </summary>
    Private Sub CargarImagenes()
        ' Tabs are cleared first, so the loop only adds back the tabs of the categories marked
        ' Show.
        TabControl1.TabPages.Clear()
        Dim columna As Integer
        Dim x As Integer
        Dim j As Integer
        Dim W As Integer
        Dim Altura As Integer
        Dim Area As Integer
        For q = 0 To ControladorCategorias - 1
            If ArregloCategorias(q).Show Then
                If Not TabControl1.TabPages.Contains(ArregloCategorias(q).Tab) Then
                    TabControl1.TabPages.Add(ArregloCategorias(q).Tab)
                End If
                ' Area is the square of the tab height, taken from the last shown category; only
                ' its root per row is used below.
                Area = ArregloCategorias(q).Tab.Size.Height * ArregloCategorias(q).Tab.Size.Height
            Else
                If TabControl1.TabPages.Contains(ArregloCategorias(q).Tab) Then
                    TabControl1.TabPages.Remove(ArregloCategorias(q).Tab)
                End If

            End If
        Next
        ' Sets the tab control width to its height minus the tab header height, so the page area
        ' is roughly square. The expandable panel and TabControl3 follow that width.
        TabControl1.Size = New Size(TabControl1.Height - TabControl1.ItemSize.Height, TabControl1.Height)
        ExpandablePanel1.Size = New Size(TabControl1.Width, 40)
        TabControl3.Width = TabControl1.Width - 20

        ' NumeroFilas serves as both the row count and the column count, so each category gets an
        ' N×N grid.
        NumeroFilas = MatrixTamano(obtenetIndicesCategorias())
        x = (x / NumeroFilas)

        ' W is the cell side, sqrt(h²/N²) = h/N. With a tab height of 600 and N = 4, Area is
        ' 360000 and W is 150.
        W = Math.Sqrt((Area) / (NumeroFilas * NumeroFilas))
        Altura = x + W

        columna = NumeroFilas
        x = 0
        j = 0
        NombreImagen = 0
        NombreImagen2 = 0
        ' Slots 0 to 1000 are replaced with fresh structures before the tiles are rebuilt, so no
        ' earlier product data stays in them.
        For Copia = 0 To 1000
            ArregloProductos(Copia) = New Principal.StructureProducts
        Next
        ' Every category gets a grid, shown or not, and the slot counter keeps running across
        ' categories. With 3 categories and N = 4, slots 0 to 47 are used, and category 1 takes 16
        ' to 31.
        For y = 0 To ControladorCategorias - 1
            For j = 0 To NumeroFilas - 1
                For x = 0 To columna - 1
                    ' The picture sits at the cell corner (x·W, j·W) with side W−45. With W = 150,
                    ' cell x=1, j=2 gives a 105-pixel picture at (150, 300).
                    ArregloProductos(NombreImagen).Imagen = New PictureBox
                    ArregloProductos(NombreImagen).Imagen.Location = New Point(x * W, j * W)
                    ' Name holds the slot index as text. InsertarProductoGrid converts it back to
                    ' the index, so Name and NombreImagen must stay equal.
                    ArregloProductos(NombreImagen).Imagen.Name = NombreImagen2
                    ArregloProductos(NombreImagen).Imagen.Size = New Point(W - 45, W - 45)
                    ArregloProductos(NombreImagen).Imagen.Visible = False
                    ArregloProductos(NombreImagen).Imagen.BackColor = Color.FromArgb(64, 64, 64)
                    ArregloProductos(NombreImagen).Imagen.BorderStyle = BorderStyle.None
                    ArregloProductos(NombreImagen).Imagen.Cursor = Cursors.PanWest
                    ArregloProductos(NombreImagen).Imagen.SizeMode = PictureBoxSizeMode.StretchImage

                    ArregloProductos(NombreImagen).Label = New TextBox
                    ArregloProductos(NombreImagen).Label.Name = NombreImagen2
                    ArregloProductos(NombreImagen).Label.Font = New Font(TabControl1.Font.FontFamily, 12, FontStyle.Regular)
                    ArregloProductos(NombreImagen).Label.Text = ""
                    ArregloProductos(NombreImagen).Label.Size = New Size(W, 1)
                    ArregloProductos(NombreImagen).Label.BackColor = Color.White
                    ArregloProductos(NombreImagen).Label.ForeColor = Color.Black
                    ArregloProductos(NombreImagen).Label.TextAlign = HorizontalAlignment.Center
                    ArregloProductos(NombreImagen).Label.Visible = False
                    ArregloProductos(NombreImagen).Label.BorderStyle = BorderStyle.None
                    ' The name box sits 22 pixels left of the cell, at j·W+W−43. For the cell
                    ' above that is (128, 407), just under the picture's bottom edge at 405.
                    ArregloProductos(NombreImagen).Label.Location = New Point(x * W - 22, j * W + W - 43)
                    ArregloProductos(NombreImagen).Label.ReadOnly = True


                    ArregloProductos(NombreImagen).PriceLabel = New TextBox
                    ArregloProductos(NombreImagen).PriceLabel.Name = NombreImagen2
                    ArregloProductos(NombreImagen).PriceLabel.Font = New Font(TabControl1.Font.FontFamily, 18, TabControl1.Font.Style)
                    ArregloProductos(NombreImagen).PriceLabel.Text = ""
                    ArregloProductos(NombreImagen).PriceLabel.Size = New Size(W, 1)
                    ArregloProductos(NombreImagen).PriceLabel.BackColor = Color.White
                    ArregloProductos(NombreImagen).PriceLabel.ForeColor = Color.Black
                    ArregloProductos(NombreImagen).PriceLabel.TextAlign = HorizontalAlignment.Center
                    ArregloProductos(NombreImagen).PriceLabel.Visible = False
                    ArregloProductos(NombreImagen).PriceLabel.BorderStyle = BorderStyle.None
                    ' The price box is 18 pixels below the name box, at (128, 425) in the same
                    ' example.
                    ArregloProductos(NombreImagen).PriceLabel.Location = New Point(x * W - 22, j * W + W - 25)
                    ArregloProductos(NombreImagen).PriceLabel.ReadOnly = True

                    ArregloCategorias(y).Tab.Controls.Add(ArregloProductos(NombreImagen).Label)
                    ArregloCategorias(y).Tab.Controls.Add(ArregloProductos(NombreImagen).PriceLabel)
                    ArregloCategorias(y).Tab.Controls.Add(ArregloProductos(NombreImagen).Imagen)

                    ' Clicking the picture or the name box adds the product, but the price box has
                    ' no handler. Each of these clicks also resets the block-screen timer.
                    AddHandler ArregloProductos(NombreImagen).Label.Click, AddressOf InsertarProductoGrid
                    AddHandler ArregloProductos(NombreImagen).Imagen.Click, AddressOf InsertarProductoGrid
                    AddHandler ArregloProductos(NombreImagen).Imagen.DoubleClick, AddressOf InsertarProductoGrid
                    AddHandler ArregloProductos(NombreImagen).Label.Click, Sub(s, g) ResetBlockScreen()
                    AddHandler ArregloProductos(NombreImagen).Imagen.Click, Sub(s, g) ResetBlockScreen()
                    AddHandler ArregloProductos(NombreImagen).Imagen.DoubleClick, Sub(s, g) ResetBlockScreen()

                    NombreImagen += 1
                    NombreImagen2 += 1
                Next

            Next
        Next
        ' Once all tiles exist, the order grid is cleared and ListarProductosHijos runs.
        LimpiarGrid(DataGridView1)
        ListarProductosHijos()

    End Sub
    ''' <summary>
    ''' The sender's Name holds the slot index set in CargarImagenes. It is read late-bound and
    ''' converted to Integer, then the line is added, totals are recomputed and the panel collapses.
    ''' </summary>
    Private Sub InsertarProductoGrid(sender As Object, e As EventArgs)
        Dim numero As Integer = sender.name
        insertar(numero, DataGridView1)
        RefrescarCalulos(DataGridView1)
        Me.ShowCurrentCombo()
        ExpandablePanel1.Expanded = False
    End Sub
    ''' <summary>
    ''' Puts back one held line with its stored quantity and price, skipping the time window, combo
    ''' dialog and merge checks of insertar. The journal id used is the current NORRELIX_JournalID
    ''' and is not recomputed here.
    ''' </summary>
    Private Sub InsertarFromHoldOn(IDPRODUCT As Integer, Qty As Integer, precio As Double, DataGridView1 As DataGridView, combo_details As String)
        ' Clears the global discount values before the row is added.
        PorcentajeDescuento = 0
        Descuentazo = 0
        Dim CELL As Integer = 0
        Dim NoEncontrado As Integer
        Dim EX As Boolean = False

        NoEncontrado = BuscarIndice(IDPRODUCT)
        ' EX stays False, so a row is added only when the found slot has a non-zero IDProduct.
        If Not EX And Not ArregloProductos(NoEncontrado).IDProduct = 0 Then
            FilaVacia(DataGridView1)
            ' Columns used: 0 product id, 1 name, 2 quantity, 5 and 6 price, 7 tax indicator, 8
            ' combo id, 9 journal id. insertar writes the same layout.
            DataGridView1.Rows(DataGridView1.Rows.Count() - 1).Cells(0).Value = ArregloProductos(NoEncontrado).IDProduct

            DataGridView1.Rows(DataGridView1.Rows.Count() - 1).Cells(1).Value = ArregloProductos(NoEncontrado).ProductName
            DataGridView1.Rows(DataGridView1.Rows.Count() - 1).Cells(2).Value = Qty

            DataGridView1.Rows(DataGridView1.Rows.Count() - 1).Cells(5).Value = precio
            DataGridView1.Rows(DataGridView1.Rows.Count() - 1).Selected = True

            DataGridView1.Rows(DataGridView1.Rows.Count() - 1).Cells(6).Value = precio
            DataGridView1.Rows(DataGridView1.Rows.Count() - 1).Cells(7).Value = ArregloProductos(NoEncontrado).Taxindicator
            Dim idcombo As Integer = 0
            Try
                ' combo_details is a JSON list, and the combo id comes from its first entry. A
                ' parse error is logged and leaves 0, and Nothing or an empty list also leaves 0.
                Dim combo_data As List(Of COmboAux) =
    Newtonsoft.Json.JsonConvert.DeserializeObject(Of List(Of COmboAux))(combo_details)
                If combo_data IsNot Nothing AndAlso combo_data.Count > 0 Then
                    idcombo = combo_data(0).combo_id
                End If
            Catch exc As Exception
                LOG_RECORD_NORRELIX("JSON Parse Error: " & exc.Message, "", "")
            End Try
            DataGridView1.Rows(DataGridView1.Rows.Count() - 1).Cells(8).Value = idcombo
            DataGridView1.Rows(DataGridView1.Rows.Count() - 1).Cells(9).Value = NORRELIX_JournalID
            DataGridView1.Rows(DataGridView1.Rows.Count() - 1).Selected = True

            ' The same JSON is then handed to CargarComboFromJson.
            CargarComboFromJson(combo_details)


            Principal.Transsaction_Open = True

        End If
        DataGridView1.Focus()
    End Sub
    ''' <summary>
    ''' Adds product slot IDX_PROD to the grid, or raises the quantity of a matching line. Column 8
    ''' gets Pcomboid when iscombo is False, and CheckCombo False skips the combo dialog.
    ''' </summary>
    Private Sub insertar(IDX_PROD As Integer, ByRef DataGridView1 As DataGridView, Optional CheckCombo As Boolean = True, Optional iscombo As Boolean = False, Optional Pcomboid As Integer = 0)
        ' And binds tighter than Or, so a line may be added if NORRELIX_ALLOW_INSERT is set, or if the
        ' product is in the credit-note list and NORRELIX_ALLOW_UPADATE is set. Or and And do not
        ' short-circuit, so the list is read even when inserting is allowed, and it must not be
        ' Nothing.
        If NORRELIX_ALLOW_INSERT = True Or (NORRELIX_PRODUCTS_ALLOWED_CREDIT_NOTE_LIST.Any AndAlso NORRELIX_PRODUCTS_ALLOWED_CREDIT_NOTE_LIST.Contains(ArregloProductos(IDX_PROD).IDProduct)) And NORRELIX_ALLOW_UPADATE = True Then


            Dim PRECIO As Double
            Dim CELL As Integer = 0
            Dim EX As Boolean = True
            Dim Extra As Boolean = False
            Dim signo As Integer
            ' Every line takes the journal id of row 0, and an empty grid starts at 1.
            If DataGridView1.Rows.Count = 0 Then
                NORRELIX_JournalID = 1
            Else
                NORRELIX_JournalID = DataGridView1.Rows(0).Cells(9).Value
            End If
            PorcentajeDescuento = 0
            Descuentazo = 0
            ' The server hour is read once and used for the availability window below.
            Dim horaServidor As Double = DatabaseSql.GetHoraServer
            ' Any sign other than "+", including an empty value, makes the price negative.
            If ArregloProductos(IDX_PROD).VariableCostSign = "+" Then
                signo = 1
            Else
                signo = -1
            End If

            ' The product is available when the hour is within Starthour to FinishHour with both
            ' ends included, or when both bounds are 0. With bounds 11 and 15, hour 15 passes and
            ' hour 16 shows the not-available message.
            If ((ArregloProductos(IDX_PROD).Starthour <= horaServidor) And (horaServidor <= ArregloProductos(IDX_PROD).FinishHour)) Or
                ((ArregloProductos(IDX_PROD).Starthour = 0) And (0 = ArregloProductos(IDX_PROD).FinishHour)) Then
                ' An add-on item is attached to the current row as a combo entry and adds no row
                ' of its own; the row count check ensures a row exists.
                If ArregloProductos(IDX_PROD).Extra_For_Items And DataGridView1.Rows.Count > 0 Then

                    Dim Pcombo_ID As Integer = GetNewComboID()
                    ' Reuses the combo id already on the current row, so several add-ons on one
                    ' line share it; otherwise the new id is used.
                    If DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(8).Value <> 0 Then
                        Pcombo_ID = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(8).Value
                    End If
                    Dim Combo_Product As New StrutureCombos

                    Combo_Product.Combo_id = Pcombo_ID
                    Combo_Product.Product_id = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(0).Value
                    Combo_Product.Combo_Product_id = ArregloProductos(IDX_PROD).IDProduct
                    Combo_Product.Combo_Product_Qty = 1
                    Combo_Product.Combo_Product_Name = ArregloProductos(IDX_PROD).ProductName

                    ' The add-on keeps its own price and tax reference, unlike parts picked in the
                    ' combo dialog, which get 0 and a blank tax reference.
                    Combo_Product.ComboProducts_Total = ArregloProductos(IDX_PROD).Price
                    Combo_Product.ComboProducts_tax_ref = ArregloProductos(IDX_PROD).Taxindicator

                    ArregloCombos.Add(Combo_Product)
                    DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(8).Value = Pcombo_ID
                    CreateJournalEntry(NORRELIX_JournalID, "Produit ajouté  ", ArregloProductos(IDX_PROD).ProductName + " " + ArregloProductos(IDX_PROD).Price.ToString)

                Else
                    ' The combo dialog opens only when the product has combo categories and
                    ' CheckCombo is True. The recursive call below passes False so the dialog is
                    ' not opened again.
                    If Not ArregloProductos(IDX_PROD).combo_categories = "" And CheckCombo Then
                        Dim Dialogo As DiaCombos = New DiaCombos
                        Dialogo.Product_id = ArregloProductos(IDX_PROD).IDProduct
                        Dialogo.ProductN = ArregloProductos(IDX_PROD).ProductName
                        Dialogo.combo_tags = ArregloProductos(IDX_PROD).combo_categories
                        Dialogo.Coneccion = Coneccion
                        If Dialogo.ShowDialog = Windows.Forms.DialogResult.OK Then
                            Dim Pcombo_ID As Integer = GetNewComboID()
                            For Each row As DataGridViewRow In Dialogo.DataGridView1.Rows
                                ' Skips the new-row placeholder and rows without a product id.
                                If row.IsNewRow OrElse row.Cells(0).Value Is Nothing Then
                                    Continue For
                                End If

                                Dim Combo_Product As New StrutureCombos


                                Combo_Product.Combo_id = Pcombo_ID
                                Combo_Product.Product_id = Dialogo.Product_id
                                Combo_Product.Combo_Product_id = Convert.ToInt32(row.Cells(0).Value)
                                Combo_Product.Combo_Product_Qty = Convert.ToInt32(row.Cells(1).Value)
                                Combo_Product.Combo_Product_Name = row.Cells(2).Value.ToString
                                Combo_Product.ComboProducts_tax_ref = "  "
                                Combo_Product.ComboProducts_Total = 0.0
                                ArregloCombos.Add(Combo_Product)
                            Next

                            ' Adds the main product itself. iscombo True skips merging and writes
                            ' GetLastComboID into column 8, tying the row to the parts just
                            ' stored.
                            insertar(BuscarIndice(ArregloProductos(IDX_PROD).IDProduct), DataGridView1, False, True)

                            ' Logged after the recursive call, which leaves the current cell on
                            ' the row it added.
                            CreateJournalEntry(NORRELIX_JournalID, "Produit ajouté  ", ArregloProductos(IDX_PROD).ProductName + vbCrLf + NORRELIX_GETLogTEXTTranssactionFromDatagrid(DataGridView1, Nothing, DataGridView1.CurrentRow, GRANSUBTOTAL.ToString))
                        End If
                        Dialogo.Dispose()

                    Else
                        ' Any IsFather value other than "No" opens the size dialog instead.
                        If ArregloProductos(IDX_PROD).IsFather = "No" Then
                            ''''Validar Precio
                            PRECIO = ArregloProductos(IDX_PROD).Price
                            'SEGUN TALLA  
                            If ArregloProductos(IDX_PROD).VariableCost = "Yes" Then
                                Dim P As DiaNumericoDecimal = New DiaNumericoDecimal
                                ' If the dialog is not confirmed with OK, no row is added. An empty
                                ' entry gives price 0 and EX False, so no row is added. Val reads
                                ' the leading number, so "3.50" gives 3.5, which becomes -3.5 when
                                ' the sign is negative.
                                If P.ShowDialog = Windows.Forms.DialogResult.OK Then
                                    If P.Resultado.Text <> Nothing Then
                                        PRECIO = Val(P.Resultado.Text.ToString)
                                    Else
                                        PRECIO = 0
                                        EX = False
                                    End If
                                Else
                                    EX = False
                                End If
                                P.Dispose()
                            End If
                            'Agregar &  Copiar precio nuevo
                            PRECIO = PRECIO * signo
                            ' The sign was applied just above, so a 4.00 price with sign "-"
                            ' becomes -4.00. A plain product with a confirmed price is merged into
                            ' rows with the same id and the same column-5 price through
                            ' AgregarCantidad, and no new row is made. The same product at another
                            ' entered price gets its own row.
                            If DataGridView1.Rows.Count > 0 And Not Extra And Not iscombo And EX Then
                                '' merge
                                For CELL = 0 To DataGridView1.Rows.Count - 1
                                    If DataGridView1.Rows(CELL).Cells(0).Value = ArregloProductos(IDX_PROD).IDProduct And PRECIO = DataGridView1.Rows(CELL).Cells(5).Value Then
                                        Extra = True
                                        DataGridView1.CurrentCell = DataGridView1(2, CELL)
                                        AgregarCantidad(DataGridView1, False)
                                    End If
                                Next
                            End If
                            'Registro Producto ya existe
                            If Not Extra And Not ArregloProductos(IDX_PROD).IDProduct = 0 Then
                                ' A new row needs no merge, a non-zero product id and a confirmed
                                ' price.
                                If EX = True Then
                                    FilaVacia(DataGridView1)

                                    DataGridView1.Rows(DataGridView1.Rows.Count() - 1).Cells(0).Value = ArregloProductos(IDX_PROD).IDProduct

                                    DataGridView1.Rows(DataGridView1.Rows.Count() - 1).Cells(1).Value = ArregloProductos(IDX_PROD).ProductName
                                    ' A new line starts at quantity 1.
                                    DataGridView1.Rows(DataGridView1.Rows.Count() - 1).Cells(2).Value = 1


                                    DataGridView1.Rows(DataGridView1.Rows.Count() - 1).Cells(5).Value = PRECIO

                                    DataGridView1.Rows(DataGridView1.Rows.Count() - 1).Cells(6).Value = PRECIO

                                    DataGridView1.Rows(DataGridView1.Rows.Count() - 1).Cells(7).Value = ArregloProductos(IDX_PROD).Taxindicator
                                    ' Column 8 gets the last combo id for a combo's main line,
                                    ' otherwise Pcomboid, which defaults to 0.
                                    If iscombo Then
                                        DataGridView1.Rows(DataGridView1.Rows.Count() - 1).Cells(8).Value = GetLastComboID()
                                    Else
                                        DataGridView1.Rows(DataGridView1.Rows.Count() - 1).Cells(8).Value = Pcomboid
                                    End If

                                    DataGridView1.Rows(DataGridView1.Rows.Count() - 1).Cells(9).Value = NORRELIX_JournalID
                                    DataGridView1.Rows(DataGridView1.Rows.Count() - 1).Selected = True
                                    ' Moves the current cell to the quantity of the new row, so
                                    ' the caller's journal entry and a later add-on both use this
                                    ' row.
                                    DataGridView1.CurrentCell = DataGridView1(2, DataGridView1.Rows.Count() - 1)
                                    CreateJournalEntry(NORRELIX_JournalID, "Produit ajouté  ", ArregloProductos(IDX_PROD).ProductName + vbCrLf + NORRELIX_GETLogTEXTTranssactionFromDatagrid(DataGridView1, Nothing, DataGridView1.Rows(DataGridView1.Rows.Count() - 1), GRANSUBTOTAL.ToString))
                                    ' The discount is reset after each added line.
                                    ResetDescuento(DataGridView1)

                                    Principal.Transsaction_Open = True
                                End If

                            End If
                            DataGridView1.Focus()
                        Else
                            ' For a father product, the size dialog returns the chosen child's id.
                            ' That child is looked up and inserted with the normal checks,
                            ' including its own combo dialog.
                            Dim DialogoHijos As DiaTamano = New DiaTamano
                            DialogoHijos.FATHER = ArregloProductos(IDX_PROD).IDProduct
                            DialogoHijos.Coneccion = Coneccion
                            DialogoHijos.ProductN = ArregloProductos(IDX_PROD).ProductName
                            If DialogoHijos.ShowDialog = Windows.Forms.DialogResult.OK Then
                                insertar(BuscarIndice(DialogoHijos.Selection), DataGridView1)

                            End If
                            DialogoHijos.Dispose()

                        End If
                    End If

                End If
            Else
                ' Outside the window nothing is added.
                ShowMensaje(GetLabel("msg_Product_not_available", Nothing))
            End If


            ' The transaction label is refreshed whenever insertion was permitted, even when no
            ' row was added.
            ShowCurrentTransacionLabel()


        End If
    End Sub

End Class
