<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DiaCashControl
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.LABELDESCRIPTION = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.TouchKeyboard1 = New DevComponents.DotNetBar.Keyboard.TouchKeyboard()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.Cashbacktotal = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.CashbackQty = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TotalCash = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.CashQty = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Surplus = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.InitialCash = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CurrentCash = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonX9 = New DevComponents.DotNetBar.ButtonX()
        Me.OpenDetails = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.OK_Button = New DevComponents.DotNetBar.ButtonX()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LABELDESCRIPTION
        '
        Me.LABELDESCRIPTION.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LABELDESCRIPTION.AutoSize = True
        Me.LABELDESCRIPTION.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LABELDESCRIPTION.ForeColor = System.Drawing.Color.White
        Me.LABELDESCRIPTION.Location = New System.Drawing.Point(51, 222)
        Me.LABELDESCRIPTION.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LABELDESCRIPTION.Name = "LABELDESCRIPTION"
        Me.LABELDESCRIPTION.Size = New System.Drawing.Size(140, 19)
        Me.LABELDESCRIPTION.TabIndex = 142
        Me.LABELDESCRIPTION.Text = "Openning Details"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label20.Location = New System.Drawing.Point(-15, 313)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(19, 13)
        Me.Label20.TabIndex = 150
        Me.Label20.Text = "    "
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(55, 32)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 30
        Me.DataGridView1.Size = New System.Drawing.Size(1228, 182)
        Me.DataGridView1.TabIndex = 15
        '
        'TouchKeyboard1
        '
        Me.TouchKeyboard1.FloatingLocation = New System.Drawing.Point(0, 0)
        Me.TouchKeyboard1.FloatingSize = New System.Drawing.Size(740, 250)
        Me.TouchKeyboard1.Location = New System.Drawing.Point(0, 0)
        Me.TouchKeyboard1.Size = New System.Drawing.Size(740, 250)
        Me.TouchKeyboard1.Text = ""
        '
        'PanelEx1
        '
        Me.PanelEx1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx1.CanvasColor = System.Drawing.Color.DimGray
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.PanelEx2)
        Me.PanelEx1.Controls.Add(Me.ButtonX4)
        Me.PanelEx1.Controls.Add(Me.Label20)
        Me.PanelEx1.Controls.Add(Me.Label23)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.OK_Button)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(11, 10)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1344, 749)
        '
        '
        '
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Black
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.Firebrick
        Me.PanelEx1.Style.CornerDiameter = 35
        Me.PanelEx1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 154
        '
        'PanelEx2
        '
        Me.PanelEx2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PanelEx2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx2.CanvasColor = System.Drawing.Color.Transparent
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.Cashbacktotal)
        Me.PanelEx2.Controls.Add(Me.CashbackQty)
        Me.PanelEx2.Controls.Add(Me.Label18)
        Me.PanelEx2.Controls.Add(Me.TotalCash)
        Me.PanelEx2.Controls.Add(Me.CashQty)
        Me.PanelEx2.Controls.Add(Me.Surplus)
        Me.PanelEx2.Controls.Add(Me.InitialCash)
        Me.PanelEx2.Controls.Add(Me.Label7)
        Me.PanelEx2.Controls.Add(Me.CurrentCash)
        Me.PanelEx2.Controls.Add(Me.Label6)
        Me.PanelEx2.Controls.Add(Me.Label12)
        Me.PanelEx2.Controls.Add(Me.Label5)
        Me.PanelEx2.Controls.Add(Me.Label1)
        Me.PanelEx2.Controls.Add(Me.ButtonX9)
        Me.PanelEx2.Controls.Add(Me.DataGridView1)
        Me.PanelEx2.Controls.Add(Me.OpenDetails)
        Me.PanelEx2.Controls.Add(Me.LABELDESCRIPTION)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Location = New System.Drawing.Point(12, 9)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1319, 635)
        '
        '
        '
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Alpha = CType(0, Byte)
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.PanelEx2.Style.BackColor2.Alpha = CType(0, Byte)
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.PanelEx2.Style.BorderColor.Color = System.Drawing.Color.Transparent
        Me.PanelEx2.Style.CornerDiameter = 35
        Me.PanelEx2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx2.Style.ForeColor.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 166
        '
        'Cashbacktotal
        '
        Me.Cashbacktotal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cashbacktotal.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Cashbacktotal.Border.BackColor = System.Drawing.Color.White
        Me.Cashbacktotal.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Cashbacktotal.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Cashbacktotal.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Cashbacktotal.Border.Class = "TextBoxBorder"
        Me.Cashbacktotal.Border.CornerDiameter = 15
        Me.Cashbacktotal.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.Cashbacktotal.Border.CornerTypeBottomLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.Cashbacktotal.Border.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.Cashbacktotal.DisabledBackColor = System.Drawing.Color.White
        Me.Cashbacktotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Cashbacktotal.ForeColor = System.Drawing.Color.Black
        Me.Cashbacktotal.Location = New System.Drawing.Point(287, 565)
        Me.Cashbacktotal.Name = "Cashbacktotal"
        Me.Cashbacktotal.PreventEnterBeep = True
        Me.Cashbacktotal.Size = New System.Drawing.Size(131, 35)
        Me.Cashbacktotal.TabIndex = 227
        Me.Cashbacktotal.Text = "1550.50"
        Me.Cashbacktotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CashbackQty
        '
        Me.CashbackQty.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CashbackQty.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.CashbackQty.Border.BackColor = System.Drawing.Color.White
        Me.CashbackQty.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CashbackQty.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CashbackQty.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CashbackQty.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CashbackQty.Border.Class = "TextBoxBorder"
        Me.CashbackQty.Border.CornerDiameter = 15
        Me.CashbackQty.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.CashbackQty.Border.CornerTypeBottomRight = DevComponents.DotNetBar.eCornerType.Square
        Me.CashbackQty.Border.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Square
        Me.CashbackQty.DisabledBackColor = System.Drawing.Color.White
        Me.CashbackQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CashbackQty.ForeColor = System.Drawing.Color.Black
        Me.CashbackQty.Location = New System.Drawing.Point(243, 565)
        Me.CashbackQty.Name = "CashbackQty"
        Me.CashbackQty.PreventEnterBeep = True
        Me.CashbackQty.Size = New System.Drawing.Size(44, 35)
        Me.CashbackQty.TabIndex = 226
        Me.CashbackQty.Text = "1550.50"
        Me.CashbackQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(71, 575)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(133, 19)
        Me.Label18.TabIndex = 225
        Me.Label18.Text = "Total Cash Back"
        '
        'TotalCash
        '
        Me.TotalCash.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TotalCash.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TotalCash.Border.BackColor = System.Drawing.Color.White
        Me.TotalCash.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TotalCash.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TotalCash.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TotalCash.Border.Class = "TextBoxBorder"
        Me.TotalCash.Border.CornerDiameter = 15
        Me.TotalCash.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TotalCash.Border.CornerTypeBottomLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.TotalCash.Border.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.TotalCash.DisabledBackColor = System.Drawing.Color.White
        Me.TotalCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TotalCash.ForeColor = System.Drawing.Color.Black
        Me.TotalCash.Location = New System.Drawing.Point(287, 411)
        Me.TotalCash.Name = "TotalCash"
        Me.TotalCash.PreventEnterBeep = True
        Me.TotalCash.Size = New System.Drawing.Size(131, 35)
        Me.TotalCash.TabIndex = 224
        Me.TotalCash.Text = "1550.50"
        Me.TotalCash.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CashQty
        '
        Me.CashQty.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CashQty.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.CashQty.Border.BackColor = System.Drawing.Color.White
        Me.CashQty.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CashQty.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CashQty.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CashQty.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CashQty.Border.Class = "TextBoxBorder"
        Me.CashQty.Border.CornerDiameter = 15
        Me.CashQty.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.CashQty.Border.CornerTypeBottomRight = DevComponents.DotNetBar.eCornerType.Square
        Me.CashQty.Border.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Square
        Me.CashQty.DisabledBackColor = System.Drawing.Color.White
        Me.CashQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CashQty.ForeColor = System.Drawing.Color.Black
        Me.CashQty.Location = New System.Drawing.Point(243, 411)
        Me.CashQty.Name = "CashQty"
        Me.CashQty.PreventEnterBeep = True
        Me.CashQty.Size = New System.Drawing.Size(44, 35)
        Me.CashQty.TabIndex = 223
        Me.CashQty.Text = "1550.50"
        Me.CashQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Surplus
        '
        Me.Surplus.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Surplus.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Surplus.Border.BackColor = System.Drawing.Color.White
        Me.Surplus.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Surplus.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Surplus.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Surplus.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Surplus.Border.Class = "TextBoxBorder"
        Me.Surplus.Border.CornerDiameter = 15
        Me.Surplus.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.Surplus.DisabledBackColor = System.Drawing.Color.White
        Me.Surplus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Surplus.ForeColor = System.Drawing.Color.Black
        Me.Surplus.Location = New System.Drawing.Point(243, 463)
        Me.Surplus.Name = "Surplus"
        Me.Surplus.PreventEnterBeep = True
        Me.Surplus.Size = New System.Drawing.Size(175, 35)
        Me.Surplus.TabIndex = 222
        Me.Surplus.Text = "1550.50"
        Me.Surplus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'InitialCash
        '
        Me.InitialCash.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InitialCash.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.InitialCash.Border.BackColor = System.Drawing.Color.White
        Me.InitialCash.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.InitialCash.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.InitialCash.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.InitialCash.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.InitialCash.Border.Class = "TextBoxBorder"
        Me.InitialCash.Border.CornerDiameter = 15
        Me.InitialCash.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.InitialCash.Border.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.InitialCash.DisabledBackColor = System.Drawing.Color.White
        Me.InitialCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InitialCash.ForeColor = System.Drawing.Color.Black
        Me.InitialCash.Location = New System.Drawing.Point(243, 355)
        Me.InitialCash.Margin = New System.Windows.Forms.Padding(0)
        Me.InitialCash.Name = "InitialCash"
        Me.InitialCash.PreventEnterBeep = True
        Me.InitialCash.Size = New System.Drawing.Size(175, 35)
        Me.InitialCash.TabIndex = 216
        Me.InitialCash.Text = "1550.50"
        Me.InitialCash.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(71, 519)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 19)
        Me.Label7.TabIndex = 219
        Me.Label7.Text = "Current Cash"
        '
        'CurrentCash
        '
        Me.CurrentCash.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CurrentCash.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.CurrentCash.Border.BackColor = System.Drawing.Color.White
        Me.CurrentCash.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CurrentCash.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CurrentCash.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CurrentCash.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CurrentCash.Border.Class = "TextBoxBorder"
        Me.CurrentCash.Border.CornerDiameter = 15
        Me.CurrentCash.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.CurrentCash.DisabledBackColor = System.Drawing.Color.White
        Me.CurrentCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CurrentCash.ForeColor = System.Drawing.Color.Black
        Me.CurrentCash.Location = New System.Drawing.Point(243, 517)
        Me.CurrentCash.Name = "CurrentCash"
        Me.CurrentCash.PreventEnterBeep = True
        Me.CurrentCash.Size = New System.Drawing.Size(175, 35)
        Me.CurrentCash.TabIndex = 221
        Me.CurrentCash.Text = "1550.50"
        Me.CurrentCash.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(71, 357)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 19)
        Me.Label6.TabIndex = 218
        Me.Label6.Text = "Initial Cash"
        '
        'Label12
        '
        Me.Label12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(71, 411)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 19)
        Me.Label12.TabIndex = 220
        Me.Label12.Text = "Total Cash"
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(71, 465)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(113, 19)
        Me.Label5.TabIndex = 217
        Me.Label5.Text = "Surplus Cash"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(51, 8)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 19)
        Me.Label1.TabIndex = 186
        Me.Label1.Text = "Cash Drawer"
        '
        'ButtonX9
        '
        Me.ButtonX9.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX9.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX9.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX9.FocusCuesEnabled = False
        Me.ButtonX9.Image = Global.Norrolio.My.Resources.Resources.calculIcon
        Me.ButtonX9.Location = New System.Drawing.Point(1203, 522)
        Me.ButtonX9.Name = "ButtonX9"
        Me.ButtonX9.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX9.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX9.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX9.TabIndex = 185
        Me.ButtonX9.TextColor = System.Drawing.Color.White
        '
        'OpenDetails
        '
        Me.OpenDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OpenDetails.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.OpenDetails.Border.BackColor = System.Drawing.Color.White
        Me.OpenDetails.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.OpenDetails.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.OpenDetails.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.OpenDetails.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.OpenDetails.Border.Class = "TextBoxBorder"
        Me.OpenDetails.Border.CornerDiameter = 15
        Me.OpenDetails.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.OpenDetails.DisabledBackColor = System.Drawing.Color.White
        Me.OpenDetails.Font = New System.Drawing.Font("Lucida Console", 11.25!)
        Me.OpenDetails.ForeColor = System.Drawing.Color.Black
        Me.OpenDetails.Location = New System.Drawing.Point(55, 246)
        Me.OpenDetails.Multiline = True
        Me.OpenDetails.Name = "OpenDetails"
        Me.OpenDetails.PreventEnterBeep = True
        Me.OpenDetails.Size = New System.Drawing.Size(986, 87)
        Me.OpenDetails.TabIndex = 156
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX4.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX4.Image = Global.Norrolio.My.Resources.Resources.PrinterIcon
        Me.ButtonX4.Location = New System.Drawing.Point(950, 662)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX4.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4.TabIndex = 154
        Me.ButtonX4.TextColor = System.Drawing.Color.White
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Segoe Script", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(1237, 705)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(120, 27)
        Me.Label23.TabIndex = 122
        Me.Label23.Text = "NORRELIX Norrolio"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonX1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX1.Image = Global.Norrolio.My.Resources.Resources.Delete_01
        Me.ButtonX1.Location = New System.Drawing.Point(546, 662)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX1.Size = New System.Drawing.Size(80, 80)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 121
        Me.ButtonX1.TextColor = System.Drawing.Color.White
        '
        'OK_Button
        '
        Me.OK_Button.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.OK_Button.BackColor = System.Drawing.Color.Transparent
        Me.OK_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.OK_Button.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.OK_Button.Image = Global.Norrolio.My.Resources.Resources.Tick_02
        Me.OK_Button.Location = New System.Drawing.Point(718, 662)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.OK_Button.Size = New System.Drawing.Size(80, 80)
        Me.OK_Button.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OK_Button.TabIndex = 123
        Me.OK_Button.TextColor = System.Drawing.Color.White
        '
        'DiaCashControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(1366, 768)
        Me.Controls.Add(Me.PanelEx1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DiaCashControl"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Withdrawals"
        Me.TransparencyKey = System.Drawing.Color.DimGray
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LABELDESCRIPTION As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TouchKeyboard1 As DevComponents.DotNetBar.Keyboard.TouchKeyboard
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents OK_Button As DevComponents.DotNetBar.ButtonX
    Friend WithEvents OpenDetails As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonX9 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TotalCash As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents CashQty As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Surplus As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents InitialCash As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CurrentCash As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Cashbacktotal As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents CashbackQty As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label18 As System.Windows.Forms.Label

End Class
