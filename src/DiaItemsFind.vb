' Lets the user pick products into DataGridView1 by clicking tiles laid out on one tab per
' category, with categories and product data copied from Principal.FormaVender. On load,
' CargarImagenes builds the tabs and a square grid of picture and text tiles per category, then
' ListarProductos fills them in. If LoadFromDatagridView is set, each row of
' DataGridView_ITems_bring is replayed through insertar once per unit of its quantity. Every route
' into the grid, tile clicks included, goes through insertar, which takes a 1-based slot number,
' so results from BuscarIndice get 1 added first. The plus, minus and delete buttons edit column 2
' of the current row, and OK or Cancel closes the form with that DialogResult.
Imports DevComponents.DotNetBar

Public Class DiaItemsFind
    ''' <summary>
    ''' When True, the Load handler seeds DataGridView1 from DataGridView_ITems_bring, which must be
    ''' set before the form loads; its column 0 is read as product ID and column 1 as quantity.
    ''' </summary>
    Public LoadFromDatagridView As Boolean = False
    Public DataGridView_ITems_bring As DataGridView
    Public SQL As String
    Public IDpersona As Integer
    ''' <summary>
    ''' Upper bound 100 gives 101 entries, filled from index 0 by CargarImagenes; each entry holds
    ''' the TabPage made for that category.
    ''' </summary>
    Public ArregloCategorias(100) As PrFormSell.StrutureCategories
    ''' <summary>
    ''' Upper bound 1000 gives 1001 entries, indexed like Principal.FormaVender.ArregloProductos so
    ''' that the data ListarProductos copies lines up with the tiles.
    ''' </summary>
    Public ArregloProductos(1000) As Principal.StructureProducts
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub HoldOn_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Must run first: insertar below reads the product data that CargarImagenes loads through
        ' ListarProductos.
        CargarImagenes()
        Dim vueltas As Integer
        Dim i As Integer
        If LoadFromDatagridView = True Then

            For Each row As DataGridViewRow In DataGridView_ITems_bring.Rows
                Try
                    ' Val parses the ID text, and 1 is added because insertar takes 1-based slots;
                    ' a row that throws shows its message and the loop moves on to the next row.
                    vueltas = BuscarIndice(Val(row.Cells(0).Value.ToString)) + 1
                    i = 0
                    ' A quantity of 3 calls insertar three times: the first call adds a row with
                    ' quantity 1, and the next two find that row and raise it to 3. A parent
                    ' product opens the size dialog on each call.
                    Do While i < Val(row.Cells(1).Value.ToString)
                        insertar(vueltas)
                        i = i + 1
                    Loop
                Catch ex As Exception
                    MessageBox.Show("Error: " + ex.Message)
                End Try
            Next
        End If
    End Sub
    Sub CargarImagenes()

        Dim IND, Spaceleft, Spaceup, Vueltas, Space, COntrolSpace, VueltasX, Ts, Re, i As Integer

        ' Copies each category and gives it a new dark TabPage, added to TabControl1 in array
        ' order.
        For i = 0 To Principal.FormaVender.ControladorCategorias - 1
            ArregloCategorias(i).IDCATE = Principal.FormaVender.ArregloCategorias(i).IDCATE
            ArregloCategorias(i).Description = Principal.FormaVender.ArregloCategorias(i).Description
            ArregloCategorias(i).Cantidad = Principal.FormaVender.ArregloCategorias(i).Cantidad
            ArregloCategorias(i).Controlador = 0
            ArregloCategorias(i).Tab = New TabPage
            ArregloCategorias(i).Tab.Text = Principal.FormaVender.ArregloCategorias(i).Description
            ArregloCategorias(i).Tab.Name = "TabPageOrders" & i
            ArregloCategorias(i).Tab.BackColor = Color.FromArgb(64, 64, 64)
            TabControl1.Controls.Add(ArregloCategorias(i).Tab)
        Next
        ' Width is set to the height minus the tab header height, so the page area is roughly
        ' square.
        TabControl1.Size = New Size(TabControl1.Height - TabControl1.ItemSize.Height, TabControl1.Height)

        ' Ts is the page height squared, and Re is the number of tiles per side. Space = Sqrt(Ts /
        ' Re²) is the page height divided by Re. For example, a 300-pixel page with Re = 3 gives
        ' Sqrt(90000 / 9) = 100 pixels per tile.
        Ts = ArregloCategorias(0).Tab.Size.Height * ArregloCategorias(0).Tab.Size.Height
        Re = Codigos.MatrixTamano(DatabaseSql.obtenetIndicesCategorias())
        i = i / Re
        Space = Math.Sqrt(Ts / (Re * Re))
        COntrolSpace = i + Space
        Vueltas = Re
        VueltasX = 0
        Spaceleft = 0
        Spaceup = 0
        IND = 1


        ' Each category gets Re × Re tiles. Spaceup is a flat index running across all categories,
        ' so with Re = 3, category 1 owns slots 9 to 17. IND is always Spaceup + 1 and is stored
        ' as the control Name.
        For j = 0 To Principal.FormaVender.ControladorCategorias - 1
            For Spaceleft = 0 To Re - 1
                For VueltasX = 0 To Vueltas - 1

                    ArregloProductos(Spaceup).Imagen = New PictureBox()
                    ' X comes from the column (VueltasX) and Y from the row (Spaceleft). The
                    ' picture is 25 pixels shorter than the cell, leaving a strip for the text box
                    ' placed below it.
                    ArregloProductos(Spaceup).Imagen.Location = New Point(VueltasX * Space, Spaceleft * Space)
                    ArregloProductos(Spaceup).Imagen.Name = IND
                    ArregloProductos(Spaceup).Imagen.Size = New Point(Space, Space - 25)

                    ' Hidden until ListarProductos finds the product marked as shown.
                    ArregloProductos(Spaceup).Imagen.Visible = False

                    ArregloProductos(Spaceup).Imagen.BackColor = Color.FromArgb(64, 64, 64)
                    ArregloProductos(Spaceup).Imagen.BorderStyle = BorderStyle.FixedSingle
                    ArregloProductos(Spaceup).Imagen.Cursor = Cursors.PanWest
                    ArregloProductos(Spaceup).Imagen.SizeMode = PictureBoxSizeMode.StretchImage

                    ArregloProductos(Spaceup).Label = New System.Windows.Forms.TextBox()
                    ArregloProductos(Spaceup).Label.Name = IND
                    ArregloProductos(Spaceup).Label.Font = TabControl1.Font
                    ArregloProductos(Spaceup).Label.Text = ""
                    ArregloProductos(Spaceup).Label.Size = New Size(Space, 1)
                    ArregloProductos(Spaceup).Label.BackColor = Color.FromArgb(64, 64, 64)
                    ArregloProductos(Spaceup).Label.ForeColor = Color.White
                    ArregloProductos(Spaceup).Label.TextAlign = HorizontalAlignment.Center
                    ArregloProductos(Spaceup).Label.Visible = False

                    ArregloProductos(Spaceup).Label.BorderStyle = BorderStyle.FixedSingle
                    ArregloProductos(Spaceup).Label.Location = New Point((VueltasX * Space), (Spaceleft * Space) + Space - 25)

                    ArregloCategorias(j).Tab.Controls.Add(ArregloProductos(Spaceup).Label)
                    ArregloCategorias(j).Tab.Controls.Add(ArregloProductos(Spaceup).Imagen)

                    ' The text box and the picture both route to InsertarProductoGrid, which
                    ' relies on the Name set above to know the slot.
                    AddHandler ArregloProductos(Spaceup).Label.Click, AddressOf InsertarProductoGrid
                    AddHandler ArregloProductos(Spaceup).Imagen.Click, AddressOf InsertarProductoGrid
                    AddHandler ArregloProductos(Spaceup).Imagen.DoubleClick, AddressOf InsertarProductoGrid


                    Spaceup = Spaceup + 1
                    IND = IND + 1


                Next
            Next

        Next
        ' Runs only after every tile exists, since it writes into the tiles' Image and Text.
        ListarProductos()
    End Sub
    Private Sub InsertarProductoGrid(sender As Object, e As EventArgs)
        ' Name holds IND as text; it is converted late-bound to the Integer slot number insertar
        ' expects.
        insertar((sender.name))
    End Sub

    Private Sub ListarProductos()

        Dim ipro As Integer
        Dim p As Integer
        Dim d, conta As Integer
        Dim imageApp As Bitmap

        Try
            p = 0
            conta = 0
            ' Stops before index Count - 1. With a source array of upper bound 1000, that copies
            ' indices 0 to 999.
            While (p < Principal.FormaVender.ArregloProductos.Count - 1)
                ' Only products flagged "Y" get an image and are shown; the data fields below are
                ' copied for every slot.
                If Principal.FormaVender.ArregloProductos(p).PictureMostrada = "Y" Then

                    ArregloProductos(p).Imagen.Image = Principal.FormaVender.ArregloProductos(p).Imagen.Image
                    ArregloProductos(p).Imagen.Show()

                    ArregloProductos(p).Label.Text = Principal.FormaVender.ArregloProductos(p).Label.Text
                    ArregloProductos(p).Label.Visible = Principal.FormaVender.ArregloProductos(p).Label.Visible

                    ArregloProductos(p).Label.Text = Principal.FormaVender.ArregloProductos(p).Label.Text
                    ' Overrides the visibility copied two lines above, so a shown product always
                    ' gets a visible caption.
                    ArregloProductos(p).Label.Visible = True
                End If
                ArregloProductos(p).IDProduct = Principal.FormaVender.ArregloProductos(p).IDProduct
                ArregloProductos(p).ProductName = Principal.FormaVender.ArregloProductos(p).ProductName
                ArregloProductos(p).Price = Principal.FormaVender.ArregloProductos(p).Price
                ArregloProductos(p).Idcate = Principal.FormaVender.ArregloProductos(p).Idcate

                ArregloProductos(p).IsFather = Principal.FormaVender.ArregloProductos(p).IsFather
                ArregloProductos(p).Father = Principal.FormaVender.ArregloProductos(p).Father
                ArregloProductos(p).QC_NoTaxableFrom = Principal.FormaVender.ArregloProductos(p).QC_NoTaxableFrom
                ArregloProductos(p).Starthour = Principal.FormaVender.ArregloProductos(p).Starthour
                ArregloProductos(p).FinishHour = Principal.FormaVender.ArregloProductos(p).FinishHour
                ArregloProductos(p).FED_NoTaxableFrom = Principal.FormaVender.ArregloProductos(p).FED_NoTaxableFrom
                p += 1
            End While

        Catch ex As Exception
            ' Shows p, the slot index that was reached when the copy failed.
            Codigos.ShowMensaje(p)
            MessageBox.Show("Error: " + ex.Message)

        End Try

    End Sub
    ''' <summary>
    ''' Scans entries 0 to 99 and returns the first match, or 100 when none matches.
    ''' </summary>
    Private Function BuscarIndiceCategoria(IDCATE As Integer) As Integer
        ' Declaraciones
        Dim b As Integer

        b = 0
        While b < 100 ' Mientras no se encuentre en todas las filas
            If ArregloCategorias(b).IDCATE = IDCATE Then
                Exit While
            End If
            b = b + 1
        End While

        Return b

    End Function
    ''' <summary>
    ''' b is 1-based, so every array access uses b - 1.
    ''' </summary>
    Sub insertar(ByVal b As Integer)

        Dim i As Integer
        Dim Agregar As Boolean
        Agregar = False
        i = 0

        ' Only the exact text "No" adds directly; any other value opens the size dialog.
        If ArregloProductos(b - 1).IsFather = "No" Then
            If (DataGridView1.Rows.Count > 0) And Agregar = False Then
                ' Each row whose column 0 matches the ID becomes current and has its quantity
                ' raised by one.
                For i = 0 To DataGridView1.Rows.Count - 1
                    If DataGridView1.Rows(i).Cells(0).Value = ArregloProductos(b - 1).IDProduct Then
                        Agregar = True
                        DataGridView1.CurrentCell = DataGridView1(2, i)
                        AgregarCantidad(DataGridView1)
                    End If
                Next
            End If

            ' An ID of 0 adds nothing, so a click on a slot whose product ID is 0 only focuses the
            ' grid.
            If Agregar = False And ArregloProductos(b - 1).IDProduct <> 0 Then
                FilaVacia(DataGridView1)
                ' FilaVacia appends at the end, so Count - 1 is the new row; column 2 starts at 1
                ' and the price goes in column 5.
                DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(0).Value = ArregloProductos(b - 1).IDProduct
                DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(1).Value = ArregloProductos(b - 1).ProductName
                DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(2).Value = 1

                DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(5).Value = ArregloProductos(b - 1).Price
                DataGridView1.Rows(DataGridView1.Rows.Count - 1).Selected = True
                DataGridView1.CurrentCell = DataGridView1(2, DataGridView1.Rows.Count - 1)
            End If
            DataGridView1.Focus()

        Else
            ' The chosen size's product ID comes back in Selection and is fed back into insertar,
            ' which repeats the same steps for that product.
            Dim DiaTamano As New DiaTamano
            DiaTamano.FATHER = ArregloProductos(b - 1).IDProduct
            DiaTamano.Coneccion = Principal.Coneccion
            DiaTamano.ProductN = ArregloProductos(b - 1).ProductName

            If DiaTamano.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                insertar(BuscarIndice(DiaTamano.Selection) + 1)
            End If
            DiaTamano.Dispose()

        End If

    End Sub
    ''' <summary>
    ''' Scans entries 0 to 999 and returns the first index whose IDProduct matches, or -1; callers
    ''' add 1 to the result.
    ''' </summary>
    Function BuscarIndice(IDPRO As Integer) As Integer
        ' Declaraciones
        Dim B As Integer
        Dim Bandera As Boolean

        ' Salida: -1 si no se encuentra, o el índice de la fila encontrada en caso de éxito
        B = 0
        Bandera = False
        While B < 1000 And Bandera = False ' Mientras no se encuentre en todas las filas
            If ArregloProductos(B).IDProduct = IDPRO Then
                Bandera = True
                Return B  ' Encontrado
            End If
            B = B + 1
        End While
        Return -1  ' No se ha encontrado

    End Function
    ''' <summary>
    ''' Appends one row built from an Object array whose only element is a string array; callers
    ''' then fill the row by index.
    ''' </summary>
    Private Sub FilaVacia(DataGridView1 As DataGridView)
        Dim LINE(5) As String
        Dim r() As Object = {LINE}
        DataGridView1.Rows.Add(r)
    End Sub
    ''' <summary>
    ''' Tests column 1 (name) for a value, then adds 1 to column 2 of the current row as an Integer.
    ''' </summary>
    Private Sub AgregarCantidad(DataGridView1 As DataGridView)

        Dim obj As Integer

        If DataGridView1.Rows.Count > 0 Then

            If DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(1).Value <> Nothing Then

                obj = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(2).Value
                DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(2).Value = obj + 1

            End If
        End If

    End Sub

    Private Sub ButtonMenos1_Click(sender As Object, e As EventArgs) Handles ButtonMenos1.Click
        DisminuirCantidad(DataGridView1)
    End Sub

    Private Sub ButtonAgregar_Click(sender As Object, e As EventArgs) Handles ButtonAgregar.Click
        AgregarCantidad()
    End Sub

    Private Sub ButtonEliminar_Click(sender As Object, e As EventArgs) Handles ButtonEliminar.Click
        Eliminar_Item(DataGridView1)
    End Sub

    ''' <summary>
    ''' Same increment as the overload above, but it tests column 0 (ID) and works in Double.
    ''' </summary>
    Private Sub AgregarCantidad()
        Dim obj As Double
        If DataGridView1.Rows.Count > 0 Then
            If DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(0).Value <> Nothing Then

                obj = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(2).Value
                DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(2).Value = obj + 1

            End If
        End If
    End Sub

    Private Sub DisminuirCantidad(DataGridView1 As DataGridView)
        Dim obj As Double
        If DataGridView1.Rows.Count > 0 Then
            If DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(0).Value <> Nothing Then
                obj = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(2).Value
                ' Reached only at quantity 1: the user confirms removal instead of going to 0;
                ' declining leaves the quantity at 1.
                If (obj - 1) = 0 Then
                    Dim Forma As New DiaSeguro
                    Forma.Label1.Text = DataBase.GetLabel("msg_item_delete", Nothing)
                    If Forma.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        DataGridView1.Rows.Remove(DataGridView1.CurrentRow)
                    End If

                    Forma.Dispose()
                Else
                    DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(2).Value = obj - 1
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Removes the current row after confirmation, whatever its quantity.
    ''' </summary>
    Private Sub Eliminar_Item(DataGridView1 As DataGridView)
        If DataGridView1.Rows.Count > 0 Then
            Dim Forma As New DiaSeguro
            Forma.Label1.Text = DataBase.GetLabel("msg_item_delete", Nothing)
            If Forma.ShowDialog() = Windows.Forms.DialogResult.OK Then
                DataGridView1.Rows.Remove(DataGridView1.CurrentRow)
            End If
            Forma.Dispose()
        End If
    End Sub


    Private Sub PanelEx1_Click(sender As Object, e As EventArgs) Handles PanelEx1.Click

    End Sub
End Class
