' Loads the sale screen's product catalogue while this dialog shows progress. On Load it sets the
' localized caption, pumps messages briefly, reads every available top-level product from MySQL
' into slots of Principal.FormaVender.ArregloProductos, then loads contacts. All state it writes
' lives on Principal.FormaVender: per-category slot counters, the product slots,
' ControladorProductos, and the credit-note id string and list. Categories must already be in
' ArregloCategorias, because each product row is placed through its category's counter. The
' credit-note string is built row by row and only split into a list after the loop completes.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.IO

Public Class DiaProgreso


    ''' <summary>
    ''' Builds a 250x250 gray bitmap with black "No Image" text drawn at (50,100). The Graphics
    ''' object is disposed, but the bitmap is returned, so the caller owns it.
    ''' </summary>
    Private Function GetDummyImage() As Image
        Dim bmp As New Bitmap(250, 250)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.Gray) ' Set background color
            g.DrawString("No Image", New Font("Arial", 16), Brushes.Black, New PointF(50, 100)) ' Draw text
        End Using
        Return bmp
    End Function
    Private Sub ListarProductsAllowInsertWhileCreditNote()
        Try
            ' Split on "," keeps empty pieces, so the trailing comma appended per id yields a
            ' final empty entry; "12,40," becomes "12", "40", "". If Split throws, the empty list
            ' assigned here remains.
            Principal.FormaVender.NORRELIX_PRODUCTS_ALLOWED_CREDIT_NOTE_LIST = New List(Of String)
            Principal.FormaVender.NORRELIX_PRODUCTS_ALLOWED_CREDIT_NOTE_LIST = Principal.FormaVender.NORRELIX_PRODUCTS_ALLOWED_CREDIT_NOTE.Split(",").ToList
        Catch ex As Exception
            MessageBox.Show("Error:   " & ex.Message)
            LOG_RECORD_NORRELIX("Error:   " & ex.Message, Me.GetType().FullName.ToString(), System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub
    Private Sub ListarProductos()
        Dim idproductLog As String
        ' Only rows whose products_id attribute is empty and whose available attribute is 'Yes'
        ' are read, ordered by idcate then ordered. The loop reads columns by position: 8 and 9
        ' are literal zeros it never reads, 13 is the comma-joined combo category ids ('' when
        ' none), and 14 turns an empty compare_at_price into 0.
        Dim Query As String = "
                                SELECT     
                                    JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.photo')) ,
                                    id,
                                    JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.name')) ,
                                    JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.price')) ,
                                    JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.categories_id')) ,
                                    JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.isfather')) ,
                                    JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.short_desc')) ,
                                    JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.qc_no_taxable_from')) ,
                                    0,
                                    0,
                                    JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.fed_no_taxable_from')) ,
                                    JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.variable_cost')) ,                                      
                                    JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.variable_cost_sign')),
                                    ifnull((
                                           SELECT GROUP_CONCAT( JSON_UNQUOTE(JSON_EXTRACT(pcc.attributes, '$.categories_id'))  SEPARATOR ',')
                                             FROM norrelix_products_combos pcc
                                            WHERE JSON_UNQUOTE(JSON_EXTRACT(pcc.attributes, '$.products_id')) = p.id
                                            ),'') AS combo_categories,
                                   CASE 
                                        WHEN JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.compare_at_price')) = '' THEN 0
                                        ELSE JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.compare_at_price'))
                                   END AS compare_at_price,
                                   JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.refundable')),
                                   JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.credit_note_allowed')),
                                   JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.extra_for_items')),
                                   JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.sku'))
                                FROM norrelix_products p
                                WHERE 
	                                JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.products_id')) =''
                                AND JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.available')) ='Yes'
                                ORDER BY JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.idcate')) asc ,
                                         JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.ordered'))
"
        Dim idcate As Integer
        Dim controladorcategorias As Integer
        Dim controlador As Integer
        Dim Imagei As Bitmap
        Dim ImageName As String
        Dim RutaImagene As String
        Dim Consulta As New MySqlConnection
        ' Resetting here matters because the loop appends to the credit-note string.
        ' ControladorProductos starts at -1 so the first row makes it 0.
        Principal.FormaVender.NORRELIX_PRODUCTS_ALLOWED_CREDIT_NOTE = ""
        Principal.FormaVender.ControladorProductos = -1
        Dim incrementer As Double
        Consulta.ConnectionString = Principal.FormaVender.Coneccion
        Dim ProductosCmd As New MySqlCommand(Query, Consulta)
        Dim listarProductos As MySqlDataReader

        ' The adapter runs the same query on its own to count rows for switcher. The progress
        ' maximum comes from a separate count query instead.
        Dim Data As New MySqlDataAdapter(ProductosCmd)
        Dim ds As New DataSet()
        Data.Fill(ds, "norrelix_products")
        incrementer = 0
        Progreso.Maximum = DatabaseSql.ObtenerCantidadProductos()
        ' Step is 0 because the bar is advanced by assigning Value directly once per row.
        Progreso.Step = incrementer

        Dim countP = 0

        Try
            Consulta.Open()
            listarProductos = ProductosCmd.ExecuteReader()
            controlador = 0
            Dim switcher As Integer = ds.Tables("norrelix_products").Rows.Count
            While listarProductos.Read()
                switcher = switcher - 1
                ImageName = listarProductos.GetString(0)
                RutaImagene = Principal.PhotoFilePathNorreLix & ImageName
                ' A failed download falls back to the dummy resource. If that also fails, Imagei
                ' keeps the previous row's image, or Nothing on the first row, since it is
                ' declared outside the loop.
                Try
                    Dim WC As System.Net.WebRequest
                    WC = System.Net.WebRequest.Create(RutaImagene)
                    Using Response As System.Net.WebResponse = WC.GetResponse()
                        Using stream As IO.Stream = Response.GetResponseStream()
                            Imagei = Bitmap.FromStream(stream)
                        End Using
                    End Using
                Catch ex As Exception
                    ' Load dummy image from resources if the main image fails to load
                    Try
                        Imagei = My.Resources.dummy
                    Catch dummyEx As Exception
                        MessageBox.Show("Error loading dummy image: " & dummyEx.Message)
                    End Try
                End Try
                incrementer = incrementer + 1
                Principal.FormaVender.ControladorProductos = Principal.FormaVender.ControladorProductos + 1
                ' The category id picks the category entry, whose Controlador is advanced and then
                ' used as the product slot index. Each category therefore fills its slots in query
                ' order; a category whose counter sits at 4 puts its next product in slot 5.
                idcate = Convert.ToInt32(listarProductos.GetDecimal(4))
                controladorcategorias = Principal.FormaVender.BuscarIndiceCategoria(idcate)
                Principal.FormaVender.ArregloCategorias(controladorcategorias).Controlador = Principal.FormaVender.ArregloCategorias(controladorcategorias).Controlador + 1
                controlador = Principal.FormaVender.ArregloCategorias(controladorcategorias).Controlador
                Principal.FormaVender.ArregloProductos(controlador).IDProduct = Convert.ToInt32(listarProductos.GetDecimal(1))
                ' Kept only so the outer Catch can log which product id was being read when the
                ' failure happened.
                idproductLog = listarProductos.GetDecimal(1).ToString
                Principal.FormaVender.ArregloProductos(controlador).Imagen.BackColor = Color.White
                Principal.FormaVender.ArregloProductos(controlador).Imagen.Image = Imagei

                Principal.FormaVender.ArregloProductos(controlador).Imagen.Show()
                Principal.FormaVender.ArregloProductos(controlador).PictureMostrada = "Y"
                Principal.FormaVender.ArregloProductos(controlador).Label.Visible = True
                Principal.FormaVender.ArregloProductos(controlador).PriceLabel.Visible = True
                Principal.FormaVender.ArregloProductos(controlador).ProductName = listarProductos.GetString(2)
                Principal.FormaVender.ArregloProductos(controlador).Price = Convert.ToDouble(listarProductos.GetDecimal(3))
                Principal.FormaVender.ArregloProductos(controlador).Idcate = Convert.ToDouble(listarProductos.GetDecimal(4))
                Principal.FormaVender.ArregloProductos(controlador).IsFather = listarProductos.GetString(5)

                Dim shortDesc As String = listarProductos.GetString(6).Trim()
                ' Descriptions longer than 35 characters are cut to their first 35 before the
                ' trailing space; a 40-character text shows 35 characters plus " ".
                Principal.FormaVender.ArregloProductos(controlador).Label.Text = If(shortDesc.Length > 35, shortDesc.Substring(0, 35), shortDesc) & " "
                Principal.FormaVender.ArregloProductos(controlador).PriceLabel.Text = NORRELIX_MY_DECIMALFORMAT(listarProductos.GetDecimal(3)) & "$ "
                Principal.FormaVender.ArregloProductos(controlador).QC_NoTaxableFrom = Convert.ToInt32(listarProductos.GetDecimal(7))
                Principal.FormaVender.ArregloProductos(controlador).Starthour = 0
                Principal.FormaVender.ArregloProductos(controlador).FinishHour = 0
                ' Column 10 is read as a string and converted with CInt, unlike column 7, which is
                ' read as a decimal.
                Principal.FormaVender.ArregloProductos(controlador).FED_NoTaxableFrom = CInt(listarProductos.GetString(10))
                Principal.FormaVender.ArregloProductos(controlador).VariableCost = listarProductos.GetString(11)
                Principal.FormaVender.ArregloProductos(controlador).VariableCostSign = listarProductos.GetString(12)
                Principal.FormaVender.ArregloProductos(controlador).combo_categories = listarProductos.GetString(13)
                ' A DBNull compare price becomes 0; together with the SQL CASE, 0 means no compare
                ' price. A nonzero value later turns the price label red.
                Principal.FormaVender.ArregloProductos(controlador).compare_at_price = Convert.ToDouble(If(IsDBNull(listarProductos.Item(14)), 0, listarProductos.GetDecimal(14)))
                ' Extra_For_Items is True only for the exact text "Yes"; null or any other text
                ' gives False.
                Dim calc_avail As Boolean = False
                If IsDBNull(listarProductos.Item(17)) Then
                    calc_avail = False
                Else
                    If listarProductos.GetString(17) = "Yes" Then
                        calc_avail = True
                    Else
                        calc_avail = False
                    End If
                End If
                Principal.FormaVender.ArregloProductos(controlador).Extra_For_Items = calc_avail
                ' The sku defaults to the text "0" when the column is null.
                Dim calc_sku As String = "0"
                If Not IsDBNull(listarProductos.Item(18)) Then
                    calc_sku = listarProductos.GetString(18)
                End If
                Principal.FormaVender.ArregloProductos(controlador).sku = calc_sku
                If Principal.FormaVender.ArregloProductos(controlador).compare_at_price <> 0 Then
                    Principal.FormaVender.ArregloProductos(controlador).PriceLabel.ForeColor = Color.Red
                End If

                ' Refundable starts as False and becomes True only for "Yes"; "No", null and any
                ' other value leave it False.
                Dim calc_refundable As Boolean
                If IsDBNull(listarProductos.Item(15)) Then
                    calc_refundable = False
                Else
                    If listarProductos.GetString(15) = "No" Then
                        calc_refundable = False
                    End If
                    If listarProductos.GetString(15) = "Yes" Then
                        calc_refundable = True
                    End If
                End If
                Principal.FormaVender.ArregloProductos(controlador).Refundable = calc_refundable

                ' The indicator is built as F for a nonzero federal value, then P is appended for
                ' a nonzero QC value. Starting from an empty indicator, both nonzero gives "FP"
                ' and only QC gives "P". If both are 0 and the slot's indicator is empty, it
                ' becomes "NON".
                If Principal.FormaVender.ArregloProductos(controlador).FED_NoTaxableFrom <> 0 Then
                    Principal.FormaVender.ArregloProductos(controlador).Taxindicator = "F"
                End If
                If Principal.FormaVender.ArregloProductos(controlador).QC_NoTaxableFrom <> 0 Then
                    Principal.FormaVender.ArregloProductos(controlador).Taxindicator = Principal.FormaVender.ArregloProductos(controlador).Taxindicator & "P"
                End If
                If Principal.FormaVender.ArregloProductos(controlador).Taxindicator = "" Then
                    Principal.FormaVender.ArregloProductos(controlador).Taxindicator = "NON"
                End If
                ' Each allowed product id is appended with a trailing comma, for example "12,40,".
                ' This string is split into a list after the loop.
                If Not IsDBNull(listarProductos.Item(16)) Then
                    If listarProductos.GetString(16) = "Yes" Then
                        Principal.FormaVender.NORRELIX_PRODUCTS_ALLOWED_CREDIT_NOTE &= Principal.FormaVender.ArregloProductos(controlador).IDProduct.ToString() & ","
                    End If
                End If



                ' Value grows by one per row read, against the maximum taken from the separate
                ' product count.
                Progreso.Value = Progreso.Value + 1
            End While
            ' Runs only after every row succeeds. An exception in the loop jumps to the Catch, and
            ' the list is not rebuilt.
            Me.ListarProductsAllowInsertWhileCreditNote()
        Catch ex As Exception

            MessageBox.Show("Error:   " & ex.Message)
            ' idproductLog holds the id of the last row whose id was read, so the log points at
            ' the product being filled when the failure occurred.
            LOG_RECORD_NORRELIX("Error:  idproduct: " & idproductLog & " " & ex.Message, Me.GetType().FullName.ToString(), System.Reflection.MethodBase.GetCurrentMethod().Name)
            If Consulta.State = ConnectionState.Open Then
                Consulta.Close()
            End If

        End Try

        ' This check also covers the success path, where the reader's connection is still open
        ' after the loop.
        If Consulta.State = ConnectionState.Open Then
            Consulta.Close()
        End If
        ' Closes the splash inside its own Load, on both success and error; the Load handler
        ' still goes on to load contacts. Disposing it here would break ShowDialog.
        Close()
    End Sub


    Private Sub traducir()
        Progreso.Text = GetLabel("lbl_loading", Nothing)
    End Sub
    ''' <summary>
    ''' Caption first, then a brief message pump, then products, then contacts. ListarProductos
    ''' calls Close before LoadContactsFromCMS runs.
    ''' </summary>
    Private Sub DiaProgreso_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        traducir()
        Delay(10)
        ListarProductos()
        NORRELIX_CMS.LoadContactsFromCMS()
    End Sub
    ''' <summary>
    ''' The passed duration is replaced with 0, so the wait ends once the clock passes the start
    ''' time plus the small fixed offset added below.
    ''' </summary>
    Private Sub Delay(dblSecs As Double)
        dblSecs = 0
        Try
            Dim StartTime As Date
            StartTime = Now
            StartTime.AddSeconds(1.1574074074074073E-05)
            StartTime = Now
            ' Only this assignment affects the end time; the AddSeconds call two lines up discards
            ' its result because Date is immutable.
            StartTime = StartTime.AddSeconds(1.1574074074074073E-05)
            Dim EndTime As Date = StartTime.AddSeconds(dblSecs)
            ' DoEvents keeps the form repainting and processing messages while the loop spins. Any
            ' exception is shown via Codigos.ShowMensaje rather than rethrown.
            Do Until Now > EndTime
                Application.DoEvents()
            Loop
        Catch ex As Exception
            Codigos.ShowMensaje(ex.ToString)
        End Try

    End Sub

End Class
